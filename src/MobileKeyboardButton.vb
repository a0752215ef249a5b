''' <summary>
''' A key of the kana 10-key that holds one line of characters (e.g. "あいうえお") and rotates
''' through it when it is pressed again.
''' </summary>
Public Class MobileKeyboardButton
    Inherits KeyboardButton

    Private _characters As String = ""
    Private _index As Integer

    ''' <summary>
    ''' The line of characters, the first one shown as the key's text.
    ''' </summary>
    Public Property Characters() As String
        Get
            Return _characters
        End Get
        Set(ByVal value As String)
            _characters = value
            _index = 0
        End Set
    End Property

    Public ReadOnly Property CurrentCharacter() As Char
        Get
            Return _characters(_index)
        End Get
    End Property

    ''' <summary>
    ''' Moves to the next character of the line, from the last one back to the first.
    ''' </summary>
    Public Sub Rotate()
        _index = (_index + 1) Mod _characters.Length
    End Sub

    Public Sub ResetRotation()
        _index = 0
    End Sub

End Class
