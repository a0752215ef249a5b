''' <summary>
''' The text box of the sentence to speak.
''' </summary>
Public Class ImeTextBox
    Inherits TextBox

End Class
