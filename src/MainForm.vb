' Declares the main form's controls: letter and hiragana key buttons, several numbered sets of
' editing keys, free-sentence radio buttons and menu items, and scroll and speech buttons. It also
' imports the Win32 SendMessage call with the vertical-scroll codes it takes, and defines tab
' indexes and button captions. The runtime state sits beside them: a SpVoice speech object, two
' data-access objects, the prediction dictionary, text buffers and flags. Dispose releases the
' components container first and then the base form.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Threading

Imports SpeechLib


<LicenseProvider(GetType(RegistryLicenseProvider))> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Guid("6ec06719-8aeb-48da-84a1-d47ad413d85c")> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the components the form owns; Dispose frees it only when disposing is True and the
    ''' container is not Nothing, so a form that never created it disposes without error.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. The digit suffixes
    ''' 1, 3 and 4 mark separate copies of the same key set, such as BackSpace, Space and Copy, each
    ''' copy being its own control.
    ''' </summary>
    Friend WithEvents btnBackSpace1 As KeyboardButton
    Friend WithEvents btnSpace1 As KeyboardButton
    Friend WithEvents flpAlpha As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnVoiceSetting As KeyboardButton
    Friend WithEvents lsvScene As System.Windows.Forms.ListView
    Friend WithEvents lblHira2 As KeyboardLabel
    Friend WithEvents lblHira1 As KeyboardLabel
    Friend WithEvents lblHira3 As KeyboardLabel
    Friend WithEvents lblHira5 As KeyboardLabel
    Friend WithEvents lblHira4 As KeyboardLabel
    Friend WithEvents btnInputSetting As System.Windows.Forms.Button
    Friend WithEvents btnPredictionConversion1 As KeyboardButton
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSpeechStop As KeyboardButton
    Friend WithEvents btnCopy1 As KeyboardButton
    Friend WithEvents PredictionStartTimer As System.Windows.Forms.Timer
    Friend WithEvents btnRight3 As KeyboardButton
    Friend WithEvents btnDictionaryConversion3 As KeyboardButton
    Friend WithEvents btnDown3 As KeyboardButton
    Friend WithEvents btnEnter3 As KeyboardButton
    Friend WithEvents btnSpace3 As KeyboardButton
    Friend WithEvents btnEscape3 As KeyboardButton
    Friend WithEvents btnDelete3 As KeyboardButton
    Friend WithEvents btnCopy3 As KeyboardButton
    Friend WithEvents btnPredictionConversion3 As KeyboardButton
    Friend WithEvents btnUp3 As KeyboardButton
    Friend WithEvents btnLeft3 As KeyboardButton
    Friend WithEvents btnBackSpace3 As KeyboardButton
    Friend WithEvents btnRight4 As KeyboardButton
    Friend WithEvents btnDictionaryConversion4 As KeyboardButton
    Friend WithEvents btnDown4 As KeyboardButton
    Friend WithEvents btnEnter4 As KeyboardButton
    Friend WithEvents btnSpace4 As KeyboardButton
    Friend WithEvents btnEscape4 As KeyboardButton
    Friend WithEvents btnDelete4 As KeyboardButton
    Friend WithEvents btnCopy4 As KeyboardButton
    Friend WithEvents btnPredictionConversion4 As KeyboardButton
    Friend WithEvents btnUp4 As KeyboardButton
    Friend WithEvents btnLeft4 As KeyboardButton
    Friend WithEvents btnBackSpace4 As KeyboardButton
    ''' <summary>
    ''' Twenty-six fields, btnA through btnZ, with one button per Latin letter.
    ''' </summary>
    Friend WithEvents btnA As KeyboardButton
    Friend WithEvents btnB As KeyboardButton
    Friend WithEvents btnC As KeyboardButton
    Friend WithEvents btnD As KeyboardButton
    Friend WithEvents btnE As KeyboardButton
    Friend WithEvents btnF As KeyboardButton
    Friend WithEvents btnG As KeyboardButton
    Friend WithEvents btnH As KeyboardButton
    Friend WithEvents btnI As KeyboardButton
    Friend WithEvents btnJ As KeyboardButton
    Friend WithEvents btnK As KeyboardButton
    Friend WithEvents btnL As KeyboardButton
    Friend WithEvents btnM As KeyboardButton
    Friend WithEvents btnN As KeyboardButton
    Friend WithEvents btnO As KeyboardButton
    Friend WithEvents btnP As KeyboardButton
    Friend WithEvents btnQ As KeyboardButton
    Friend WithEvents btnR As KeyboardButton
    Friend WithEvents btnS As KeyboardButton
    Friend WithEvents btnT As KeyboardButton
    Friend WithEvents btnU As KeyboardButton
    Friend WithEvents btnV As KeyboardButton
    Friend WithEvents btnW As KeyboardButton
    Friend WithEvents btnX As KeyboardButton
    Friend WithEvents btnY As KeyboardButton
    Friend WithEvents btnZ As KeyboardButton
    ''' <summary>
    ''' Forty-six KeyboardButton fields, btnHiraWa down to btnHiraO, each named btnHira plus a
    ''' syllable.
    ''' </summary>
    Friend WithEvents btnHiraWa As KeyboardButton
    Friend WithEvents btnHiraRa As KeyboardButton
    Friend WithEvents btnHiraYa As KeyboardButton
    Friend WithEvents btnHiraMa As KeyboardButton
    Friend WithEvents btnHiraHa As KeyboardButton
    Friend WithEvents btnHiraNa As KeyboardButton
    Friend WithEvents btnHiraTa As KeyboardButton
    Friend WithEvents btnHiraSa As KeyboardButton
    Friend WithEvents btnHiraKa As KeyboardButton
    Friend WithEvents btnHiraA As KeyboardButton
    Friend WithEvents btnHiraWo As KeyboardButton
    Friend WithEvents btnHiraRi As KeyboardButton
    Friend WithEvents btnHiraYu As KeyboardButton
    Friend WithEvents btnHiraMi As KeyboardButton
    Friend WithEvents btnHiraHi As KeyboardButton
    Friend WithEvents btnHiraNi As KeyboardButton
    Friend WithEvents btnHiraTi As KeyboardButton
    Friend WithEvents btnHiraSi As KeyboardButton
    Friend WithEvents btnHiraKi As KeyboardButton
    Friend WithEvents btnHiraI As KeyboardButton
    Friend WithEvents btnHiraN As KeyboardButton
    Friend WithEvents btnHiraRu As KeyboardButton
    Friend WithEvents btnHiraYo As KeyboardButton
    Friend WithEvents btnHiraMu As KeyboardButton
    Friend WithEvents btnHiraHu As KeyboardButton
    Friend WithEvents btnHiraNu As KeyboardButton
    Friend WithEvents btnHiraTu As KeyboardButton
    Friend WithEvents btnHiraSu As KeyboardButton
    Friend WithEvents btnHiraKu As KeyboardButton
    Friend WithEvents btnHiraU As KeyboardButton
    Friend WithEvents btnHiraRe As KeyboardButton
    Friend WithEvents btnHiraMe As KeyboardButton
    Friend WithEvents btnHiraHe As KeyboardButton
    Friend WithEvents btnHiraNe As KeyboardButton
    Friend WithEvents btnHiraTe As KeyboardButton
    Friend WithEvents btnHiraSe As KeyboardButton
    Friend WithEvents btnHiraKe As KeyboardButton
    Friend WithEvents btnHiraE As KeyboardButton
    Friend WithEvents btnHiraRo As KeyboardButton
    Friend WithEvents btnHiraMo As KeyboardButton
    Friend WithEvents btnHiraHo As KeyboardButton
    Friend WithEvents btnHiraNo As KeyboardButton
    Friend WithEvents btnHiraTo As KeyboardButton
    Friend WithEvents btnHiraSo As KeyboardButton
    Friend WithEvents btnHiraKo As KeyboardButton
    Friend WithEvents btnHiraO As KeyboardButton
    ''' <summary>
    ''' Two MyRadioButton fields, rbtnAlphaSmall and rbtnAlphaLarge, declared as a pair.
    ''' </summary>
    Friend WithEvents rbtnAlphaSmall As MyRadioButton
    Friend WithEvents rbtnAlphaLarge As MyRadioButton
    ''' <summary>
    ''' Ten radio buttons numbered 15 down to 6, matched by ten menu items numbered 6 up to 15
    ''' below. The shared number is the only link between a radio button and its menu item.
    ''' </summary>
    Friend WithEvents rdoFreeSentence15 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence14 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence13 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence12 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence11 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence10 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence9 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence8 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence7 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreeSentence6 As System.Windows.Forms.RadioButton
    Friend WithEvents btnEditFreeSentence As KeyboardButton
    Friend WithEvents tsmiFreeSentence6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFreeSentence15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSpeechPause As KeyboardButton
    Friend WithEvents btnPredictionScrollUp As KeyboardButton
    Friend WithEvents btnPredictionScrollDown As KeyboardButton
    Friend WithEvents tlpSpeech As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSpeechScrollUp As KeyboardButton
    Friend WithEvents btnSpeechScrollDown As KeyboardButton
    Friend WithEvents btnHiraCharConvert As KeyboardButton
    Friend WithEvents btnHiraToKana1 As KeyboardButton
    Friend WithEvents btnHiraToKana2 As KeyboardButton
    Friend WithEvents picSpeaking As System.Windows.Forms.PictureBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

#Region "DLLインポート"
    ''' <summary>
    ''' With SetLastError True, Marshal.GetLastWin32Error can read the Win32 error code right after
    ''' a failed call. CharSet Auto picks the Unicode entry point on current Windows.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal Msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function
#End Region

#Region "定数"
    ''' <summary>
    ''' When SendMessage sends WM_VSCROLL, the low word of wParam holds one of the SB_ codes below,
    ''' and lParam is zero when the window's own scroll bar is meant. For example, passing
    ''' SB_LINEDOWN (1) scrolls the window one line down.
    ''' </summary>
    Private Const WM_VSCROLL As UInt32 = &H115
    Private Const SB_LINEUP As UInt32 = 0
    Private Const SB_LINEDOWN As UInt32 = 1
    Private Const SB_PAGEUP As UInt32 = 2
    Private Const SB_PAGEDOWN As UInt32 = 3
    Private Const SB_THUMBPOSITION As UInt32 = 4       'つまみが移動した場合、おそらく移動後の位置をアプリケーションに通知する
    Private Const SB_THUMBTRACK As UInt32 = 5
    Private Const SB_TOP As UInt32 = 6
    Private Const SB_BOTTOM As UInt32 = 7
    Private Const SB_ENDSCROLL As UInt32 = 8

    ''' <summary>
    ''' A count in days, held as an Integer constant.
    ''' </summary>
    Private Const TRIAL_DAYS As Integer = 30
    'タブページを表すインデックス
    Private Const KANA_TAB As Integer = 0
    ''' <summary>
    ''' KANA_TAB, KANA50_TAB and ALPHA_NUM_TAB take the values 0, 1 and 2, and FREE_TAB, SCENE_TAB
    ''' and FREE_SENTENCE_TAB reuse those same values. A bare index such as 1 therefore matches both
    ''' KANA50_TAB and SCENE_TAB, so a test should compare against the constant of the group it
    ''' means.
    ''' </summary>
    Private Const KANA50_TAB As Integer = 1
    Private Const ALPHA_NUM_TAB As Integer = 2
    Private Const FREE_TAB As Integer = 0
    Private Const SCENE_TAB As Integer = 1
    Private Const FREE_SENTENCE_TAB As Integer = 2

    'ボタンタグ
    Private Const BTN_SPEECH_PAUSE_TAG As String = "一時停止 [F1]"
    ''' <summary>
    ''' Both captions end in "[F1]", so switching between pause and resume changes only the words
    ''' before the key name.
    ''' </summary>
    Private Const BTN_SPEECH_RESUME_TAG As String = "再生 [F1]"
#End Region

#Region "変数"

    ''' <summary>
    ''' SpVoice comes from the SpeechLib COM interop library. WithEvents lets handlers receive the
    ''' events the voice raises while it speaks.
    ''' </summary>
    Private WithEvents voice As SpVoice

    ''' <summary>
    ''' One DictionaryDao and one SentenceDao field, each holding a single reference.
    ''' </summary>
    Private dictDao As DictionaryDao
    Private sentDao As SentenceDao

    '予測変換用データリスト
    Private fixtxtList As Dictionary(Of String, List(Of PredictionInfo))

    ''' <summary>
    ''' Stored as a String, so it starts as Nothing rather than "" until something is assigned to
    ''' it.
    ''' </summary>
    Private imeInputText As String

    '前に音声合成した文を捨てておくためのバッファ
    Private historyText As String

    ''' <summary>
    ''' ReadOnly fixes only the reference, which can be assigned just in a constructor or
    ''' initializer; entries can still be added or removed later. Because keys are unique, each Char
    ''' maps to exactly one Char, and adding a key that already exists throws an ArgumentException.
    ''' </summary>
    Private ReadOnly ConversionList As Dictionary(Of Char, Char)
    '拗音(キャラクタ)(e.g. A + SmallY = Sha)以外で、ボタンを回転しても良いか否かを表すフラグ
    Private canRotate As Boolean

    'カタカナ表記を行うべきかを表すフラグ
    Private isKatakana As Boolean

    '最後に読み上げを開始した位置を表す変数 
    Private speechStartPosition As Integer

    '予測変換処理を行うために入力された情報を表す文字列
    Private predictionInputReading As String

    '最後にクリックされた平仮名10キーボタンを保持しておくための変数
    Private lastClickedButton As MobileKeyboardButton

#End Region

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method. Try/Finally ensures
    ''' MyBase.Dispose still runs even if components.Dispose throws, so the window handle is still
    ''' released. When disposing is False, the call comes from finalization, so only the base
    ''' cleanup runs and the managed container is left alone.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
