<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYearUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmYearUpdate))
        Me.chkDayBackup = New System.Windows.Forms.CheckBox()
        Me.cmdSelect = New System.Windows.Forms.Button()
        Me.lblFilePath = New System.Windows.Forms.Label()
        Me.lblUserCaption1 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtYearLedgerDate = New InputEx.InputEx()
        Me.SuspendLayout()
        '
        'chkDayBackup
        '
        Me.chkDayBackup.AutoSize = True
        Me.chkDayBackup.Checked = True
        Me.chkDayBackup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDayBackup.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkDayBackup.Location = New System.Drawing.Point(73, 112)
        Me.chkDayBackup.Name = "chkDayBackup"
        Me.chkDayBackup.Size = New System.Drawing.Size(170, 19)
        Me.chkDayBackup.TabIndex = 221
        Me.chkDayBackup.Text = "日付別にバックアップする"
        Me.chkDayBackup.UseVisualStyleBackColor = True
        '
        'cmdSelect
        '
        Me.cmdSelect.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSelect.Image = CType(resources.GetObject("cmdSelect.Image"), System.Drawing.Image)
        Me.cmdSelect.Location = New System.Drawing.Point(358, 79)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(34, 19)
        Me.cmdSelect.TabIndex = 220
        Me.cmdSelect.UseVisualStyleBackColor = True
        '
        'lblFilePath
        '
        Me.lblFilePath.BackColor = System.Drawing.Color.White
        Me.lblFilePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFilePath.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilePath.Location = New System.Drawing.Point(73, 80)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(278, 19)
        Me.lblFilePath.TabIndex = 219
        Me.lblFilePath.Text = "lblFilePath"
        Me.lblFilePath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserCaption1
        '
        Me.lblUserCaption1.BackColor = System.Drawing.Color.Blue
        Me.lblUserCaption1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserCaption1.ForeColor = System.Drawing.Color.White
        Me.lblUserCaption1.Location = New System.Drawing.Point(15, 80)
        Me.lblUserCaption1.Name = "lblUserCaption1"
        Me.lblUserCaption1.Size = New System.Drawing.Size(59, 19)
        Me.lblUserCaption1.TabIndex = 218
        Me.lblUserCaption1.Text = "保存先"
        Me.lblUserCaption1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.Location = New System.Drawing.Point(0, 268)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(407, 21)
        Me.lblStatus.TabIndex = 217
        Me.lblStatus.Text = "lblStatus"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(191, 213)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(89, 34)
        Me.cmdCancel.TabIndex = 216
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(73, 214)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(91, 33)
        Me.cmdOK.TabIndex = 215
        Me.cmdOK.Text = "実行"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGreen
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(378, 25)
        Me.Label2.TabIndex = 214
        Me.Label2.Text = "バックアップする場所を指定してください"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Yellow
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(373, 32)
        Me.Label1.TabIndex = 213
        Me.Label1.Text = "年次更新を行います"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGreen
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 145)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(378, 25)
        Me.Label3.TabIndex = 222
        Me.Label3.Text = "年間台帳保存開始年月を指定して下さい"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYearLedgerDate
        '
        Me.txtYearLedgerDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtYearLedgerDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtYearLedgerDate.inpExButtonName = "InpExButton"
        Me.txtYearLedgerDate.inpExButtonSize = 0.0!
        Me.txtYearLedgerDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtYearLedgerDate.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtYearLedgerDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtYearLedgerDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtYearLedgerDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtYearLedgerDate.inpExMode = InputEx.InputEx.eInputMode.DateTime
        Me.txtYearLedgerDate.inpExReadOnly = False
        Me.txtYearLedgerDate.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtYearLedgerDate.inpExTextChange = False
        Me.txtYearLedgerDate.inpExValue = ""
        Me.txtYearLedgerDate.Location = New System.Drawing.Point(71, 172)
        Me.txtYearLedgerDate.Name = "txtYearLedgerDate"
        Me.txtYearLedgerDate.Size = New System.Drawing.Size(162, 23)
        Me.txtYearLedgerDate.TabIndex = 223
        '
        'frmYearUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 289)
        Me.Controls.Add(Me.txtYearLedgerDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkDayBackup)
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.lblFilePath)
        Me.Controls.Add(Me.lblUserCaption1)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmYearUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "年次更新"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkDayBackup As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents lblUserCaption1 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtYearLedgerDate As InputEx.InputEx
End Class
