<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTanaoroshiInitialize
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
        Me.txtEndDate = New InputEx.InputEx()
        Me.txtStartDate = New InputEx.InputEx()
        Me.grpChk = New System.Windows.Forms.GroupBox()
        Me.chk9 = New System.Windows.Forms.CheckBox()
        Me.chk8 = New System.Windows.Forms.CheckBox()
        Me.chk7 = New System.Windows.Forms.CheckBox()
        Me.chk5 = New System.Windows.Forms.CheckBox()
        Me.chk6 = New System.Windows.Forms.CheckBox()
        Me.chk4 = New System.Windows.Forms.CheckBox()
        Me.chk3 = New System.Windows.Forms.CheckBox()
        Me.chk2 = New System.Windows.Forms.CheckBox()
        Me.chk1 = New System.Windows.Forms.CheckBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk10 = New System.Windows.Forms.CheckBox()
        Me.grpChk.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtEndDate
        '
        Me.txtEndDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndDate.inpExButtonName = "InpExButton"
        Me.txtEndDate.inpExButtonSize = 0!
        Me.txtEndDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtEndDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtEndDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtEndDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndDate.inpExMode = InputEx.InputEx.eInputMode.Date
        Me.txtEndDate.inpExReadOnly = False
        Me.txtEndDate.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtEndDate.inpExSelectText = InputEx.InputEx.eSign.All
        Me.txtEndDate.inpExTextChange = False
        Me.txtEndDate.inpExValue = ""
        Me.txtEndDate.Location = New System.Drawing.Point(217, 9)
        Me.txtEndDate.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(88, 24)
        Me.txtEndDate.TabIndex = 1
        '
        'txtStartDate
        '
        Me.txtStartDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartDate.inpExButtonName = "InpExButton"
        Me.txtStartDate.inpExButtonSize = 0!
        Me.txtStartDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtStartDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtStartDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtStartDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.Date
        Me.txtStartDate.inpExReadOnly = False
        Me.txtStartDate.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtStartDate.inpExSelectText = InputEx.InputEx.eSign.All
        Me.txtStartDate.inpExTextChange = False
        Me.txtStartDate.inpExValue = ""
        Me.txtStartDate.Location = New System.Drawing.Point(82, 9)
        Me.txtStartDate.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(93, 24)
        Me.txtStartDate.TabIndex = 0
        '
        'grpChk
        '
        Me.grpChk.Controls.Add(Me.chk10)
        Me.grpChk.Controls.Add(Me.chk9)
        Me.grpChk.Controls.Add(Me.chk8)
        Me.grpChk.Controls.Add(Me.chk7)
        Me.grpChk.Controls.Add(Me.chk5)
        Me.grpChk.Controls.Add(Me.chk6)
        Me.grpChk.Controls.Add(Me.chk4)
        Me.grpChk.Controls.Add(Me.chk3)
        Me.grpChk.Controls.Add(Me.chk2)
        Me.grpChk.Controls.Add(Me.chk1)
        Me.grpChk.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpChk.Location = New System.Drawing.Point(13, 43)
        Me.grpChk.Margin = New System.Windows.Forms.Padding(4)
        Me.grpChk.Name = "grpChk"
        Me.grpChk.Padding = New System.Windows.Forms.Padding(4)
        Me.grpChk.Size = New System.Drawing.Size(292, 167)
        Me.grpChk.TabIndex = 2
        Me.grpChk.TabStop = False
        Me.grpChk.Text = "調整数の初期化"
        '
        'chk9
        '
        Me.chk9.AutoSize = True
        Me.chk9.Checked = True
        Me.chk9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk9.Location = New System.Drawing.Point(155, 141)
        Me.chk9.Margin = New System.Windows.Forms.Padding(4)
        Me.chk9.Name = "chk9"
        Me.chk9.Size = New System.Drawing.Size(95, 19)
        Me.chk9.TabIndex = 0
        Me.chk9.Text = "摘要を残す"
        Me.chk9.UseVisualStyleBackColor = True
        '
        'chk8
        '
        Me.chk8.AutoSize = True
        Me.chk8.Checked = True
        Me.chk8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk8.Location = New System.Drawing.Point(17, 140)
        Me.chk8.Margin = New System.Windows.Forms.Padding(4)
        Me.chk8.Name = "chk8"
        Me.chk8.Size = New System.Drawing.Size(110, 19)
        Me.chk8.TabIndex = 7
        Me.chk8.Text = "仕入先を残す"
        Me.chk8.UseVisualStyleBackColor = True
        '
        'chk7
        '
        Me.chk7.AutoSize = True
        Me.chk7.Checked = True
        Me.chk7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk7.Location = New System.Drawing.Point(155, 87)
        Me.chk7.Margin = New System.Windows.Forms.Padding(4)
        Me.chk7.Name = "chk7"
        Me.chk7.Size = New System.Drawing.Size(110, 19)
        Me.chk7.TabIndex = 8
        Me.chk7.Text = "商品名を残す"
        Me.chk7.UseVisualStyleBackColor = True
        '
        'chk5
        '
        Me.chk5.AutoSize = True
        Me.chk5.Checked = True
        Me.chk5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk5.Location = New System.Drawing.Point(17, 87)
        Me.chk5.Margin = New System.Windows.Forms.Padding(4)
        Me.chk5.Name = "chk5"
        Me.chk5.Size = New System.Drawing.Size(95, 19)
        Me.chk5.TabIndex = 5
        Me.chk5.Text = "日付を残す"
        Me.chk5.UseVisualStyleBackColor = True
        '
        'chk6
        '
        Me.chk6.AutoSize = True
        Me.chk6.Checked = True
        Me.chk6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk6.Location = New System.Drawing.Point(17, 114)
        Me.chk6.Margin = New System.Windows.Forms.Padding(4)
        Me.chk6.Name = "chk6"
        Me.chk6.Size = New System.Drawing.Size(110, 19)
        Me.chk6.TabIndex = 6
        Me.chk6.Text = "売単価を残す"
        Me.chk6.UseVisualStyleBackColor = True
        '
        'chk4
        '
        Me.chk4.AutoSize = True
        Me.chk4.Checked = True
        Me.chk4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk4.Location = New System.Drawing.Point(155, 50)
        Me.chk4.Margin = New System.Windows.Forms.Padding(4)
        Me.chk4.Name = "chk4"
        Me.chk4.Size = New System.Drawing.Size(118, 19)
        Me.chk4.TabIndex = 4
        Me.chk4.Text = "調整数4を残す"
        Me.chk4.UseVisualStyleBackColor = True
        '
        'chk3
        '
        Me.chk3.AutoSize = True
        Me.chk3.Checked = True
        Me.chk3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk3.Location = New System.Drawing.Point(155, 23)
        Me.chk3.Margin = New System.Windows.Forms.Padding(4)
        Me.chk3.Name = "chk3"
        Me.chk3.Size = New System.Drawing.Size(118, 19)
        Me.chk3.TabIndex = 3
        Me.chk3.Text = "調整数3を残す"
        Me.chk3.UseVisualStyleBackColor = True
        '
        'chk2
        '
        Me.chk2.AutoSize = True
        Me.chk2.Checked = True
        Me.chk2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk2.Location = New System.Drawing.Point(17, 50)
        Me.chk2.Margin = New System.Windows.Forms.Padding(4)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(118, 19)
        Me.chk2.TabIndex = 2
        Me.chk2.Text = "調整数2を残す"
        Me.chk2.UseVisualStyleBackColor = True
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Checked = True
        Me.chk1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk1.Location = New System.Drawing.Point(17, 23)
        Me.chk1.Margin = New System.Windows.Forms.Padding(4)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(118, 19)
        Me.chk1.TabIndex = 1
        Me.chk1.Text = "調整数1を残す"
        Me.chk1.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(92, 218)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(116, 35)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "実行"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(186, 14)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 15)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "～"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 24)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "集計期間"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk10
        '
        Me.chk10.AutoSize = True
        Me.chk10.Checked = True
        Me.chk10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk10.Location = New System.Drawing.Point(155, 114)
        Me.chk10.Margin = New System.Windows.Forms.Padding(4)
        Me.chk10.Name = "chk10"
        Me.chk10.Size = New System.Drawing.Size(125, 19)
        Me.chk10.TabIndex = 9
        Me.chk10.Text = "仕入単価を残す"
        Me.chk10.UseVisualStyleBackColor = True
        '
        'frmTanaoroshiInitialize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 261)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.grpChk)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTanaoroshiInitialize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "棚卸表初期化"
        Me.grpChk.ResumeLayout(False)
        Me.grpChk.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtEndDate As InputEx.InputEx
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents grpChk As System.Windows.Forms.GroupBox
    Friend WithEvents chk4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk10 As System.Windows.Forms.CheckBox
End Class
