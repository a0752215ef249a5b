''' <summary>
''' A label of the on-screen keyboard that shows the characters of the pressed 10-key line.
''' </summary>
Public Class KeyboardLabel
    Inherits Label

    Public Sub New()
        MyBase.New()
        Me.BorderStyle = BorderStyle.FixedSingle
        Me.TextAlign = ContentAlignment.MiddleCenter
    End Sub

End Class
