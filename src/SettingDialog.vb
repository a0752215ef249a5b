' Exposes the dialog's controls as typed settings, so callers read and write values without
' touching the combo boxes or radio buttons directly.
Imports System.Windows.Forms

Public Class SettingDialog


    Public Enum InputMethod
        Keyboard
        SoftKeyboard
    End Enum

    ''' <summary>
    ''' 選択された音声入力文字列のフォントサイズ
    ''' </summary>
    Public Property SpeechTextFontSize() As Integer
        Get
            ' Integer.Parse throws a FormatException if the combo box text is empty or not a whole
            ' number.
            Return Integer.Parse(cmbSpeechTextFontSize.Text)
        End Get
        Set(ByVal value As Integer)
            cmbSpeechTextFontSize.Text = value.ToString
        End Set
    End Property

    Public Property PredictionFontSize() As Integer
        Get
            Return Integer.Parse(cmbPredictionFontSize.Text)
        End Get
        Set(ByVal value As Integer)
            cmbPredictionFontSize.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' 選択された予測変換を行うかの設定
    ''' </summary>
    Public Property UsePrediction() As Boolean
        Get
            Return rbtnUsePredictionOn.Checked
        End Get
        Set(ByVal value As Boolean)
            ' Only the matching radio button is set here, and the getter reads only the On button.
            If value Then
                rbtnUsePredictionOn.Checked = True
            Else
                rbtnUsePredictionOff.Checked = True
            End If
        End Set
    End Property

    Public ReadOnly Property Method() As InputMethod
        Get
            If rbtnKeyboard.Checked Then Return InputMethod.Keyboard
            ' Any state other than the Keyboard button being checked, including no button checked,
            ' reports SoftKeyboard.
            Return InputMethod.SoftKeyboard
        End Get
    End Property
End Class
