''' <summary>
''' The list of candidates: one column of text, chosen with a single click.
''' </summary>
Public Class MyListView
    Inherits ListView

    Public Sub New()
        MyBase.New()
        Me.View = View.List
        Me.MultiSelect = False
    End Sub

End Class
