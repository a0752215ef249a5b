''' <summary>
''' A key of the on-screen keyboard. It never takes the focus, so the caret stays in the text box
''' while the keys are pressed.
''' </summary>
Public Class KeyboardButton
    Inherits Button

    Public Sub New()
        MyBase.New()
        Me.SetStyle(ControlStyles.Selectable, False)
    End Sub

End Class
