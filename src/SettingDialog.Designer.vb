<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingDialog
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.pnlUsePrediction = New System.Windows.Forms.Panel()
        Me.rbtnUsePredictionOn = New System.Windows.Forms.RadioButton()
        Me.rbtnUsePredictionOff = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbtnSoftKeyboard = New System.Windows.Forms.RadioButton()
        Me.rbtnKeyboard = New System.Windows.Forms.RadioButton()
        Me.lblFontSize = New System.Windows.Forms.Label()
        Me.cmbSpeechTextFontSize = New System.Windows.Forms.ComboBox()
        Me.cmbPredictionFontSize = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlUsePrediction.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(9, 213)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(276, 47)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(8, 5)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(122, 37)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(146, 5)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(122, 37)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'pnlUsePrediction
        '
        Me.pnlUsePrediction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUsePrediction.Controls.Add(Me.rbtnUsePredictionOn)
        Me.pnlUsePrediction.Controls.Add(Me.rbtnUsePredictionOff)
        Me.pnlUsePrediction.Location = New System.Drawing.Point(17, 75)
        Me.pnlUsePrediction.Name = "pnlUsePrediction"
        Me.pnlUsePrediction.Size = New System.Drawing.Size(265, 62)
        Me.pnlUsePrediction.TabIndex = 2
        '
        'rbtnUsePredictionOn
        '
        Me.rbtnUsePredictionOn.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnUsePredictionOn.Checked = True
        Me.rbtnUsePredictionOn.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtnUsePredictionOn.Location = New System.Drawing.Point(0, 0)
        Me.rbtnUsePredictionOn.Name = "rbtnUsePredictionOn"
        Me.rbtnUsePredictionOn.Size = New System.Drawing.Size(122, 60)
        Me.rbtnUsePredictionOn.TabIndex = 0
        Me.rbtnUsePredictionOn.TabStop = True
        Me.rbtnUsePredictionOn.Text = "予測変換" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ON"
        Me.rbtnUsePredictionOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtnUsePredictionOn.UseVisualStyleBackColor = True
        '
        'rbtnUsePredictionOff
        '
        Me.rbtnUsePredictionOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnUsePredictionOff.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnUsePredictionOff.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtnUsePredictionOff.Location = New System.Drawing.Point(140, 0)
        Me.rbtnUsePredictionOff.Name = "rbtnUsePredictionOff"
        Me.rbtnUsePredictionOff.Size = New System.Drawing.Size(122, 60)
        Me.rbtnUsePredictionOff.TabIndex = 1
        Me.rbtnUsePredictionOff.TabStop = True
        Me.rbtnUsePredictionOff.Text = "予測変換" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OFF"
        Me.rbtnUsePredictionOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtnUsePredictionOff.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.rbtnSoftKeyboard)
        Me.Panel2.Controls.Add(Me.rbtnKeyboard)
        Me.Panel2.Location = New System.Drawing.Point(17, 144)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(265, 62)
        Me.Panel2.TabIndex = 3
        '
        'rbtnSoftKeyboard
        '
        Me.rbtnSoftKeyboard.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnSoftKeyboard.Checked = True
        Me.rbtnSoftKeyboard.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtnSoftKeyboard.Location = New System.Drawing.Point(0, 0)
        Me.rbtnSoftKeyboard.Name = "rbtnSoftKeyboard"
        Me.rbtnSoftKeyboard.Size = New System.Drawing.Size(122, 60)
        Me.rbtnSoftKeyboard.TabIndex = 0
        Me.rbtnSoftKeyboard.TabStop = True
        Me.rbtnSoftKeyboard.Text = "画面入力"
        Me.rbtnSoftKeyboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtnSoftKeyboard.UseVisualStyleBackColor = True
        '
        'rbtnKeyboard
        '
        Me.rbtnKeyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnKeyboard.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnKeyboard.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtnKeyboard.Location = New System.Drawing.Point(140, 0)
        Me.rbtnKeyboard.Name = "rbtnKeyboard"
        Me.rbtnKeyboard.Size = New System.Drawing.Size(122, 60)
        Me.rbtnKeyboard.TabIndex = 1
        Me.rbtnKeyboard.Text = "キーボード" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入力"
        Me.rbtnKeyboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtnKeyboard.UseVisualStyleBackColor = True
        '
        'lblFontSize
        '
        Me.lblFontSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFontSize.AutoSize = True
        Me.lblFontSize.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFontSize.Location = New System.Drawing.Point(17, 12)
        Me.lblFontSize.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblFontSize.Name = "lblFontSize"
        Me.lblFontSize.Size = New System.Drawing.Size(141, 19)
        Me.lblFontSize.TabIndex = 0
        Me.lblFontSize.Text = "入力文字サイズ："
        Me.lblFontSize.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbSpeechTextFontSize
        '
        Me.cmbSpeechTextFontSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbSpeechTextFontSize.DropDownHeight = 105
        Me.cmbSpeechTextFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeechTextFontSize.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSpeechTextFontSize.FormattingEnabled = True
        Me.cmbSpeechTextFontSize.IntegralHeight = False
        Me.cmbSpeechTextFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cmbSpeechTextFontSize.Location = New System.Drawing.Point(168, 9)
        Me.cmbSpeechTextFontSize.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbSpeechTextFontSize.Name = "cmbSpeechTextFontSize"
        Me.cmbSpeechTextFontSize.Size = New System.Drawing.Size(50, 24)
        Me.cmbSpeechTextFontSize.TabIndex = 1
        Me.cmbSpeechTextFontSize.TabStop = False
        '
        'cmbPredictionFontSize
        '
        Me.cmbPredictionFontSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbPredictionFontSize.DropDownHeight = 105
        Me.cmbPredictionFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPredictionFontSize.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbPredictionFontSize.FormattingEnabled = True
        Me.cmbPredictionFontSize.IntegralHeight = False
        Me.cmbPredictionFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cmbPredictionFontSize.Location = New System.Drawing.Point(168, 39)
        Me.cmbPredictionFontSize.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbPredictionFontSize.Name = "cmbPredictionFontSize"
        Me.cmbPredictionFontSize.Size = New System.Drawing.Size(50, 24)
        Me.cmbPredictionFontSize.TabIndex = 5
        Me.cmbPredictionFontSize.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 19)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "候補文字サイズ："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'SettingDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(294, 268)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPredictionFontSize)
        Me.Controls.Add(Me.lblFontSize)
        Me.Controls.Add(Me.cmbSpeechTextFontSize)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlUsePrediction)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "入力設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlUsePrediction.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents pnlUsePrediction As System.Windows.Forms.Panel
    Friend WithEvents rbtnUsePredictionOn As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnUsePredictionOff As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbtnSoftKeyboard As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnKeyboard As System.Windows.Forms.RadioButton
    Friend WithEvents lblFontSize As System.Windows.Forms.Label
    Friend WithEvents cmbSpeechTextFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPredictionFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
