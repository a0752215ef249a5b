Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class MainForm

    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Every key AddKey makes is sized from these two constants, and its location is its column and
    ''' row multiplied by them; InitializeComponent also sizes grid rows and columns from them.
    ''' </summary>
    Private Const KEY_WIDTH As Integer = 80
    Private Const KEY_HEIGHT As Integer = 56

    ''' <summary>
    ''' The start: opens the main window, or shows why the licence refused it and ends.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        log4net.Config.BasicConfigurator.Configure()
        ' |DataDirectory| of the connection string: the folder of the exe, as .NET Framework has it.
        AppDomain.CurrentDomain.SetData("DataDirectory", AppDomain.CurrentDomain.BaseDirectory)
        Application.EnableVisualStyles()
        Dim form As MainForm
        Try
            ' The constructor throws when the licence is refused or the trial has run out, so
            ' catching here shows the message and returns before Application.Run, and no window
            ' opens.
            form = New MainForm()
        Catch ex As Exception
            ' A LicenseException, or the provider's error when the licence cannot be read.
            MessageBox.Show(ex.Message, "SpeechSupport", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        Application.Run(form)
    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Each character maps to the next form in its group, and the last form wraps back to the
        ' first. For "つっづ", つ→っ, っ→づ, and づ→つ, because (2 + 1) Mod 3 = 0. Dictionary.Add throws on
        ' a duplicate key, so a character may appear in only one group, and its katakana form is
        ' added alongside it.
        Me.ConversionList = New Dictionary(Of Char, Char)
        For Each forms As String In New String() {"あぁ", "いぃ", "うぅ", "えぇ", "おぉ", "かが", "きぎ", "くぐ", "けげ", "こご", _
                "さざ", "しじ", "すず", "せぜ", "そぞ", "ただ", "ちぢ", "つっづ", "てで", "とど", _
                "はばぱ", "ひびぴ", "ふぶぷ", "へべぺ", "ほぼぽ", "やゃ", "ゆゅ", "よょ", "わゎ"}
            For i As Integer = 0 To forms.Length - 1
                Dim nextForm As Char = forms((i + 1) Mod forms.Length)
                Me.ConversionList.Add(forms(i), nextForm)
                Me.ConversionList.Add(ToKatakana(forms(i)), ToKatakana(nextForm))
            Next
        Next

        ' ライセンスの確認
        Dim license As System.ComponentModel.License = System.ComponentModel.LicenseManager.Validate(GetType(MainForm), Me)
        Dim trial As TrialRegistryLicense = TryCast(license, TrialRegistryLicense)
        ' Only a TrialRegistryLicense is time-limited, and any other licence passes. The trial
        ' ends once now is later than InstalledDate plus TRIAL_DAYS.
        If trial IsNot Nothing AndAlso Now > trial.InstalledDate.AddDays(TRIAL_DAYS) Then
            Throw New System.ComponentModel.LicenseException(GetType(MainForm), Me, "試用期間(" & TRIAL_DAYS & "日)が終了しました。")
        End If

        ' These are created only after the licence check passes. sentDao must be set before
        ' ShowFreeSentences and ShowScenes are called.
        Me.voice = New SpeechLib.SpVoice()
        Me.dictDao = New DictionaryDao()
        Me.fixtxtList = New Dictionary(Of String, List(Of PredictionInfo))
        Me.sentDao = New SentenceDao()
        Me.ShowFreeSentences()
        Me.ShowScenes()
    End Sub

    ''' <summary>
    ''' Creates a control, names and captions it, and places it in its container: in the cell
    ''' (column, row) of a TableLayoutPanel, at that grid position elsewhere, in turn in a
    ''' FlowLayoutPanel.
    ''' </summary>
    Private Function AddKey(Of T As {Control, New})(ByVal name As String, ByVal text As String, ByVal container As Control, _
                                                     Optional ByVal column As Integer = 0, Optional ByVal row As Integer = 0) As T
        Dim key As New T()
        key.Name = name
        key.Text = text
        key.Size = New Size(KEY_WIDTH, KEY_HEIGHT)
        ' A TableLayoutPanel replaces this position with SetCellPosition, and a FlowLayoutPanel
        ' arranges keys in order. For column 2, row 1, the key is placed at (160, 56).
        key.Location = New Point(column * KEY_WIDTH, row * KEY_HEIGHT)
        container.Controls.Add(key)
        If TypeOf container Is TableLayoutPanel Then
            DirectCast(container, TableLayoutPanel).SetCellPosition(key, New TableLayoutPanelCellPosition(column, row))
        End If
        Return key
    End Function

    Private Function AddLineKey(ByVal name As String, ByVal characters As String, ByVal column As Integer, ByVal row As Integer) As MobileKeyboardButton
        ' The first character of the line becomes the key's caption, so an empty string would
        ' throw here. Setting Characters afterwards resets the rotation to that first character.
        Dim key As MobileKeyboardButton = Me.AddKey(Of MobileKeyboardButton)(name, characters(0), Me.TableLayoutPanel1, column, row)
        key.Characters = characters
        Return key
    End Function

    Private Function AddPage(ByVal name As String, ByVal text As String, ByVal tabControl As TabControl) As TabPage
        Dim page As New TabPage(text)
        page.Name = name
        tabControl.TabPages.Add(page)
        Return page
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SuspendLayout()
        Me.Name = "MainForm"
        Me.Text = "SpeechSupport"
        Me.Icon = My.Resources.Themes
        Me.Font = New Font("MS UI Gothic", 14.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.ClientSize = New Size(1000, 740)
        Me.KeyPreview = True

        Me.tlpMain = New TableLayoutPanel With {.Name = "tlpMain", .Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 3}
        Me.tlpMain.RowStyles.Add(New RowStyle(SizeType.Percent, 35.0!))
        Me.tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, KEY_HEIGHT + 8))
        Me.tlpMain.RowStyles.Add(New RowStyle(SizeType.Percent, 65.0!))
        Me.Controls.Add(Me.tlpMain)

        ' 読み上げ文と予測変換の候補
        Me.tlpSpeech = New TableLayoutPanel With {.Name = "tlpSpeech", .Dock = DockStyle.Fill, .ColumnCount = 4, .RowCount = 2}
        Me.tlpSpeech.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 60.0!))
        Me.tlpSpeech.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, KEY_WIDTH + 6))
        Me.tlpSpeech.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 40.0!))
        Me.tlpSpeech.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, KEY_WIDTH + 6))
        Me.tlpSpeech.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        Me.tlpSpeech.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        Me.tlpMain.Controls.Add(Me.tlpSpeech, 0, 0)
        Me.txtSpeechText = Me.AddKey(Of ImeTextBox)("txtSpeechText", "", Me.tlpSpeech, 0, 0)
        Me.txtSpeechText.Multiline = True
        Me.txtSpeechText.ScrollBars = ScrollBars.Vertical
        Me.txtSpeechText.Font = New Font(Me.Font.FontFamily, 20.0!)
        Me.btnSpeechScrollUp = Me.AddKey(Of KeyboardButton)("btnSpeechScrollUp", "▲", Me.tlpSpeech, 1, 0)
        Me.btnSpeechScrollDown = Me.AddKey(Of KeyboardButton)("btnSpeechScrollDown", "▼", Me.tlpSpeech, 1, 1)
        Me.lsvPrediction = Me.AddKey(Of MyListView)("lsvPrediction", "", Me.tlpSpeech, 2, 0)
        Me.lsvPrediction.Font = New Font(Me.Font.FontFamily, 16.0!)
        Me.btnPredictionScrollUp = Me.AddKey(Of KeyboardButton)("btnPredictionScrollUp", "▲", Me.tlpSpeech, 3, 0)
        Me.btnPredictionScrollDown = Me.AddKey(Of KeyboardButton)("btnPredictionScrollDown", "▼", Me.tlpSpeech, 3, 1)
        For Each control As Control In Me.tlpSpeech.Controls
            control.Dock = DockStyle.Fill
        Next
        Me.tlpSpeech.SetRowSpan(Me.txtSpeechText, 2)
        Me.tlpSpeech.SetRowSpan(Me.lsvPrediction, 2)

        ' 読み上げと設定のキー
        Me.FlowLayoutPanel1 = New FlowLayoutPanel With {.Name = "FlowLayoutPanel1", .Dock = DockStyle.Fill}
        Me.tlpMain.Controls.Add(Me.FlowLayoutPanel1, 0, 1)
        Me.btnSpeechStart = Me.AddKey(Of KeyboardButton)("btnSpeechStart", "読み上げ", Me.FlowLayoutPanel1)
        Me.btnSpeechPause = Me.AddKey(Of KeyboardButton)("btnSpeechPause", BTN_SPEECH_PAUSE_TAG, Me.FlowLayoutPanel1)
        Me.btnSpeechPause.Tag = BTN_SPEECH_PAUSE_TAG
        Me.btnSpeechStop = Me.AddKey(Of KeyboardButton)("btnSpeechStop", "停止", Me.FlowLayoutPanel1)
        Me.picSpeaking = Me.AddKey(Of PictureBox)("picSpeaking", "", Me.FlowLayoutPanel1)
        Me.picSpeaking.Image = My.Resources.reading
        Me.picSpeaking.SizeMode = PictureBoxSizeMode.Zoom
        Me.picSpeaking.Visible = False
        Me.btnClear = Me.AddKey(Of KeyboardButton)("btnClear", "クリア", Me.FlowLayoutPanel1)
        Me.btnRecord = Me.AddKey(Of KeyboardButton)("btnRecord", "登録", Me.FlowLayoutPanel1)
        Me.btnVoiceSetting = Me.AddKey(Of KeyboardButton)("btnVoiceSetting", "音声設定", Me.FlowLayoutPanel1)
        Me.btnInputSetting = Me.AddKey(Of Button)("btnInputSetting", "入力設定", Me.FlowLayoutPanel1)
        Me.btnClose = Me.AddKey(Of Button)("btnClose", "閉じる", Me.FlowLayoutPanel1)

        ' フリー文の登録先
        Me.cmsSaveCategory = New ContextMenuStrip(Me.components) With {.Name = "cmsSaveCategory"}
        Me.tsmiFreeSentence1 = New ToolStripMenuItem("1") With {.Name = "tsmiFreeSentence1"}
        Me.tsmiFreeSentence2 = New ToolStripMenuItem("2") With {.Name = "tsmiFreeSentence2"}
        Me.tsmiFreeSentence3 = New ToolStripMenuItem("3") With {.Name = "tsmiFreeSentence3"}
        Me.tsmiFreeSentence4 = New ToolStripMenuItem("4") With {.Name = "tsmiFreeSentence4"}
        Me.tsmiFreeSentence5 = New ToolStripMenuItem("5") With {.Name = "tsmiFreeSentence5"}
        Me.tsmiFreeSentence6 = New ToolStripMenuItem("6") With {.Name = "tsmiFreeSentence6"}
        Me.tsmiFreeSentence7 = New ToolStripMenuItem("7") With {.Name = "tsmiFreeSentence7"}
        Me.tsmiFreeSentence8 = New ToolStripMenuItem("8") With {.Name = "tsmiFreeSentence8"}
        Me.tsmiFreeSentence9 = New ToolStripMenuItem("9") With {.Name = "tsmiFreeSentence9"}
        Me.tsmiFreeSentence10 = New ToolStripMenuItem("10") With {.Name = "tsmiFreeSentence10"}
        Me.tsmiFreeSentence11 = New ToolStripMenuItem("11") With {.Name = "tsmiFreeSentence11"}
        Me.tsmiFreeSentence12 = New ToolStripMenuItem("12") With {.Name = "tsmiFreeSentence12"}
        Me.tsmiFreeSentence13 = New ToolStripMenuItem("13") With {.Name = "tsmiFreeSentence13"}
        Me.tsmiFreeSentence14 = New ToolStripMenuItem("14") With {.Name = "tsmiFreeSentence14"}
        Me.tsmiFreeSentence15 = New ToolStripMenuItem("15") With {.Name = "tsmiFreeSentence15"}
        Me.cmsSaveCategory.Items.AddRange(New ToolStripItem() {Me.tsmiFreeSentence1, Me.tsmiFreeSentence2, Me.tsmiFreeSentence3, _
            Me.tsmiFreeSentence4, Me.tsmiFreeSentence5, Me.tsmiFreeSentence6, Me.tsmiFreeSentence7, Me.tsmiFreeSentence8, _
            Me.tsmiFreeSentence9, Me.tsmiFreeSentence10, Me.tsmiFreeSentence11, Me.tsmiFreeSentence12, Me.tsmiFreeSentence13, _
            Me.tsmiFreeSentence14, Me.tsmiFreeSentence15})

        ' 入力パネル
        Me.tbcInputPanel = New TabControl With {.Name = "tbcInputPanel", .Dock = DockStyle.Fill}
        Me.tlpMain.Controls.Add(Me.tbcInputPanel, 0, 2)
        Me.tbpFree = Me.AddPage("tbpFree", "文字入力", Me.tbcInputPanel)
        Me.tbpScene = Me.AddPage("tbpScene", "場面", Me.tbcInputPanel)
        Me.tbpFreeSentence = Me.AddPage("tbpFreeSentence", "フリー文", Me.tbcInputPanel)
        Me.tbcCharacterType = New TabControl With {.Name = "tbcCharacterType", .Dock = DockStyle.Fill}
        Me.tbpFree.Controls.Add(Me.tbcCharacterType)
        Me.tbpKana = Me.AddPage("tbpKana", "かな", Me.tbcCharacterType)
        Me.tbpKana50 = Me.AddPage("tbpKana50", "50音", Me.tbcCharacterType)
        Me.tbpAlphaNum = Me.AddPage("tbpAlphaNum", "英字", Me.tbcCharacterType)

        ' かな10キー
        Me.TableLayoutPanel1 = New TableLayoutPanel With {.Name = "TableLayoutPanel1", .Dock = DockStyle.Fill, .ColumnCount = 7, .RowCount = 5}
        Me.tbpKana.Controls.Add(Me.TableLayoutPanel1)
        Me.lblHira1 = Me.AddKey(Of KeyboardLabel)("lblHira1", "", Me.TableLayoutPanel1, 0, 0)
        Me.lblHira2 = Me.AddKey(Of KeyboardLabel)("lblHira2", "", Me.TableLayoutPanel1, 1, 0)
        Me.lblHira3 = Me.AddKey(Of KeyboardLabel)("lblHira3", "", Me.TableLayoutPanel1, 2, 0)
        Me.lblHira4 = Me.AddKey(Of KeyboardLabel)("lblHira4", "", Me.TableLayoutPanel1, 3, 0)
        Me.lblHira5 = Me.AddKey(Of KeyboardLabel)("lblHira5", "", Me.TableLayoutPanel1, 4, 0)
        Me.btnHiraLineA = Me.AddLineKey("btnHiraLineA", "あいうえお", 0, 1)
        Me.btnHiraLineKa = Me.AddLineKey("btnHiraLineKa", "かきくけこ", 1, 1)
        Me.btnHiraLineSa = Me.AddLineKey("btnHiraLineSa", "さしすせそ", 2, 1)
        Me.btnHiraLineTa = Me.AddLineKey("btnHiraLineTa", "たちつてと", 0, 2)
        Me.btnHiraLineNa = Me.AddLineKey("btnHiraLineNa", "なにぬねの", 1, 2)
        Me.btnHiraLineHa = Me.AddLineKey("btnHiraLineHa", "はひふへほ", 2, 2)
        Me.btnHiraLineMa = Me.AddLineKey("btnHiraLineMa", "まみむめも", 0, 3)
        Me.btnHiraLineYa = Me.AddLineKey("btnHiraLineYa", "やゆよ", 1, 3)
        Me.btnHiraLineRa = Me.AddLineKey("btnHiraLineRa", "らりるれろ", 2, 3)
        Me.btnHiraDakuten = Me.AddKey(Of KeyboardButton)("btnHiraDakuten", "゛゜小", Me.TableLayoutPanel1, 0, 4)
        Me.btnHiraLineWa = Me.AddLineKey("btnHiraLineWa", "わをんー", 1, 4)
        Me.btnHiraKutouten = Me.AddLineKey("btnHiraKutouten", "、。？！", 2, 4)
        Me.btnBackSpace1 = Me.AddKey(Of KeyboardButton)("btnBackSpace1", "一字消す", Me.TableLayoutPanel1, 3, 1)
        Me.btnDelete1 = Me.AddKey(Of KeyboardButton)("btnDelete1", "削除", Me.TableLayoutPanel1, 4, 1)
        Me.btnEscape1 = Me.AddKey(Of KeyboardButton)("btnEscape1", "取消", Me.TableLayoutPanel1, 5, 1)
        Me.btnCopy1 = Me.AddKey(Of KeyboardButton)("btnCopy1", "コピー", Me.TableLayoutPanel1, 6, 1)
        Me.btnLeft1 = Me.AddKey(Of KeyboardButton)("btnLeft1", "←", Me.TableLayoutPanel1, 3, 2)
        Me.btnUp1 = Me.AddKey(Of KeyboardButton)("btnUp1", "↑", Me.TableLayoutPanel1, 4, 2)
        Me.btnDown1 = Me.AddKey(Of KeyboardButton)("btnDown1", "↓", Me.TableLayoutPanel1, 5, 2)
        Me.btnRight1 = Me.AddKey(Of KeyboardButton)("btnRight1", "→", Me.TableLayoutPanel1, 6, 2)
        Me.btnSpace1 = Me.AddKey(Of KeyboardButton)("btnSpace1", "空白", Me.TableLayoutPanel1, 3, 3)
        Me.btnEnter1 = Me.AddKey(Of KeyboardButton)("btnEnter1", "改行", Me.TableLayoutPanel1, 4, 3)
        Me.btnPredictionConversion1 = Me.AddKey(Of KeyboardButton)("btnPredictionConversion1", "予測", Me.TableLayoutPanel1, 5, 3)
        Me.btnDictionaryConversion1 = Me.AddKey(Of KeyboardButton)("btnDictionaryConversion1", "辞書", Me.TableLayoutPanel1, 6, 3)
        Me.btnHiraToKana1 = Me.AddKey(Of KeyboardButton)("btnHiraToKana1", "カナ", Me.TableLayoutPanel1, 3, 4)

        ' かな50音
        Me.btnHiraA = Me.AddKey(Of KeyboardButton)("btnHiraA", "あ", Me.tbpKana50, 0, 0)
        Me.btnHiraI = Me.AddKey(Of KeyboardButton)("btnHiraI", "い", Me.tbpKana50, 0, 1)
        Me.btnHiraU = Me.AddKey(Of KeyboardButton)("btnHiraU", "う", Me.tbpKana50, 0, 2)
        Me.btnHiraE = Me.AddKey(Of KeyboardButton)("btnHiraE", "え", Me.tbpKana50, 0, 3)
        Me.btnHiraO = Me.AddKey(Of KeyboardButton)("btnHiraO", "お", Me.tbpKana50, 0, 4)
        Me.btnHiraKa = Me.AddKey(Of KeyboardButton)("btnHiraKa", "か", Me.tbpKana50, 1, 0)
        Me.btnHiraKi = Me.AddKey(Of KeyboardButton)("btnHiraKi", "き", Me.tbpKana50, 1, 1)
        Me.btnHiraKu = Me.AddKey(Of KeyboardButton)("btnHiraKu", "く", Me.tbpKana50, 1, 2)
        Me.btnHiraKe = Me.AddKey(Of KeyboardButton)("btnHiraKe", "け", Me.tbpKana50, 1, 3)
        Me.btnHiraKo = Me.AddKey(Of KeyboardButton)("btnHiraKo", "こ", Me.tbpKana50, 1, 4)
        Me.btnHiraSa = Me.AddKey(Of KeyboardButton)("btnHiraSa", "さ", Me.tbpKana50, 2, 0)
        Me.btnHiraSi = Me.AddKey(Of KeyboardButton)("btnHiraSi", "し", Me.tbpKana50, 2, 1)
        Me.btnHiraSu = Me.AddKey(Of KeyboardButton)("btnHiraSu", "す", Me.tbpKana50, 2, 2)
        Me.btnHiraSe = Me.AddKey(Of KeyboardButton)("btnHiraSe", "せ", Me.tbpKana50, 2, 3)
        Me.btnHiraSo = Me.AddKey(Of KeyboardButton)("btnHiraSo", "そ", Me.tbpKana50, 2, 4)
        Me.btnHiraTa = Me.AddKey(Of KeyboardButton)("btnHiraTa", "た", Me.tbpKana50, 3, 0)
        Me.btnHiraTi = Me.AddKey(Of KeyboardButton)("btnHiraTi", "ち", Me.tbpKana50, 3, 1)
        Me.btnHiraTu = Me.AddKey(Of KeyboardButton)("btnHiraTu", "つ", Me.tbpKana50, 3, 2)
        Me.btnHiraTe = Me.AddKey(Of KeyboardButton)("btnHiraTe", "て", Me.tbpKana50, 3, 3)
        Me.btnHiraTo = Me.AddKey(Of KeyboardButton)("btnHiraTo", "と", Me.tbpKana50, 3, 4)
        Me.btnHiraNa = Me.AddKey(Of KeyboardButton)("btnHiraNa", "な", Me.tbpKana50, 4, 0)
        Me.btnHiraNi = Me.AddKey(Of KeyboardButton)("btnHiraNi", "に", Me.tbpKana50, 4, 1)
        Me.btnHiraNu = Me.AddKey(Of KeyboardButton)("btnHiraNu", "ぬ", Me.tbpKana50, 4, 2)
        Me.btnHiraNe = Me.AddKey(Of KeyboardButton)("btnHiraNe", "ね", Me.tbpKana50, 4, 3)
        Me.btnHiraNo = Me.AddKey(Of KeyboardButton)("btnHiraNo", "の", Me.tbpKana50, 4, 4)
        Me.btnHiraHa = Me.AddKey(Of KeyboardButton)("btnHiraHa", "は", Me.tbpKana50, 5, 0)
        Me.btnHiraHi = Me.AddKey(Of KeyboardButton)("btnHiraHi", "ひ", Me.tbpKana50, 5, 1)
        Me.btnHiraHu = Me.AddKey(Of KeyboardButton)("btnHiraHu", "ふ", Me.tbpKana50, 5, 2)
        Me.btnHiraHe = Me.AddKey(Of KeyboardButton)("btnHiraHe", "へ", Me.tbpKana50, 5, 3)
        Me.btnHiraHo = Me.AddKey(Of KeyboardButton)("btnHiraHo", "ほ", Me.tbpKana50, 5, 4)
        Me.btnHiraMa = Me.AddKey(Of KeyboardButton)("btnHiraMa", "ま", Me.tbpKana50, 6, 0)
        Me.btnHiraMi = Me.AddKey(Of KeyboardButton)("btnHiraMi", "み", Me.tbpKana50, 6, 1)
        Me.btnHiraMu = Me.AddKey(Of KeyboardButton)("btnHiraMu", "む", Me.tbpKana50, 6, 2)
        Me.btnHiraMe = Me.AddKey(Of KeyboardButton)("btnHiraMe", "め", Me.tbpKana50, 6, 3)
        Me.btnHiraMo = Me.AddKey(Of KeyboardButton)("btnHiraMo", "も", Me.tbpKana50, 6, 4)
        Me.btnHiraYa = Me.AddKey(Of KeyboardButton)("btnHiraYa", "や", Me.tbpKana50, 7, 0)
        Me.btnHiraYu = Me.AddKey(Of KeyboardButton)("btnHiraYu", "ゆ", Me.tbpKana50, 7, 2)
        Me.btnHiraYo = Me.AddKey(Of KeyboardButton)("btnHiraYo", "よ", Me.tbpKana50, 7, 4)
        Me.btnHiraRa = Me.AddKey(Of KeyboardButton)("btnHiraRa", "ら", Me.tbpKana50, 8, 0)
        Me.btnHiraRi = Me.AddKey(Of KeyboardButton)("btnHiraRi", "り", Me.tbpKana50, 8, 1)
        Me.btnHiraRu = Me.AddKey(Of KeyboardButton)("btnHiraRu", "る", Me.tbpKana50, 8, 2)
        Me.btnHiraRe = Me.AddKey(Of KeyboardButton)("btnHiraRe", "れ", Me.tbpKana50, 8, 3)
        Me.btnHiraRo = Me.AddKey(Of KeyboardButton)("btnHiraRo", "ろ", Me.tbpKana50, 8, 4)
        Me.btnHiraWa = Me.AddKey(Of KeyboardButton)("btnHiraWa", "わ", Me.tbpKana50, 9, 0)
        Me.btnHiraWo = Me.AddKey(Of KeyboardButton)("btnHiraWo", "を", Me.tbpKana50, 9, 1)
        Me.btnHiraN = Me.AddKey(Of KeyboardButton)("btnHiraN", "ん", Me.tbpKana50, 9, 2)
        Me.btnHiraCharConvert = Me.AddKey(Of KeyboardButton)("btnHiraCharConvert", "゛゜小", Me.tbpKana50, 9, 3)
        Me.btnHiraToKana2 = Me.AddKey(Of KeyboardButton)("btnHiraToKana2", "カナ", Me.tbpKana50, 9, 4)
        Me.btnBackSpace3 = Me.AddKey(Of KeyboardButton)("btnBackSpace3", "一字消す", Me.tbpKana50, 10, 0)
        Me.btnDelete3 = Me.AddKey(Of KeyboardButton)("btnDelete3", "削除", Me.tbpKana50, 11, 0)
        Me.btnEscape3 = Me.AddKey(Of KeyboardButton)("btnEscape3", "取消", Me.tbpKana50, 10, 1)
        Me.btnCopy3 = Me.AddKey(Of KeyboardButton)("btnCopy3", "コピー", Me.tbpKana50, 11, 1)
        Me.btnLeft3 = Me.AddKey(Of KeyboardButton)("btnLeft3", "←", Me.tbpKana50, 10, 2)
        Me.btnRight3 = Me.AddKey(Of KeyboardButton)("btnRight3", "→", Me.tbpKana50, 11, 2)
        Me.btnUp3 = Me.AddKey(Of KeyboardButton)("btnUp3", "↑", Me.tbpKana50, 10, 3)
        Me.btnDown3 = Me.AddKey(Of KeyboardButton)("btnDown3", "↓", Me.tbpKana50, 11, 3)
        Me.btnSpace3 = Me.AddKey(Of KeyboardButton)("btnSpace3", "空白", Me.tbpKana50, 10, 4)
        Me.btnEnter3 = Me.AddKey(Of KeyboardButton)("btnEnter3", "改行", Me.tbpKana50, 11, 4)
        Me.btnPredictionConversion3 = Me.AddKey(Of KeyboardButton)("btnPredictionConversion3", "予測", Me.tbpKana50, 7, 1)
        Me.btnDictionaryConversion3 = Me.AddKey(Of KeyboardButton)("btnDictionaryConversion3", "辞書", Me.tbpKana50, 7, 3)

        ' 英字
        Me.flpAlpha = New FlowLayoutPanel With {.Name = "flpAlpha", .Dock = DockStyle.Fill}
        Me.tbpAlphaNum.Controls.Add(Me.flpAlpha)
        Me.btnA = Me.AddKey(Of KeyboardButton)("btnA", "A", Me.flpAlpha)
        Me.btnB = Me.AddKey(Of KeyboardButton)("btnB", "B", Me.flpAlpha)
        Me.btnC = Me.AddKey(Of KeyboardButton)("btnC", "C", Me.flpAlpha)
        Me.btnD = Me.AddKey(Of KeyboardButton)("btnD", "D", Me.flpAlpha)
        Me.btnE = Me.AddKey(Of KeyboardButton)("btnE", "E", Me.flpAlpha)
        Me.btnF = Me.AddKey(Of KeyboardButton)("btnF", "F", Me.flpAlpha)
        Me.btnG = Me.AddKey(Of KeyboardButton)("btnG", "G", Me.flpAlpha)
        Me.btnH = Me.AddKey(Of KeyboardButton)("btnH", "H", Me.flpAlpha)
        Me.btnI = Me.AddKey(Of KeyboardButton)("btnI", "I", Me.flpAlpha)
        Me.btnJ = Me.AddKey(Of KeyboardButton)("btnJ", "J", Me.flpAlpha)
        Me.btnK = Me.AddKey(Of KeyboardButton)("btnK", "K", Me.flpAlpha)
        Me.btnL = Me.AddKey(Of KeyboardButton)("btnL", "L", Me.flpAlpha)
        Me.btnM = Me.AddKey(Of KeyboardButton)("btnM", "M", Me.flpAlpha)
        Me.btnN = Me.AddKey(Of KeyboardButton)("btnN", "N", Me.flpAlpha)
        Me.btnO = Me.AddKey(Of KeyboardButton)("btnO", "O", Me.flpAlpha)
        Me.btnP = Me.AddKey(Of KeyboardButton)("btnP", "P", Me.flpAlpha)
        Me.btnQ = Me.AddKey(Of KeyboardButton)("btnQ", "Q", Me.flpAlpha)
        Me.btnR = Me.AddKey(Of KeyboardButton)("btnR", "R", Me.flpAlpha)
        Me.btnS = Me.AddKey(Of KeyboardButton)("btnS", "S", Me.flpAlpha)
        Me.btnT = Me.AddKey(Of KeyboardButton)("btnT", "T", Me.flpAlpha)
        Me.btnU = Me.AddKey(Of KeyboardButton)("btnU", "U", Me.flpAlpha)
        Me.btnV = Me.AddKey(Of KeyboardButton)("btnV", "V", Me.flpAlpha)
        Me.btnW = Me.AddKey(Of KeyboardButton)("btnW", "W", Me.flpAlpha)
        Me.btnX = Me.AddKey(Of KeyboardButton)("btnX", "X", Me.flpAlpha)
        Me.btnY = Me.AddKey(Of KeyboardButton)("btnY", "Y", Me.flpAlpha)
        Me.btnZ = Me.AddKey(Of KeyboardButton)("btnZ", "Z", Me.flpAlpha)
        Me.rbtnAlphaSmall = Me.AddKey(Of MyRadioButton)("rbtnAlphaSmall", "小文字", Me.flpAlpha)
        Me.rbtnAlphaLarge = Me.AddKey(Of MyRadioButton)("rbtnAlphaLarge", "大文字", Me.flpAlpha)
        Me.rbtnAlphaLarge.Checked = True
        Me.btnBackSpace4 = Me.AddKey(Of KeyboardButton)("btnBackSpace4", "一字消す", Me.flpAlpha)
        Me.btnDelete4 = Me.AddKey(Of KeyboardButton)("btnDelete4", "削除", Me.flpAlpha)
        Me.btnEscape4 = Me.AddKey(Of KeyboardButton)("btnEscape4", "取消", Me.flpAlpha)
        Me.btnCopy4 = Me.AddKey(Of KeyboardButton)("btnCopy4", "コピー", Me.flpAlpha)
        Me.btnLeft4 = Me.AddKey(Of KeyboardButton)("btnLeft4", "←", Me.flpAlpha)
        Me.btnUp4 = Me.AddKey(Of KeyboardButton)("btnUp4", "↑", Me.flpAlpha)
        Me.btnDown4 = Me.AddKey(Of KeyboardButton)("btnDown4", "↓", Me.flpAlpha)
        Me.btnRight4 = Me.AddKey(Of KeyboardButton)("btnRight4", "→", Me.flpAlpha)
        Me.btnSpace4 = Me.AddKey(Of KeyboardButton)("btnSpace4", "空白", Me.flpAlpha)
        Me.btnEnter4 = Me.AddKey(Of KeyboardButton)("btnEnter4", "改行", Me.flpAlpha)
        Me.btnPredictionConversion4 = Me.AddKey(Of KeyboardButton)("btnPredictionConversion4", "予測", Me.flpAlpha)
        Me.btnDictionaryConversion4 = Me.AddKey(Of KeyboardButton)("btnDictionaryConversion4", "辞書", Me.flpAlpha)

        ' 場面
        Me.lsvScene = New ListView With {.Name = "lsvScene", .Dock = DockStyle.Fill, .View = View.List, .MultiSelect = False}
        Me.tbpScene.Controls.Add(Me.lsvScene)

        ' フリー文
        Me.FlowLayoutPanel2 = New FlowLayoutPanel With {.Name = "FlowLayoutPanel2", .Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        Me.tbpFreeSentence.Controls.Add(Me.FlowLayoutPanel2)
        Me.rdoFreeSentence1 = Me.AddKey(Of RadioButton)("rdoFreeSentence1", "1", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence2 = Me.AddKey(Of RadioButton)("rdoFreeSentence2", "2", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence3 = Me.AddKey(Of RadioButton)("rdoFreeSentence3", "3", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence4 = Me.AddKey(Of RadioButton)("rdoFreeSentence4", "4", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence5 = Me.AddKey(Of RadioButton)("rdoFreeSentence5", "5", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence6 = Me.AddKey(Of RadioButton)("rdoFreeSentence6", "6", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence7 = Me.AddKey(Of RadioButton)("rdoFreeSentence7", "7", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence8 = Me.AddKey(Of RadioButton)("rdoFreeSentence8", "8", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence9 = Me.AddKey(Of RadioButton)("rdoFreeSentence9", "9", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence10 = Me.AddKey(Of RadioButton)("rdoFreeSentence10", "10", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence11 = Me.AddKey(Of RadioButton)("rdoFreeSentence11", "11", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence12 = Me.AddKey(Of RadioButton)("rdoFreeSentence12", "12", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence13 = Me.AddKey(Of RadioButton)("rdoFreeSentence13", "13", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence14 = Me.AddKey(Of RadioButton)("rdoFreeSentence14", "14", Me.FlowLayoutPanel2)
        Me.rdoFreeSentence15 = Me.AddKey(Of RadioButton)("rdoFreeSentence15", "15", Me.FlowLayoutPanel2)
        For Each control As Control In Me.FlowLayoutPanel2.Controls
            control.Size = New Size(KEY_WIDTH * 4, KEY_HEIGHT \ 2)
        Next
        Me.btnEditFreeSentence = Me.AddKey(Of KeyboardButton)("btnEditFreeSentence", "編集", Me.FlowLayoutPanel2)
        Me.btnUnrecord = Me.AddKey(Of KeyboardButton)("btnUnrecord", "削除", Me.FlowLayoutPanel2)

        Me.PredictionStartTimer = New Timer(Me.components) With {.Interval = 300}

        Me.ActiveControl = Me.txtSpeechText
        Me.ResumeLayout(False)
    End Sub

#End Region

End Class
