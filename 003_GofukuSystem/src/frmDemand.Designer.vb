<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDemand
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
        Me.txtStartCode = New InputEx.InputEx
        Me.lblStartName = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEndCode = New InputEx.InputEx
        Me.lblEndName = New System.Windows.Forms.Label
        Me.grpUser = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtStartDate = New InputEx.InputEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEndDate = New InputEx.InputEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDemandDate = New InputEx.InputEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtComment1 = New InputEx.InputEx
        Me.txtComment2 = New InputEx.InputEx
        Me.chkCarryOver = New System.Windows.Forms.CheckBox
        Me.chkAllZero = New System.Windows.Forms.CheckBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdPreview = New System.Windows.Forms.Button
        Me.grpUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpUser
        '
        Me.grpUser.Controls.Add(Me.txtStartCode)
        Me.grpUser.Controls.Add(Me.lblStartName)
        Me.grpUser.Controls.Add(Me.Label2)
        Me.grpUser.Controls.Add(Me.txtEndCode)
        Me.grpUser.Controls.Add(Me.lblEndName)
        Me.grpUser.Name = "grpUser"
        Me.grpUser.Location = New System.Drawing.Point(12, 8)
        Me.grpUser.Size = New System.Drawing.Size(536, 112)
        Me.grpUser.Text = "得意先"
        Me.grpUser.TabIndex = 0
        Me.grpUser.TabStop = False
        '
        'txtStartCode
        '
        Me.txtStartCode.Name = "txtStartCode"
        Me.txtStartCode.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtStartCode.inpExButtonSize = 16
        Me.txtStartCode.inpExButtonName = "cmdStartCode"
        Me.txtStartCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.UPPER
        Me.txtStartCode.Location = New System.Drawing.Point(12, 24)
        Me.txtStartCode.Size = New System.Drawing.Size(160, 23)
        Me.txtStartCode.TabIndex = 0
        '
        'lblStartName
        '
        Me.lblStartName.Name = "lblStartName"
        Me.lblStartName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStartName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStartName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStartName.Size = New System.Drawing.Size(340, 23)
        Me.lblStartName.Location = New System.Drawing.Point(180, 24)
        Me.lblStartName.Text = ""
        Me.lblStartName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(80, 52)
        Me.Label2.Text = "～"
        Me.Label2.TabIndex = 2
        '
        'txtEndCode
        '
        Me.txtEndCode.Name = "txtEndCode"
        Me.txtEndCode.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtEndCode.inpExButtonSize = 16
        Me.txtEndCode.inpExButtonName = "cmdEndCode"
        Me.txtEndCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.UPPER
        Me.txtEndCode.Location = New System.Drawing.Point(12, 76)
        Me.txtEndCode.Size = New System.Drawing.Size(160, 23)
        Me.txtEndCode.TabIndex = 3
        '
        'lblEndName
        '
        Me.lblEndName.Name = "lblEndName"
        Me.lblEndName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEndName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEndName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEndName.Size = New System.Drawing.Size(340, 23)
        Me.lblEndName.Location = New System.Drawing.Point(180, 76)
        Me.lblEndName.Text = ""
        Me.lblEndName.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.BackColor = System.Drawing.Color.Blue
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.Location = New System.Drawing.Point(12, 132)
        Me.Label3.Text = "対象期間"
        Me.Label3.TabIndex = 1
        '
        'txtStartDate
        '
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.DATE_TEXT
        Me.txtStartDate.Location = New System.Drawing.Point(116, 132)
        Me.txtStartDate.Size = New System.Drawing.Size(130, 23)
        Me.txtStartDate.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(254, 136)
        Me.Label4.Text = "～"
        Me.Label4.TabIndex = 3
        '
        'txtEndDate
        '
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.inpExMode = InputEx.InputEx.eInputMode.DATE_TEXT
        Me.txtEndDate.Location = New System.Drawing.Point(284, 132)
        Me.txtEndDate.Size = New System.Drawing.Size(130, 23)
        Me.txtEndDate.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.BackColor = System.Drawing.Color.Blue
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.Location = New System.Drawing.Point(12, 162)
        Me.Label5.Text = "請求日"
        Me.Label5.TabIndex = 5
        '
        'txtDemandDate
        '
        Me.txtDemandDate.Name = "txtDemandDate"
        Me.txtDemandDate.inpExMode = InputEx.InputEx.eInputMode.DATE_TEXT
        Me.txtDemandDate.Location = New System.Drawing.Point(116, 162)
        Me.txtDemandDate.Size = New System.Drawing.Size(130, 23)
        Me.txtDemandDate.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.BackColor = System.Drawing.Color.Blue
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.Location = New System.Drawing.Point(12, 192)
        Me.Label6.Text = "コメント"
        Me.Label6.TabIndex = 7
        '
        'txtComment1
        '
        Me.txtComment1.Name = "txtComment1"
        Me.txtComment1.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtComment1.Location = New System.Drawing.Point(116, 192)
        Me.txtComment1.Size = New System.Drawing.Size(432, 23)
        Me.txtComment1.TabIndex = 8
        '
        'txtComment2
        '
        Me.txtComment2.Name = "txtComment2"
        Me.txtComment2.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtComment2.Location = New System.Drawing.Point(116, 220)
        Me.txtComment2.Size = New System.Drawing.Size(432, 23)
        Me.txtComment2.TabIndex = 9
        '
        'chkCarryOver
        '
        Me.chkCarryOver.Name = "chkCarryOver"
        Me.chkCarryOver.AutoSize = True
        Me.chkCarryOver.Location = New System.Drawing.Point(116, 252)
        Me.chkCarryOver.Text = "前回繰越額を印刷する"
        Me.chkCarryOver.TabIndex = 10
        Me.chkCarryOver.UseVisualStyleBackColor = True
        '
        'chkAllZero
        '
        Me.chkAllZero.Name = "chkAllZero"
        Me.chkAllZero.AutoSize = True
        Me.chkAllZero.Location = New System.Drawing.Point(116, 278)
        Me.chkAllZero.Text = "請求額が0の得意先も発行する"
        Me.chkAllZero.TabIndex = 11
        Me.chkAllZero.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Location = New System.Drawing.Point(120, 310)
        Me.cmdPrint.Size = New System.Drawing.Size(150, 40)
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.TabIndex = 12
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdPreview
        '
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Location = New System.Drawing.Point(290, 310)
        Me.cmdPreview.Size = New System.Drawing.Size(150, 40)
        Me.cmdPreview.Text = "プレビュー"
        Me.cmdPreview.TabIndex = 13
        Me.cmdPreview.UseVisualStyleBackColor = True
        '
        'frmDemand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 362)
        Me.Controls.Add(Me.grpUser)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDemandDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtComment1)
        Me.Controls.Add(Me.txtComment2)
        Me.Controls.Add(Me.chkCarryOver)
        Me.Controls.Add(Me.chkAllZero)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdPreview)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDemand"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "請求書発行"
        Me.grpUser.ResumeLayout(False)
        Me.grpUser.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpUser As System.Windows.Forms.GroupBox
    Friend WithEvents txtStartCode As InputEx.InputEx
    Friend WithEvents lblStartName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEndCode As InputEx.InputEx
    Friend WithEvents lblEndName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEndDate As InputEx.InputEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDemandDate As InputEx.InputEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtComment1 As InputEx.InputEx
    Friend WithEvents txtComment2 As InputEx.InputEx
    Friend WithEvents chkCarryOver As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllZero As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdPreview As System.Windows.Forms.Button
End Class
