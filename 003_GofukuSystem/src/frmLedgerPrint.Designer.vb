<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedgerPrint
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
        Me.txtEndDate = New InputEx.InputEx
        Me.txtStartDate = New InputEx.InputEx
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblCaption = New System.Windows.Forms.Label
        Me.grpUserRange = New System.Windows.Forms.GroupBox
        Me.lblDefaultName = New System.Windows.Forms.Label
        Me.optDefault = New System.Windows.Forms.RadioButton
        Me.grpRenge = New System.Windows.Forms.GroupBox
        Me.txtEndCode = New InputEx.InputEx
        Me.txtStartCode = New InputEx.InputEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblUserName2 = New System.Windows.Forms.Label
        Me.lblUserName1 = New System.Windows.Forms.Label
        Me.optRenge = New System.Windows.Forms.RadioButton
        Me.grpUserRange.SuspendLayout()
        Me.grpRenge.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtEndDate
        '
        Me.txtEndDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndDate.inpExButtonName = "InpExButton"
        Me.txtEndDate.inpExButtonSize = 0
        Me.txtEndDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.NON
        Me.txtEndDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtEndDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtEndDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndDate.inpExMode = InputEx.InputEx.eInputMode.DATE_TEXT
        Me.txtEndDate.inpExReadOnly = False
        Me.txtEndDate.inpExScrollBars = InputEx.InputEx.eScrollBars.NON
        Me.txtEndDate.inpExSelectText = InputEx.InputEx.eSign.MINUS
        Me.txtEndDate.inpExTextChange = False
        Me.txtEndDate.inpExValue = ""
        Me.txtEndDate.Location = New System.Drawing.Point(301, 193)
        Me.txtEndDate.Margin = New System.Windows.Forms.Padding(16, 12, 16, 12)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(132, 23)
        Me.txtEndDate.TabIndex = 184
        '
        'txtStartDate
        '
        Me.txtStartDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartDate.inpExButtonName = "InpExButton"
        Me.txtStartDate.inpExButtonSize = 0
        Me.txtStartDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.NON
        Me.txtStartDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtStartDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtStartDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.DATE_TEXT
        Me.txtStartDate.inpExReadOnly = False
        Me.txtStartDate.inpExScrollBars = InputEx.InputEx.eScrollBars.NON
        Me.txtStartDate.inpExSelectText = InputEx.InputEx.eSign.MINUS
        Me.txtStartDate.inpExTextChange = False
        Me.txtStartDate.inpExValue = ""
        Me.txtStartDate.Location = New System.Drawing.Point(120, 193)
        Me.txtStartDate.Margin = New System.Windows.Forms.Padding(16, 12, 16, 12)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(137, 23)
        Me.txtStartDate.TabIndex = 183
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(195, 233)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(5)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(153, 44)
        Me.cmdOK.TabIndex = 185
        Me.cmdOK.Text = "実行"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Blue
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(15, 193)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 23)
        Me.Label3.TabIndex = 187
        Me.Label3.Text = "日付"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(267, 198)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 15)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "～"
        '
        'lblCaption
        '
        Me.lblCaption.BackColor = System.Drawing.Color.Blue
        Me.lblCaption.ForeColor = System.Drawing.Color.White
        Me.lblCaption.Location = New System.Drawing.Point(6, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(109, 23)
        Me.lblCaption.TabIndex = 188
        Me.lblCaption.Text = "lblCaption"
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpUserRange
        '
        Me.grpUserRange.Controls.Add(Me.optRenge)
        Me.grpUserRange.Controls.Add(Me.lblDefaultName)
        Me.grpUserRange.Controls.Add(Me.optDefault)
        Me.grpUserRange.Controls.Add(Me.lblCaption)
        Me.grpUserRange.Controls.Add(Me.grpRenge)
        Me.grpUserRange.Location = New System.Drawing.Point(9, 4)
        Me.grpUserRange.Name = "grpUserRange"
        Me.grpUserRange.Size = New System.Drawing.Size(557, 186)
        Me.grpUserRange.TabIndex = 188
        Me.grpUserRange.TabStop = False
        '
        'lblDefaultName
        '
        Me.lblDefaultName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDefaultName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDefaultName.Location = New System.Drawing.Point(231, 22)
        Me.lblDefaultName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblDefaultName.Name = "lblDefaultName"
        Me.lblDefaultName.Size = New System.Drawing.Size(318, 23)
        Me.lblDefaultName.TabIndex = 194
        Me.lblDefaultName.Text = "lblDefaultName"
        Me.lblDefaultName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optDefault
        '
        Me.optDefault.AutoSize = True
        Me.optDefault.Checked = True
        Me.optDefault.Location = New System.Drawing.Point(19, 26)
        Me.optDefault.Name = "optDefault"
        Me.optDefault.Size = New System.Drawing.Size(185, 19)
        Me.optDefault.TabIndex = 192
        Me.optDefault.TabStop = True
        Me.optDefault.Text = "画面に表示されている内容"
        Me.optDefault.UseVisualStyleBackColor = True
        '
        'grpRenge
        '
        Me.grpRenge.Controls.Add(Me.txtEndCode)
        Me.grpRenge.Controls.Add(Me.txtStartCode)
        Me.grpRenge.Controls.Add(Me.Label4)
        Me.grpRenge.Controls.Add(Me.lblUserName2)
        Me.grpRenge.Controls.Add(Me.lblUserName1)
        Me.grpRenge.Location = New System.Drawing.Point(17, 62)
        Me.grpRenge.Name = "grpRenge"
        Me.grpRenge.Size = New System.Drawing.Size(534, 111)
        Me.grpRenge.TabIndex = 195
        Me.grpRenge.TabStop = False
        '
        'txtEndCode
        '
        Me.txtEndCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndCode.inpExButtonName = "cmdEndCode"
        Me.txtEndCode.inpExButtonSize = 5
        Me.txtEndCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.UPPER
        Me.txtEndCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtEndCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndCode.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtEndCode.inpExReadOnly = False
        Me.txtEndCode.inpExScrollBars = InputEx.InputEx.eScrollBars.NON
        Me.txtEndCode.inpExSelectText = InputEx.InputEx.eSign.NON
        Me.txtEndCode.inpExTextChange = False
        Me.txtEndCode.inpExValue = ""
        Me.txtEndCode.Location = New System.Drawing.Point(12, 76)
        Me.txtEndCode.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtEndCode.Name = "txtEndCode"
        Me.txtEndCode.Size = New System.Drawing.Size(193, 23)
        Me.txtEndCode.TabIndex = 183
        '
        'txtStartCode
        '
        Me.txtStartCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStartCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartCode.inpExButtonName = "cmdStartCode"
        Me.txtStartCode.inpExButtonSize = 5
        Me.txtStartCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.UPPER
        Me.txtStartCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStartCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtStartCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartCode.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtStartCode.inpExReadOnly = False
        Me.txtStartCode.inpExScrollBars = InputEx.InputEx.eScrollBars.NON
        Me.txtStartCode.inpExSelectText = InputEx.InputEx.eSign.NON
        Me.txtStartCode.inpExTextChange = False
        Me.txtStartCode.inpExValue = ""
        Me.txtStartCode.Location = New System.Drawing.Point(12, 25)
        Me.txtStartCode.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtStartCode.Name = "txtStartCode"
        Me.txtStartCode.Size = New System.Drawing.Size(193, 23)
        Me.txtStartCode.TabIndex = 182
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(76, 51)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 186
        Me.Label4.Text = "～"
        '
        'lblUserName2
        '
        Me.lblUserName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUserName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserName2.Location = New System.Drawing.Point(208, 76)
        Me.lblUserName2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblUserName2.Name = "lblUserName2"
        Me.lblUserName2.Size = New System.Drawing.Size(318, 23)
        Me.lblUserName2.TabIndex = 185
        Me.lblUserName2.Text = "lblUserName2"
        Me.lblUserName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserName1
        '
        Me.lblUserName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUserName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserName1.Location = New System.Drawing.Point(208, 25)
        Me.lblUserName1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblUserName1.Name = "lblUserName1"
        Me.lblUserName1.Size = New System.Drawing.Size(318, 23)
        Me.lblUserName1.TabIndex = 184
        Me.lblUserName1.Text = "lblUserName1"
        Me.lblUserName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optRenge
        '
        Me.optRenge.AutoSize = True
        Me.optRenge.Location = New System.Drawing.Point(19, 51)
        Me.optRenge.Name = "optRenge"
        Me.optRenge.Size = New System.Drawing.Size(85, 19)
        Me.optRenge.TabIndex = 196
        Me.optRenge.TabStop = True
        Me.optRenge.Text = "範囲指定"
        Me.optRenge.UseVisualStyleBackColor = True
        '
        'frmLedgerPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 286)
        Me.Controls.Add(Me.grpUserRange)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLedgerPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLedgerPrint"
        Me.grpUserRange.ResumeLayout(False)
        Me.grpUserRange.PerformLayout()
        Me.grpRenge.ResumeLayout(False)
        Me.grpRenge.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtEndDate As InputEx.InputEx
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents grpUserRange As System.Windows.Forms.GroupBox
    Friend WithEvents optDefault As System.Windows.Forms.RadioButton
    Friend WithEvents lblDefaultName As System.Windows.Forms.Label
    Friend WithEvents grpRenge As System.Windows.Forms.GroupBox
    Friend WithEvents txtEndCode As InputEx.InputEx
    Friend WithEvents txtStartCode As InputEx.InputEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblUserName2 As System.Windows.Forms.Label
    Friend WithEvents lblUserName1 As System.Windows.Forms.Label
    Friend WithEvents optRenge As System.Windows.Forms.RadioButton
End Class
