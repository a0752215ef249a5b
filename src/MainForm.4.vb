Imports log4net
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports SpeechSupport.SharedModule.Menu.Settings
Imports SpeechSupport.SharedModule.Menu.Settings.MobileKeyboard
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region " Declarations "

#End Region

#Region " Page Translation FreeSentence "

    ''' <summary>
    ''' Determines the selected free sentence
    ''' </summary>
    Private Function GetSelectedFreeSentenceKind() As Integer
        ' Buttons are tested in order from 1 to 15 and the first checked one wins, so if several
        ' were ever checked, the lowest number is returned. Each result equals the numeric suffix
        ' of its control.
        If Me.rdoFreeSentence1.Checked Then
            Return 1
        ElseIf Me.rdoFreeSentence2.Checked Then
            Return 2
        ElseIf Me.rdoFreeSentence3.Checked Then
            Return 3
        ElseIf Me.rdoFreeSentence4.Checked Then
            Return 4
        ElseIf Me.rdoFreeSentence5.Checked Then
            Return 5
        ElseIf Me.rdoFreeSentence6.Checked Then
            Return 6
        ElseIf Me.rdoFreeSentence7.Checked Then
            Return 7
        ElseIf Me.rdoFreeSentence8.Checked Then
            Return 8
        ElseIf Me.rdoFreeSentence9.Checked Then
            Return 9
        ElseIf Me.rdoFreeSentence10.Checked Then
            Return 10
        ElseIf Me.rdoFreeSentence11.Checked Then
            Return 11
        ElseIf Me.rdoFreeSentence12.Checked Then
            Return 12
        ElseIf Me.rdoFreeSentence13.Checked Then
            Return 13
        ElseIf Me.rdoFreeSentence14.Checked Then
            Return 14
        ElseIf Me.rdoFreeSentence15.Checked Then
            Return 15
        End If

        ' None of the fifteen buttons is checked. Callers must treat -1 as no selection, never as
        ' a sentence number.
        Return -1
    End Function

    ''' <summary>
    ''' Reset KeyboardInputPanel
    ''' </summary>
    Private Sub ResetKeyboardInputPanel()
        ' Forget the last pressed key and turn off rotation and katakana mode, so the panel starts
        ' over in its plain state.
        Me.lastClickedButton = Nothing
        Me.canRotate = False
        Me.isKatakana = False

        ' This runs after the flags are cleared, so rotation and katakana mode are already off
        ' when it is called.
        Me.ResetKeyRotation(Nothing)

        ' Empty all five kana labels so nothing from the previous input stays on screen.
        Me.lblHira1.Text = ""
        Me.lblHira2.Text = ""
        Me.lblHira3.Text = ""
        Me.lblHira4.Text = ""
        Me.lblHira5.Text = ""

        ' Uppercase alphabet is the input mode the panel returns to after every reset.
        Me.rbtnAlphaLarge.Checked = True

    End Sub

#End Region

#Region " Keyboard "

    ''' <summary>
    ''' Puts every 10-key button but the given one (all of them for Nothing) back to the first
    ''' character of its line.
    ''' </summary>
    Private Sub ResetKeyRotation(ByVal exceptButton As MobileKeyboardButton)
        For Each button As MobileKeyboardButton In New MobileKeyboardButton() {Me.btnHiraLineA, Me.btnHiraLineKa, Me.btnHiraLineSa, _
                Me.btnHiraLineTa, Me.btnHiraLineNa, Me.btnHiraLineHa, Me.btnHiraLineMa, Me.btnHiraLineYa, Me.btnHiraLineRa, _
                Me.btnHiraLineWa, Me.btnHiraKutouten}
            If button IsNot exceptButton Then button.ResetRotation()
        Next
    End Sub

    ''' <summary>
    ''' Gives the katakana of a hiragana character, any other character as it is.
    ''' </summary>
    Private Shared Function ToKatakana(ByVal character As Char) As Char
        If character >= "ぁ"c AndAlso character <= "ゖ"c Then Return ChrW(AscW(character) + &H60)
        Return character
    End Function

#End Region

End Class
