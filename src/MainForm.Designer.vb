Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSpeechText As ImeTextBox
    Friend WithEvents btnSpeechStart As KeyboardButton
    Friend WithEvents btnRecord As KeyboardButton
    Friend WithEvents btnClear As KeyboardButton
    ' 閉じるボタン
    Friend WithEvents btnClose As Button
    ' カテゴリ保存ボタンのコンテキストメニュー
    Friend WithEvents cmsSaveCategory As System.Windows.Forms.ContextMenuStrip
    ' フリー文用メニュー
    Friend WithEvents tsmiFreeSentence1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnUnrecord As SpeechSupport.KeyboardButton
    Friend WithEvents lsvPrediction As MyListView
    Friend WithEvents tsmiFreeSentence2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbcInputPanel As System.Windows.Forms.TabControl
    Friend WithEvents tbpFree As System.Windows.Forms.TabPage
    Friend WithEvents tbcCharacterType As System.Windows.Forms.TabControl
    Friend WithEvents tbpKana50 As System.Windows.Forms.TabPage
    Friend WithEvents tbpAlphaNum As System.Windows.Forms.TabPage
    Friend WithEvents tbpScene As System.Windows.Forms.TabPage
    Friend WithEvents tbpFreeSentence As System.Windows.Forms.TabPage
    Friend WithEvents rdoFreeSentence5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence1 As System.Windows.Forms.RadioButton
    Friend WithEvents tbpKana As System.Windows.Forms.TabPage
    Friend WithEvents btnEnter1 As SpeechSupport.KeyboardButton
    Friend WithEvents btnDown1 As SpeechSupport.KeyboardButton
    Friend WithEvents btnUp1 As SpeechSupport.KeyboardButton
    Friend WithEvents btnRight1 As SpeechSupport.KeyboardButton
    Friend WithEvents btnLeft1 As SpeechSupport.KeyboardButton
    Friend WithEvents btnHiraKutouten As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineWa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraDakuten As SpeechSupport.KeyboardButton
    Friend WithEvents btnHiraLineRa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineYa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineMa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineHa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineNa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineTa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineSa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineKa As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnHiraLineA As SpeechSupport.MobileKeyboardButton
    Friend WithEvents btnEscape1 As SpeechSupport.KeyboardButton
    Friend WithEvents btnDictionaryConversion1 As SpeechSupport.KeyboardButton
    Friend WithEvents btnDelete1 As SpeechSupport.KeyboardButton
End Class
