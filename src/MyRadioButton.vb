''' <summary>
''' A radio button drawn as a key that never takes the focus, so the caret stays in the text box.
''' </summary>
Public Class MyRadioButton
    Inherits RadioButton

    Public Sub New()
        MyBase.New()
        Me.SetStyle(ControlStyles.Selectable, False)
        Me.Appearance = Appearance.Button
        Me.TextAlign = ContentAlignment.MiddleCenter
    End Sub

End Class
