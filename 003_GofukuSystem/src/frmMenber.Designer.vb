<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenber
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenber))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdList = New System.Windows.Forms.ToolStripButton()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.lblEntryMode = New System.Windows.Forms.Label()
        Me.lblEntryDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMenberCode = New InputEx.InputEx()
        Me.txtMenberName = New InputEx.InputEx()
        Me.cboMenberClass = New System.Windows.Forms.ComboBox()
        Me.txtMenberZip = New InputEx.InputEx()
        Me.txtMenberAddress1 = New InputEx.InputEx()
        Me.txtMenberAddress2 = New InputEx.InputEx()
        Me.txtMenberTel = New InputEx.InputEx()
        Me.txtMenberPoketTel = New InputEx.InputEx()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdDelete, Me.ToolStripSeparator1, Me.cmdList, Me.cmdSearch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(440, 34)
        Me.ToolStrip1.TabIndex = 30
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(31, 31)
        Me.cmdNew.Text = "新規"
        Me.cmdNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNew.ToolTipText = "新規ページへ移動します"
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(31, 31)
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDelete.ToolTipText = "画面内容を削除します"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'cmdList
        '
        Me.cmdList.Image = CType(resources.GetObject("cmdList.Image"), System.Drawing.Image)
        Me.cmdList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdList.Name = "cmdList"
        Me.cmdList.Size = New System.Drawing.Size(31, 31)
        Me.cmdList.Text = "一覧"
        Me.cmdList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdList.ToolTipText = "一覧表を標示します"
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(31, 31)
        Me.cmdSearch.Text = "検索"
        Me.cmdSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSearch.ToolTipText = "コードで検索をします"
        '
        'lblEntryMode
        '
        Me.lblEntryMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryMode.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntryMode.Location = New System.Drawing.Point(222, 0)
        Me.lblEntryMode.Name = "lblEntryMode"
        Me.lblEntryMode.Size = New System.Drawing.Size(65, 34)
        Me.lblEntryMode.TabIndex = 31
        Me.lblEntryMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(290, 0)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(150, 34)
        Me.lblEntryDate.TabIndex = 32
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1 - Label8 (項目名)
        '
        Me.subCaptionLabelSet(Me.Label1, "Label1", "コード", 3, 39)
        Me.subCaptionLabelSet(Me.Label2, "Label2", "氏名", 3, 65)
        Me.subCaptionLabelSet(Me.Label3, "Label3", "区分", 3, 91)
        Me.subCaptionLabelSet(Me.Label4, "Label4", "郵便番号", 3, 117)
        Me.subCaptionLabelSet(Me.Label5, "Label5", "住所１", 3, 143)
        Me.subCaptionLabelSet(Me.Label6, "Label6", "住所２", 3, 169)
        Me.subCaptionLabelSet(Me.Label7, "Label7", "TEL", 3, 195)
        Me.subCaptionLabelSet(Me.Label8, "Label8", "携帯TEL", 3, 221)
        '
        'txtMenberCode
        '
        Me.txtMenberCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMenberCode.inpExLength = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtMenberCode.inpExMode = InputEx.InputEx.eInputMode.InpNumber
        Me.txtMenberCode.Location = New System.Drawing.Point(87, 39)
        Me.txtMenberCode.Name = "txtMenberCode"
        Me.txtMenberCode.Size = New System.Drawing.Size(93, 22)
        Me.txtMenberCode.TabIndex = 0
        '
        'txtMenberName
        '
        Me.txtMenberName.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMenberName.inpExLength = New Decimal(New Integer() {15, 0, 0, 0})
        Me.txtMenberName.inpExMode = InputEx.InputEx.eInputMode.InpAll
        Me.txtMenberName.Location = New System.Drawing.Point(87, 65)
        Me.txtMenberName.Name = "txtMenberName"
        Me.txtMenberName.Size = New System.Drawing.Size(200, 22)
        Me.txtMenberName.TabIndex = 1
        '
        'cboMenberClass
        '
        Me.cboMenberClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMenberClass.Location = New System.Drawing.Point(87, 91)
        Me.cboMenberClass.Name = "cboMenberClass"
        Me.cboMenberClass.Size = New System.Drawing.Size(124, 23)
        Me.cboMenberClass.TabIndex = 2
        '
        'txtMenberZip
        '
        Me.txtMenberZip.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMenberZip.inpExLength = New Decimal(New Integer() {8, 0, 0, 0})
        Me.txtMenberZip.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtMenberZip.Location = New System.Drawing.Point(87, 117)
        Me.txtMenberZip.Name = "txtMenberZip"
        Me.txtMenberZip.Size = New System.Drawing.Size(93, 22)
        Me.txtMenberZip.TabIndex = 3
        '
        'txtMenberAddress1
        '
        Me.txtMenberAddress1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMenberAddress1.inpExLength = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtMenberAddress1.inpExMode = InputEx.InputEx.eInputMode.InpAll
        Me.txtMenberAddress1.Location = New System.Drawing.Point(87, 143)
        Me.txtMenberAddress1.Name = "txtMenberAddress1"
        Me.txtMenberAddress1.Size = New System.Drawing.Size(348, 22)
        Me.txtMenberAddress1.TabIndex = 4
        '
        'txtMenberAddress2
        '
        Me.txtMenberAddress2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMenberAddress2.inpExLength = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtMenberAddress2.inpExMode = InputEx.InputEx.eInputMode.InpAll
        Me.txtMenberAddress2.Location = New System.Drawing.Point(87, 169)
        Me.txtMenberAddress2.Name = "txtMenberAddress2"
        Me.txtMenberAddress2.Size = New System.Drawing.Size(348, 22)
        Me.txtMenberAddress2.TabIndex = 5
        '
        'txtMenberTel
        '
        Me.txtMenberTel.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMenberTel.inpExLength = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtMenberTel.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtMenberTel.Location = New System.Drawing.Point(87, 195)
        Me.txtMenberTel.Name = "txtMenberTel"
        Me.txtMenberTel.Size = New System.Drawing.Size(165, 22)
        Me.txtMenberTel.TabIndex = 6
        '
        'txtMenberPoketTel
        '
        Me.txtMenberPoketTel.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMenberPoketTel.inpExLength = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtMenberPoketTel.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtMenberPoketTel.Location = New System.Drawing.Point(87, 221)
        Me.txtMenberPoketTel.Name = "txtMenberPoketTel"
        Me.txtMenberPoketTel.Size = New System.Drawing.Size(165, 22)
        Me.txtMenberPoketTel.TabIndex = 7
        '
        'frmMenber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 250)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtMenberCode, Me.txtMenberName, Me.cboMenberClass, Me.txtMenberZip, Me.txtMenberAddress1, Me.txtMenberAddress2, Me.txtMenberTel, Me.txtMenberPoketTel, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.lblEntryMode, Me.lblEntryDate, Me.ToolStrip1})
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMenber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "従業員登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    '項目名ラベルの共通設定
    Private Sub subCaptionLabelSet(ByVal lbl As System.Windows.Forms.Label, ByVal strName As String, ByVal strText As String, ByVal intX As Integer, ByVal intY As Integer)
        lbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        lbl.ForeColor = System.Drawing.Color.White
        lbl.Location = New System.Drawing.Point(intX, intY)
        lbl.Name = strName
        lbl.Size = New System.Drawing.Size(84, 23)
        lbl.Text = strText
        lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEntryMode As System.Windows.Forms.Label
    Friend WithEvents lblEntryDate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMenberCode As InputEx.InputEx
    Friend WithEvents txtMenberName As InputEx.InputEx
    Friend WithEvents cboMenberClass As System.Windows.Forms.ComboBox
    Friend WithEvents txtMenberZip As InputEx.InputEx
    Friend WithEvents txtMenberAddress1 As InputEx.InputEx
    Friend WithEvents txtMenberAddress2 As InputEx.InputEx
    Friend WithEvents txtMenberTel As InputEx.InputEx
    Friend WithEvents txtMenberPoketTel As InputEx.InputEx
End Class
