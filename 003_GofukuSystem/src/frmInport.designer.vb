<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInport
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
        Me.cmdInport = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdTestRead = New System.Windows.Forms.Button()
        Me.cmdFile = New System.Windows.Forms.Button()
        Me.lblInportFile = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.chkFirstRow = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboSeparator = New System.Windows.Forms.ComboBox()
        Me.txtControlCode = New InputEx.InputEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGroupYear = New InputEx.InputEx()
        Me.SuspendLayout()
        '
        'cmdInport
        '
        Me.cmdInport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdInport.Location = New System.Drawing.Point(343, 104)
        Me.cmdInport.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdInport.Name = "cmdInport"
        Me.cmdInport.Size = New System.Drawing.Size(136, 26)
        Me.cmdInport.TabIndex = 6
        Me.cmdInport.Text = "インポート"
        Me.cmdInport.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSave.Location = New System.Drawing.Point(487, 105)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(136, 25)
        Me.cmdSave.TabIndex = 7
        Me.cmdSave.Text = "設定保存"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdTestRead
        '
        Me.cmdTestRead.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmdTestRead.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdTestRead.Location = New System.Drawing.Point(13, 105)
        Me.cmdTestRead.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTestRead.Name = "cmdTestRead"
        Me.cmdTestRead.Size = New System.Drawing.Size(136, 26)
        Me.cmdTestRead.TabIndex = 4
        Me.cmdTestRead.Text = "1行読み取り"
        Me.cmdTestRead.UseVisualStyleBackColor = False
        '
        'cmdFile
        '
        Me.cmdFile.Location = New System.Drawing.Point(568, 10)
        Me.cmdFile.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdFile.Name = "cmdFile"
        Me.cmdFile.Size = New System.Drawing.Size(55, 22)
        Me.cmdFile.TabIndex = 1
        Me.cmdFile.Text = "参照"
        Me.cmdFile.UseVisualStyleBackColor = True
        '
        'lblInportFile
        '
        Me.lblInportFile.BackColor = System.Drawing.Color.White
        Me.lblInportFile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInportFile.Location = New System.Drawing.Point(90, 9)
        Me.lblInportFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInportFile.Name = "lblInportFile"
        Me.lblInportFile.Size = New System.Drawing.Size(470, 23)
        Me.lblInportFile.TabIndex = 0
        Me.lblInportFile.Text = "lblInportFile"
        Me.lblInportFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 23)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "ファイル名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(13, 139)
        Me.ksgList.Margin = New System.Windows.Forms.Padding(4)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(609, 428)
        Me.ksgList.TabIndex = 5
        Me.ksgList.TopRow = 0
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.Location = New System.Drawing.Point(0, 571)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(635, 15)
        Me.lblStatus.TabIndex = 27
        Me.lblStatus.Text = "lblStatus"
        '
        'chkFirstRow
        '
        Me.chkFirstRow.AutoSize = True
        Me.chkFirstRow.Location = New System.Drawing.Point(328, 44)
        Me.chkFirstRow.Name = "chkFirstRow"
        Me.chkFirstRow.Size = New System.Drawing.Size(168, 19)
        Me.chkFirstRow.TabIndex = 2
        Me.chkFirstRow.Text = "先頭行はデータではない"
        Me.chkFirstRow.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 23)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "区切り文字"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboSeparator
        '
        Me.cboSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSeparator.FormattingEnabled = True
        Me.cboSeparator.Location = New System.Drawing.Point(90, 42)
        Me.cboSeparator.Name = "cboSeparator"
        Me.cboSeparator.Size = New System.Drawing.Size(195, 23)
        Me.cboSeparator.TabIndex = 3
        '
        'txtControlCode
        '
        Me.txtControlCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtControlCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtControlCode.inpExButtonName = "InpExButton"
        Me.txtControlCode.inpExButtonSize = 0!
        Me.txtControlCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.NONE
        Me.txtControlCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtControlCode.inpExLength = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.txtControlCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtControlCode.inpExMode = InputEx.InputEx.eInputMode.AllowJpnHiragana
        Me.txtControlCode.inpExSelectText = InputEx.InputEx.eSign.m_NONE
        Me.txtControlCode.inpExTextChange = False
        Me.txtControlCode.inpExValue = ""
        Me.txtControlCode.Location = New System.Drawing.Point(110, 72)
        Me.txtControlCode.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtControlCode.Name = "txtControlCode"
        Me.txtControlCode.Size = New System.Drawing.Size(175, 23)
        Me.txtControlCode.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(13, 72)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 23)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "管理番号文字"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(325, 72)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 23)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "成人年度"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGroupYear
        '
        Me.txtGroupYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGroupYear.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGroupYear.inpExButtonName = "InpExButton"
        Me.txtGroupYear.inpExButtonSize = 0!
        Me.txtGroupYear.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.NONE
        Me.txtGroupYear.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGroupYear.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtGroupYear.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGroupYear.inpExMode = InputEx.InputEx.eInputMode.Numeric
        Me.txtGroupYear.inpExSelectText = InputEx.InputEx.eSign.m_NONE
        Me.txtGroupYear.inpExTextChange = False
        Me.txtGroupYear.inpExValue = ""
        Me.txtGroupYear.Location = New System.Drawing.Point(422, 72)
        Me.txtGroupYear.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGroupYear.Name = "txtGroupYear"
        Me.txtGroupYear.Size = New System.Drawing.Size(138, 23)
        Me.txtGroupYear.TabIndex = 32
        '
        'frmInport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 586)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtGroupYear)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtControlCode)
        Me.Controls.Add(Me.cboSeparator)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkFirstRow)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.cmdInport)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdTestRead)
        Me.Controls.Add(Me.cmdFile)
        Me.Controls.Add(Me.lblInportFile)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "インポート"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdInport As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdTestRead As System.Windows.Forms.Button
    Friend WithEvents cmdFile As System.Windows.Forms.Button
    Friend WithEvents lblInportFile As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ksgList As EvrenexSolutions.KsGrid.KsGrid
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents chkFirstRow As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents txtControlCode As InputEx.InputEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtGroupYear As InputEx.InputEx
End Class
