<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayControlPrint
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtEndCode = New InputEx.InputEx()
        Me.txtStartCode = New InputEx.InputEx()
        Me.lblUserCaption = New System.Windows.Forms.Label()
        Me.txtEndDate = New InputEx.InputEx()
        Me.txtStartDate = New InputEx.InputEx()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblEndName = New System.Windows.Forms.Label()
        Me.lblStartName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.optLedger = New System.Windows.Forms.RadioButton()
        Me.optBank = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'txtEndCode
        '
        Me.txtEndCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndCode.inpExButtonName = "cmdEndCode"
        Me.txtEndCode.inpExButtonSize = 10.0!
        Me.txtEndCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.cnvToUpper
        Me.txtEndCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndCode.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtEndCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndCode.inpExMode = InputEx.InputEx.eInputMode.NumericOnly
        Me.txtEndCode.inpExSelectText = InputEx.InputEx.eSign.Minus
        Me.txtEndCode.inpExTextChange = False
        Me.txtEndCode.inpExValue = ""
        Me.txtEndCode.Location = New System.Drawing.Point(112, 188)
        Me.txtEndCode.Margin = New System.Windows.Forms.Padding(16, 12, 16, 12)
        Me.txtEndCode.Name = "txtEndCode"
        Me.txtEndCode.Size = New System.Drawing.Size(176, 23)
        Me.txtEndCode.TabIndex = 218
        '
        'txtStartCode
        '
        Me.txtStartCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStartCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartCode.inpExButtonName = "cmdStartCode"
        Me.txtStartCode.inpExButtonSize = 10.0!
        Me.txtStartCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.cnvToUpper
        Me.txtStartCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartCode.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtStartCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartCode.inpExMode = InputEx.InputEx.eInputMode.NumericOnly
        Me.txtStartCode.inpExSelectText = InputEx.InputEx.eSign.Minus
        Me.txtStartCode.inpExTextChange = False
        Me.txtStartCode.inpExValue = ""
        Me.txtStartCode.Location = New System.Drawing.Point(112, 119)
        Me.txtStartCode.Margin = New System.Windows.Forms.Padding(16, 12, 16, 12)
        Me.txtStartCode.Name = "txtStartCode"
        Me.txtStartCode.Size = New System.Drawing.Size(176, 23)
        Me.txtStartCode.TabIndex = 217
        '
        'lblUserCaption
        '
        Me.lblUserCaption.BackColor = System.Drawing.Color.Blue
        Me.lblUserCaption.ForeColor = System.Drawing.Color.White
        Me.lblUserCaption.Location = New System.Drawing.Point(34, 119)
        Me.lblUserCaption.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUserCaption.Name = "lblUserCaption"
        Me.lblUserCaption.Size = New System.Drawing.Size(79, 126)
        Me.lblUserCaption.TabIndex = 225
        Me.lblUserCaption.Text = "商品名"
        Me.lblUserCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEndDate
        '
        Me.txtEndDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndDate.inpExButtonName = "InpExButton"
        Me.txtEndDate.inpExButtonSize = 0.0!
        Me.txtEndDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtEndDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtEndDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndDate.inpExMode = InputEx.InputEx.eInputMode.DateTimeJapanese
        Me.txtEndDate.inpExSelectText = InputEx.InputEx.eSign.Only
        Me.txtEndDate.inpExTextChange = False
        Me.txtEndDate.inpExValue = ""
        Me.txtEndDate.Location = New System.Drawing.Point(251, 42)
        Me.txtEndDate.Margin = New System.Windows.Forms.Padding(28, 19, 28, 19)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(115, 23)
        Me.txtEndDate.TabIndex = 215
        '
        'txtStartDate
        '
        Me.txtStartDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartDate.inpExButtonName = "InpExButton"
        Me.txtStartDate.inpExButtonSize = 0.0!
        Me.txtStartDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtStartDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtStartDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.DateTimeJapanese
        Me.txtStartDate.inpExSelectText = InputEx.InputEx.eSign.Only
        Me.txtStartDate.inpExTextChange = False
        Me.txtStartDate.inpExValue = ""
        Me.txtStartDate.Location = New System.Drawing.Point(112, 42)
        Me.txtStartDate.Margin = New System.Windows.Forms.Padding(28, 19, 28, 19)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(93, 23)
        Me.txtStartDate.TabIndex = 214
        '
        'cmdOk
        '
        Me.cmdOk.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(197, 269)
        Me.cmdOk.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(140, 38)
        Me.cmdOk.TabIndex = 219
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(308, 174)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 224
        Me.Label4.Text = "～"
        '
        'lblEndName
        '
        Me.lblEndName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEndName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEndName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEndName.Location = New System.Drawing.Point(112, 223)
        Me.lblEndName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEndName.Name = "lblEndName"
        Me.lblEndName.Size = New System.Drawing.Size(370, 22)
        Me.lblEndName.TabIndex = 223
        Me.lblEndName.Text = "lblEndName"
        Me.lblEndName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStartName
        '
        Me.lblStartName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStartName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStartName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStartName.Location = New System.Drawing.Point(112, 152)
        Me.lblStartName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStartName.Name = "lblStartName"
        Me.lblStartName.Size = New System.Drawing.Size(370, 22)
        Me.lblStartName.TabIndex = 222
        Me.lblStartName.Text = "lblStartName"
        Me.lblStartName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Blue
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(39, 42)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 23)
        Me.Label3.TabIndex = 221
        Me.Label3.Text = "日付"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(218, 46)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 15)
        Me.Label6.TabIndex = 220
        Me.Label6.Text = "～"
        '
        'optLedger
        '
        Me.optLedger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optLedger.Location = New System.Drawing.Point(13, 84)
        Me.optLedger.Margin = New System.Windows.Forms.Padding(4)
        Me.optLedger.Name = "optLedger"
        Me.optLedger.Size = New System.Drawing.Size(227, 31)
        Me.optLedger.TabIndex = 216
        Me.optLedger.Text = "年間台帳"
        Me.optLedger.UseVisualStyleBackColor = True
        '
        'optBank
        '
        Me.optBank.Checked = True
        Me.optBank.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optBank.Location = New System.Drawing.Point(13, 13)
        Me.optBank.Margin = New System.Windows.Forms.Padding(4)
        Me.optBank.Name = "optBank"
        Me.optBank.Size = New System.Drawing.Size(397, 25)
        Me.optBank.TabIndex = 213
        Me.optBank.TabStop = True
        Me.optBank.Text = "振込一覧表"
        Me.optBank.UseVisualStyleBackColor = True
        '
        'frmPayControlPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 311)
        Me.Controls.Add(Me.txtEndCode)
        Me.Controls.Add(Me.txtStartCode)
        Me.Controls.Add(Me.lblUserCaption)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblEndName)
        Me.Controls.Add(Me.lblStartName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.optLedger)
        Me.Controls.Add(Me.optBank)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayControlPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "支払管理印刷"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtEndCode As InputEx.InputEx
    Friend WithEvents txtStartCode As InputEx.InputEx
    Friend WithEvents lblUserCaption As System.Windows.Forms.Label
    Friend WithEvents txtEndDate As InputEx.InputEx
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblEndName As System.Windows.Forms.Label
    Friend WithEvents lblStartName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents optLedger As System.Windows.Forms.RadioButton
    Friend WithEvents optBank As System.Windows.Forms.RadioButton
End Class
