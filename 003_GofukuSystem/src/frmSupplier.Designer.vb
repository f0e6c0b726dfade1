<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupplier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSupplier))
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
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtSupplierCode = New InputEx.InputEx()
        Me.txtSupplierName = New InputEx.InputEx()
        Me.txtZipCode = New InputEx.InputEx()
        Me.txtAddress1 = New InputEx.InputEx()
        Me.txtAddress2 = New InputEx.InputEx()
        Me.txtTelNo = New InputEx.InputEx()
        Me.txtFaxNo = New InputEx.InputEx()
        Me.txtDemandDay = New InputEx.InputEx()
        Me.txtCarryOver = New InputEx.InputEx()
        Me.cboTaxType = New System.Windows.Forms.ComboBox()
        Me.cboTaxRound = New System.Windows.Forms.ComboBox()
        Me.cboCollectSite = New System.Windows.Forms.ComboBox()
        Me.txtCollectDay = New InputEx.InputEx()
        Me.cboBankPaidCharge = New System.Windows.Forms.ComboBox()
        Me.chkPromissoryNote = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdDelete, Me.ToolStripSeparator1, Me.cmdList, Me.cmdSearch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(520, 34)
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
        Me.lblEntryMode.Location = New System.Drawing.Point(302, 0)
        Me.lblEntryMode.Name = "lblEntryMode"
        Me.lblEntryMode.Size = New System.Drawing.Size(65, 34)
        Me.lblEntryMode.TabIndex = 31
        Me.lblEntryMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(370, 0)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(150, 34)
        Me.lblEntryDate.TabIndex = 32
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1 - Label15 (項目名)
        '
        Me.subCaptionLabelSet(Me.Label1, "Label1", "コード", 3, 39)
        Me.subCaptionLabelSet(Me.Label2, "Label2", "名称", 3, 65)
        Me.subCaptionLabelSet(Me.Label3, "Label3", "郵便番号", 3, 91)
        Me.subCaptionLabelSet(Me.Label4, "Label4", "住所１", 3, 117)
        Me.subCaptionLabelSet(Me.Label5, "Label5", "住所２", 3, 143)
        Me.subCaptionLabelSet(Me.Label6, "Label6", "TEL", 3, 169)
        Me.subCaptionLabelSet(Me.Label7, "Label7", "FAX", 260, 169)
        Me.subCaptionLabelSet(Me.Label8, "Label8", "締め日", 3, 195)
        Me.subCaptionLabelSet(Me.Label9, "Label9", "前期買掛残", 260, 195)
        Me.subCaptionLabelSet(Me.Label10, "Label10", "消費税計算", 3, 221)
        Me.subCaptionLabelSet(Me.Label11, "Label11", "端数処理", 260, 221)
        Me.subCaptionLabelSet(Me.Label12, "Label12", "支払サイト", 3, 247)
        Me.subCaptionLabelSet(Me.Label13, "Label13", "支払日", 260, 247)
        Me.subCaptionLabelSet(Me.Label14, "Label14", "振込手数料", 3, 273)
        Me.subCaptionLabelSet(Me.Label15, "Label15", "手形支払", 260, 273)
        '
        'txtSupplierCode
        '
        Me.txtSupplierCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSupplierCode.inpExLength = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtSupplierCode.inpExMode = InputEx.InputEx.eInputMode.InpNumber
        Me.txtSupplierCode.Location = New System.Drawing.Point(87, 39)
        Me.txtSupplierCode.Name = "txtSupplierCode"
        Me.txtSupplierCode.Size = New System.Drawing.Size(93, 22)
        Me.txtSupplierCode.TabIndex = 0
        '
        'txtSupplierName
        '
        Me.txtSupplierName.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSupplierName.inpExLength = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtSupplierName.inpExMode = InputEx.InputEx.eInputMode.InpAll
        Me.txtSupplierName.Location = New System.Drawing.Point(87, 65)
        Me.txtSupplierName.Name = "txtSupplierName"
        Me.txtSupplierName.Size = New System.Drawing.Size(428, 22)
        Me.txtSupplierName.TabIndex = 1
        '
        'txtZipCode
        '
        Me.txtZipCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZipCode.inpExLength = New Decimal(New Integer() {8, 0, 0, 0})
        Me.txtZipCode.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtZipCode.Location = New System.Drawing.Point(87, 91)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(93, 22)
        Me.txtZipCode.TabIndex = 2
        '
        'txtAddress1
        '
        Me.txtAddress1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.inpExLength = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtAddress1.inpExMode = InputEx.InputEx.eInputMode.InpAll
        Me.txtAddress1.Location = New System.Drawing.Point(87, 117)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(428, 22)
        Me.txtAddress1.TabIndex = 3
        '
        'txtAddress2
        '
        Me.txtAddress2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.inpExLength = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtAddress2.inpExMode = InputEx.InputEx.eInputMode.InpAll
        Me.txtAddress2.Location = New System.Drawing.Point(87, 143)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(428, 22)
        Me.txtAddress2.TabIndex = 4
        '
        'txtTelNo
        '
        Me.txtTelNo.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNo.inpExLength = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtTelNo.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtTelNo.Location = New System.Drawing.Point(87, 169)
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.Size = New System.Drawing.Size(165, 22)
        Me.txtTelNo.TabIndex = 5
        '
        'txtFaxNo
        '
        Me.txtFaxNo.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFaxNo.inpExLength = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtFaxNo.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtFaxNo.Location = New System.Drawing.Point(344, 169)
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Size = New System.Drawing.Size(171, 22)
        Me.txtFaxNo.TabIndex = 6
        '
        'txtDemandDay
        '
        Me.txtDemandDay.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDemandDay.inpExLength = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDemandDay.inpExMode = InputEx.InputEx.eInputMode.InpNumber
        Me.txtDemandDay.Location = New System.Drawing.Point(87, 195)
        Me.txtDemandDay.Name = "txtDemandDay"
        Me.txtDemandDay.Size = New System.Drawing.Size(50, 22)
        Me.txtDemandDay.TabIndex = 7
        '
        'txtCarryOver
        '
        Me.txtCarryOver.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCarryOver.inpExLength = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.txtCarryOver.inpExMode = InputEx.InputEx.eInputMode.OnlySignedNumber
        Me.txtCarryOver.Location = New System.Drawing.Point(344, 195)
        Me.txtCarryOver.Name = "txtCarryOver"
        Me.txtCarryOver.Size = New System.Drawing.Size(120, 22)
        Me.txtCarryOver.TabIndex = 8
        Me.txtCarryOver.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboTaxType
        '
        Me.cboTaxType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTaxType.Location = New System.Drawing.Point(87, 221)
        Me.cboTaxType.Name = "cboTaxType"
        Me.cboTaxType.Size = New System.Drawing.Size(124, 23)
        Me.cboTaxType.TabIndex = 9
        '
        'cboTaxRound
        '
        Me.cboTaxRound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTaxRound.Location = New System.Drawing.Point(344, 221)
        Me.cboTaxRound.Name = "cboTaxRound"
        Me.cboTaxRound.Size = New System.Drawing.Size(124, 23)
        Me.cboTaxRound.TabIndex = 10
        '
        'cboCollectSite
        '
        Me.cboCollectSite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCollectSite.Location = New System.Drawing.Point(87, 247)
        Me.cboCollectSite.Name = "cboCollectSite"
        Me.cboCollectSite.Size = New System.Drawing.Size(124, 23)
        Me.cboCollectSite.TabIndex = 11
        '
        'txtCollectDay
        '
        Me.txtCollectDay.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCollectDay.inpExLength = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtCollectDay.inpExMode = InputEx.InputEx.eInputMode.InpNumber
        Me.txtCollectDay.Location = New System.Drawing.Point(344, 247)
        Me.txtCollectDay.Name = "txtCollectDay"
        Me.txtCollectDay.Size = New System.Drawing.Size(50, 22)
        Me.txtCollectDay.TabIndex = 12
        '
        'cboBankPaidCharge
        '
        Me.cboBankPaidCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBankPaidCharge.Location = New System.Drawing.Point(87, 273)
        Me.cboBankPaidCharge.Name = "cboBankPaidCharge"
        Me.cboBankPaidCharge.Size = New System.Drawing.Size(124, 23)
        Me.cboBankPaidCharge.TabIndex = 13
        '
        'chkPromissoryNote
        '
        Me.chkPromissoryNote.AutoSize = True
        Me.chkPromissoryNote.Location = New System.Drawing.Point(348, 275)
        Me.chkPromissoryNote.Name = "chkPromissoryNote"
        Me.chkPromissoryNote.Size = New System.Drawing.Size(55, 19)
        Me.chkPromissoryNote.TabIndex = 14
        Me.chkPromissoryNote.Text = "あり"
        Me.chkPromissoryNote.UseVisualStyleBackColor = True
        '
        'frmSupplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 304)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtSupplierCode, Me.txtSupplierName, Me.txtZipCode, Me.txtAddress1, Me.txtAddress2, Me.txtTelNo, Me.txtFaxNo, Me.txtDemandDay, Me.txtCarryOver, Me.cboTaxType, Me.cboTaxRound, Me.cboCollectSite, Me.txtCollectDay, Me.cboBankPaidCharge, Me.chkPromissoryNote, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.lblEntryMode, Me.lblEntryDate, Me.ToolStrip1})
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSupplier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "仕入先名登録"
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
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierCode As InputEx.InputEx
    Friend WithEvents txtSupplierName As InputEx.InputEx
    Friend WithEvents txtZipCode As InputEx.InputEx
    Friend WithEvents txtAddress1 As InputEx.InputEx
    Friend WithEvents txtAddress2 As InputEx.InputEx
    Friend WithEvents txtTelNo As InputEx.InputEx
    Friend WithEvents txtFaxNo As InputEx.InputEx
    Friend WithEvents txtDemandDay As InputEx.InputEx
    Friend WithEvents txtCarryOver As InputEx.InputEx
    Friend WithEvents cboTaxType As System.Windows.Forms.ComboBox
    Friend WithEvents cboTaxRound As System.Windows.Forms.ComboBox
    Friend WithEvents cboCollectSite As System.Windows.Forms.ComboBox
    Friend WithEvents txtCollectDay As InputEx.InputEx
    Friend WithEvents cboBankPaidCharge As System.Windows.Forms.ComboBox
    Friend WithEvents chkPromissoryNote As System.Windows.Forms.CheckBox
End Class
