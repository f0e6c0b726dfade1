Partial Class frmUser
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUser))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton
        Me.cmdCopy = New System.Windows.Forms.ToolStripButton
        Me.cmdDeleteLine = New System.Windows.Forms.ToolStripButton
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdCheck = New System.Windows.Forms.ToolStripButton
        Me.cmdGage = New System.Windows.Forms.ToolStripButton
        Me.cmpPicture = New System.Windows.Forms.ToolStripButton
        Me.cmdCrjit = New System.Windows.Forms.ToolStripButton
        Me.cmdSales = New System.Windows.Forms.ToolStripButton
        Me.cmdLedger = New System.Windows.Forms.ToolStripButton
        Me.cmdDemand = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdList = New System.Windows.Forms.ToolStripButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.grpCheck = New System.Windows.Forms.GroupBox
        Me.chkCheck3 = New System.Windows.Forms.CheckBox
        Me.chkCheck2 = New System.Windows.Forms.CheckBox
        Me.chkCheck1 = New System.Windows.Forms.CheckBox
        Me.grpComment = New System.Windows.Forms.GroupBox
        Me.txtComment = New InputEx.InputEx
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblChageMenberName = New System.Windows.Forms.Label
        Me.lblIntroductionMenberName = New System.Windows.Forms.Label
        Me.lblHouseRenge = New System.Windows.Forms.Label
        Me.cboDemandSendName = New System.Windows.Forms.ComboBox
        Me.cboGuidanceSendName = New System.Windows.Forms.ComboBox
        Me.grpBank = New System.Windows.Forms.GroupBox
        Me.txtBankCode = New InputEx.InputEx
        Me.txtBankName = New InputEx.InputEx
        Me.txtBankEntryName = New InputEx.InputEx
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboDocumentSendName = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboPayType = New System.Windows.Forms.ComboBox
        Me.cboBankClass = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.grpSalsePrice = New System.Windows.Forms.GroupBox
        Me.txtSalesPrice3 = New InputEx.InputEx
        Me.txtSalesYear3 = New InputEx.InputEx
        Me.txtSalesPrice2 = New InputEx.InputEx
        Me.txtSalesYear2 = New InputEx.InputEx
        Me.txtSalesPrice1 = New InputEx.InputEx
        Me.txtSalesYear1 = New InputEx.InputEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtTEL = New InputEx.InputEx
        Me.txtUserControlCode = New InputEx.InputEx
        Me.txtChageMenberCode = New InputEx.InputEx
        Me.txtIntroductionMenberCode = New InputEx.InputEx
        Me.txtZipCode = New InputEx.InputEx
        Me.txtAddress2 = New InputEx.InputEx
        Me.txtAddress1 = New InputEx.InputEx
        Me.txtAriaCode = New InputEx.InputEx
        Me.txtHouseMark = New InputEx.InputEx
        Me.txtHouseRenge = New InputEx.InputEx
        Me.txtCarryOver = New InputEx.InputEx
        Me.lblEntryDate = New System.Windows.Forms.Label
        Me.lblEntryMode = New System.Windows.Forms.Label
        Me.cmdGetItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1.SuspendLayout()
        Me.grpCheck.SuspendLayout()
        Me.grpComment.SuspendLayout()
        Me.grpBank.SuspendLayout()
        Me.grpSalsePrice.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdSearch, Me.ToolStripSeparator1, Me.cmdLineInsert, Me.cmdCopy, Me.cmdDeleteLine, Me.cmdDelete, Me.ToolStripSeparator2, Me.cmdCheck, Me.cmdGage, Me.cmdGetItem, Me.cmpPicture, Me.cmdCrjit, Me.cmdSales, Me.cmdLedger, Me.cmdDemand, Me.ToolStripSeparator3, Me.cmdList})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1014, 34)
        Me.ToolStrip1.TabIndex = 18
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(31, 31)
        Me.cmdSearch.Text = "検索"
        Me.cmdSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSearch.ToolTipText = "電話番号でで検索をします"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'cmdLineInsert
        '
        Me.cmdLineInsert.Image = CType(resources.GetObject("cmdLineInsert.Image"), System.Drawing.Image)
        Me.cmdLineInsert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLineInsert.Name = "cmdLineInsert"
        Me.cmdLineInsert.Size = New System.Drawing.Size(42, 31)
        Me.cmdLineInsert.Text = "行挿入"
        Me.cmdLineInsert.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdLineInsert.ToolTipText = "この行に挿入します"
        '
        'cmdCopy
        '
        Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
        Me.cmdCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(31, 31)
        Me.cmdCopy.Text = "複写"
        Me.cmdCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCopy.ToolTipText = "画面を複写します"
        '
        'cmdDeleteLine
        '
        Me.cmdDeleteLine.Image = CType(resources.GetObject("cmdDeleteLine.Image"), System.Drawing.Image)
        Me.cmdDeleteLine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDeleteLine.Name = "cmdDeleteLine"
        Me.cmdDeleteLine.Size = New System.Drawing.Size(31, 31)
        Me.cmdDeleteLine.Text = "行削"
        Me.cmdDeleteLine.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDeleteLine.ToolTipText = "この行を削除します"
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'cmdCheck
        '
        Me.cmdCheck.Image = CType(resources.GetObject("cmdCheck.Image"), System.Drawing.Image)
        Me.cmdCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCheck.Name = "cmdCheck"
        Me.cmdCheck.Size = New System.Drawing.Size(39, 31)
        Me.cmdCheck.Text = "チェック"
        Me.cmdCheck.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCheck.ToolTipText = "チェック項目を設定します"
        '
        'cmdGage
        '
        Me.cmdGage.Image = CType(resources.GetObject("cmdGage.Image"), System.Drawing.Image)
        Me.cmdGage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGage.Name = "cmdGage"
        Me.cmdGage.Size = New System.Drawing.Size(31, 31)
        Me.cmdGage.Text = "寸法"
        Me.cmdGage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdGage.ToolTipText = "寸法を登録します"
        '
        'cmpPicture
        '
        Me.cmpPicture.Image = CType(resources.GetObject("cmpPicture.Image"), System.Drawing.Image)
        Me.cmpPicture.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmpPicture.Name = "cmpPicture"
        Me.cmpPicture.Size = New System.Drawing.Size(31, 31)
        Me.cmpPicture.Text = "写真"
        Me.cmpPicture.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmpPicture.ToolTipText = "写真を管理します"
        '
        'cmdCrjit
        '
        Me.cmdCrjit.Image = CType(resources.GetObject("cmdCrjit.Image"), System.Drawing.Image)
        Me.cmdCrjit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCrjit.Name = "cmdCrjit"
        Me.cmdCrjit.Size = New System.Drawing.Size(34, 31)
        Me.cmdCrjit.Text = "ローン"
        Me.cmdCrjit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCrjit.ToolTipText = "ローンの登録を行います"
        '
        'cmdSales
        '
        Me.cmdSales.Image = CType(resources.GetObject("cmdSales.Image"), System.Drawing.Image)
        Me.cmdSales.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSales.Name = "cmdSales"
        Me.cmdSales.Size = New System.Drawing.Size(31, 31)
        Me.cmdSales.Text = "訪問"
        Me.cmdSales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSales.ToolTipText = "訪問状況を登録します"
        '
        'cmdLedger
        '
        Me.cmdLedger.Image = CType(resources.GetObject("cmdLedger.Image"), System.Drawing.Image)
        Me.cmdLedger.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLedger.Name = "cmdLedger"
        Me.cmdLedger.Size = New System.Drawing.Size(31, 31)
        Me.cmdLedger.Text = "台帳"
        Me.cmdLedger.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdLedger.ToolTipText = "取引台帳を表示します"
        '
        'cmdDemand
        '
        Me.cmdDemand.Image = CType(resources.GetObject("cmdDemand.Image"), System.Drawing.Image)
        Me.cmdDemand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDemand.Name = "cmdDemand"
        Me.cmdDemand.Size = New System.Drawing.Size(42, 31)
        Me.cmdDemand.Text = "請求書"
        Me.cmdDemand.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDemand.ToolTipText = "請求書を印刷します"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 34)
        '
        'cmdList
        '
        Me.cmdList.Image = CType(resources.GetObject("cmdList.Image"), System.Drawing.Image)
        Me.cmdList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdList.Name = "cmdList"
        Me.cmdList.Size = New System.Drawing.Size(31, 31)
        Me.cmdList.Text = "一覧"
        Me.cmdList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdList.ToolTipText = "一覧表を表示します"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(494, 39)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 23)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = "担当者"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(247, 39)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 23)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "管理番号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 39)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 23)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "電話番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(494, 70)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 23)
        Me.Label4.TabIndex = 121
        Me.Label4.Text = "紹介者"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(5, 130)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 23)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "検索ﾜｰﾄﾞ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(208, 130)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 23)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "住居"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(591, 130)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 23)
        Me.Label7.TabIndex = 124
        Me.Label7.Text = "家紋"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(5, 99)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 23)
        Me.Label15.TabIndex = 128
        Me.Label15.Text = "住所"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpCheck
        '
        Me.grpCheck.Controls.Add(Me.chkCheck3)
        Me.grpCheck.Controls.Add(Me.chkCheck2)
        Me.grpCheck.Controls.Add(Me.chkCheck1)
        Me.grpCheck.Location = New System.Drawing.Point(8, 165)
        Me.grpCheck.Margin = New System.Windows.Forms.Padding(4)
        Me.grpCheck.Name = "grpCheck"
        Me.grpCheck.Padding = New System.Windows.Forms.Padding(4)
        Me.grpCheck.Size = New System.Drawing.Size(245, 98)
        Me.grpCheck.TabIndex = 10
        Me.grpCheck.TabStop = False
        Me.grpCheck.Text = "チェック項目"
        '
        'chkCheck3
        '
        Me.chkCheck3.Location = New System.Drawing.Point(11, 74)
        Me.chkCheck3.Margin = New System.Windows.Forms.Padding(4)
        Me.chkCheck3.Name = "chkCheck3"
        Me.chkCheck3.Size = New System.Drawing.Size(220, 20)
        Me.chkCheck3.TabIndex = 2
        Me.chkCheck3.Text = "chkCheck3"
        Me.chkCheck3.UseVisualStyleBackColor = True
        '
        'chkCheck2
        '
        Me.chkCheck2.Location = New System.Drawing.Point(11, 46)
        Me.chkCheck2.Margin = New System.Windows.Forms.Padding(4)
        Me.chkCheck2.Name = "chkCheck2"
        Me.chkCheck2.Size = New System.Drawing.Size(220, 20)
        Me.chkCheck2.TabIndex = 1
        Me.chkCheck2.Text = "chkCheck2"
        Me.chkCheck2.UseVisualStyleBackColor = True
        '
        'chkCheck1
        '
        Me.chkCheck1.Location = New System.Drawing.Point(11, 22)
        Me.chkCheck1.Margin = New System.Windows.Forms.Padding(4)
        Me.chkCheck1.Name = "chkCheck1"
        Me.chkCheck1.Size = New System.Drawing.Size(227, 20)
        Me.chkCheck1.TabIndex = 0
        Me.chkCheck1.Text = "chkCheck1"
        Me.chkCheck1.UseVisualStyleBackColor = True
        '
        'grpComment
        '
        Me.grpComment.Controls.Add(Me.txtComment)
        Me.grpComment.Location = New System.Drawing.Point(261, 166)
        Me.grpComment.Margin = New System.Windows.Forms.Padding(4)
        Me.grpComment.Name = "grpComment"
        Me.grpComment.Padding = New System.Windows.Forms.Padding(4)
        Me.grpComment.Size = New System.Drawing.Size(740, 97)
        Me.grpComment.TabIndex = 11
        Me.grpComment.TabStop = False
        Me.grpComment.Text = "適要"
        '
        'txtComment
        '
        Me.txtComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComment.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtComment.inpExButtonName = "InpExButton"
        Me.txtComment.inpExButtonSize = 0.0!
        Me.txtComment.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtComment.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComment.inpExInvalidCharacter = New Char(-1) {}
        Me.txtComment.inpExLength = New Decimal(New Integer() {3000, 0, 0, 65536})
        Me.txtComment.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtComment.inpExMode = InputEx.InputEx.eInputMode.OnlyMultiLineString
        Me.txtComment.inpExReadOnly = False
        Me.txtComment.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtComment.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtComment.inpExTextChange = False
        Me.txtComment.inpExValue = "txtComment"
        Me.txtComment.Location = New System.Drawing.Point(8, 24)
        Me.txtComment.Margin = New System.Windows.Forms.Padding(4)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(721, 65)
        Me.txtComment.TabIndex = 0
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(8, 397)
        Me.ksgList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(993, 241)
        Me.ksgList.TabIndex = 14
        Me.ksgList.TopRow = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(5, 642)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 23)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "請求書宛名"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(366, 643)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 23)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "案内状宛名"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChageMenberName
        '
        Me.lblChageMenberName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblChageMenberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChageMenberName.Location = New System.Drawing.Point(684, 39)
        Me.lblChageMenberName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChageMenberName.Name = "lblChageMenberName"
        Me.lblChageMenberName.Size = New System.Drawing.Size(185, 23)
        Me.lblChageMenberName.TabIndex = 135
        Me.lblChageMenberName.Text = "lblChageMenberName"
        Me.lblChageMenberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIntroductionMenberName
        '
        Me.lblIntroductionMenberName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblIntroductionMenberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIntroductionMenberName.Location = New System.Drawing.Point(684, 70)
        Me.lblIntroductionMenberName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIntroductionMenberName.Name = "lblIntroductionMenberName"
        Me.lblIntroductionMenberName.Size = New System.Drawing.Size(185, 23)
        Me.lblIntroductionMenberName.TabIndex = 137
        Me.lblIntroductionMenberName.Text = "lblIntroductionMenberName"
        Me.lblIntroductionMenberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHouseRenge
        '
        Me.lblHouseRenge.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHouseRenge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHouseRenge.Location = New System.Drawing.Point(391, 130)
        Me.lblHouseRenge.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHouseRenge.Name = "lblHouseRenge"
        Me.lblHouseRenge.Size = New System.Drawing.Size(185, 23)
        Me.lblHouseRenge.TabIndex = 141
        Me.lblHouseRenge.Text = "lblHouseRenge"
        Me.lblHouseRenge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDemandSendName
        '
        Me.cboDemandSendName.FormattingEnabled = True
        Me.cboDemandSendName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboDemandSendName.Location = New System.Drawing.Point(96, 642)
        Me.cboDemandSendName.Margin = New System.Windows.Forms.Padding(4)
        Me.cboDemandSendName.Name = "cboDemandSendName"
        Me.cboDemandSendName.Size = New System.Drawing.Size(257, 23)
        Me.cboDemandSendName.TabIndex = 15
        '
        'cboGuidanceSendName
        '
        Me.cboGuidanceSendName.FormattingEnabled = True
        Me.cboGuidanceSendName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboGuidanceSendName.Location = New System.Drawing.Point(462, 643)
        Me.cboGuidanceSendName.Margin = New System.Windows.Forms.Padding(4)
        Me.cboGuidanceSendName.Name = "cboGuidanceSendName"
        Me.cboGuidanceSendName.Size = New System.Drawing.Size(245, 23)
        Me.cboGuidanceSendName.TabIndex = 16
        '
        'grpBank
        '
        Me.grpBank.Controls.Add(Me.txtBankCode)
        Me.grpBank.Controls.Add(Me.txtBankName)
        Me.grpBank.Controls.Add(Me.txtBankEntryName)
        Me.grpBank.Controls.Add(Me.Label19)
        Me.grpBank.Controls.Add(Me.Label18)
        Me.grpBank.Controls.Add(Me.cboDocumentSendName)
        Me.grpBank.Controls.Add(Me.Label17)
        Me.grpBank.Controls.Add(Me.cboPayType)
        Me.grpBank.Controls.Add(Me.cboBankClass)
        Me.grpBank.Controls.Add(Me.Label10)
        Me.grpBank.Location = New System.Drawing.Point(8, 271)
        Me.grpBank.Margin = New System.Windows.Forms.Padding(4)
        Me.grpBank.Name = "grpBank"
        Me.grpBank.Padding = New System.Windows.Forms.Padding(4)
        Me.grpBank.Size = New System.Drawing.Size(674, 118)
        Me.grpBank.TabIndex = 12
        Me.grpBank.TabStop = False
        Me.grpBank.Text = "口座関係"
        '
        'txtBankCode
        '
        Me.txtBankCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBankCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtBankCode.inpExButtonName = "InpExButton"
        Me.txtBankCode.inpExButtonSize = 0.0!
        Me.txtBankCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtBankCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBankCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtBankCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtBankCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtBankCode.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtBankCode.inpExReadOnly = False
        Me.txtBankCode.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtBankCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtBankCode.inpExTextChange = False
        Me.txtBankCode.inpExValue = "txtBankCode"
        Me.txtBankCode.Location = New System.Drawing.Point(489, 46)
        Me.txtBankCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBankCode.Name = "txtBankCode"
        Me.txtBankCode.Size = New System.Drawing.Size(178, 23)
        Me.txtBankCode.TabIndex = 3
        '
        'txtBankName
        '
        Me.txtBankName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBankName.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtBankName.inpExButtonName = "InpExButton"
        Me.txtBankName.inpExButtonSize = 0.0!
        Me.txtBankName.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtBankName.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBankName.inpExInvalidCharacter = New Char(-1) {}
        Me.txtBankName.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtBankName.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtBankName.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtBankName.inpExReadOnly = False
        Me.txtBankName.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtBankName.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtBankName.inpExTextChange = False
        Me.txtBankName.inpExValue = "txtBankName"
        Me.txtBankName.Location = New System.Drawing.Point(88, 48)
        Me.txtBankName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Size = New System.Drawing.Size(302, 24)
        Me.txtBankName.TabIndex = 1
        '
        'txtBankEntryName
        '
        Me.txtBankEntryName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBankEntryName.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtBankEntryName.inpExButtonName = "InpExButton"
        Me.txtBankEntryName.inpExButtonSize = 0.0!
        Me.txtBankEntryName.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtBankEntryName.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBankEntryName.inpExInvalidCharacter = New Char(-1) {}
        Me.txtBankEntryName.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtBankEntryName.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtBankEntryName.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtBankEntryName.inpExReadOnly = False
        Me.txtBankEntryName.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtBankEntryName.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtBankEntryName.inpExTextChange = False
        Me.txtBankEntryName.inpExValue = "txtBankEntryName"
        Me.txtBankEntryName.Location = New System.Drawing.Point(88, 81)
        Me.txtBankEntryName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBankEntryName.Name = "txtBankEntryName"
        Me.txtBankEntryName.Size = New System.Drawing.Size(302, 24)
        Me.txtBankEntryName.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(7, 48)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 23)
        Me.Label19.TabIndex = 136
        Me.Label19.Text = "口座名"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(5, 81)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 23)
        Me.Label18.TabIndex = 135
        Me.Label18.Text = "名義"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboDocumentSendName
        '
        Me.cboDocumentSendName.FormattingEnabled = True
        Me.cboDocumentSendName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboDocumentSendName.Location = New System.Drawing.Point(489, 82)
        Me.cboDocumentSendName.Margin = New System.Windows.Forms.Padding(4)
        Me.cboDocumentSendName.Name = "cboDocumentSendName"
        Me.cboDocumentSendName.Size = New System.Drawing.Size(178, 23)
        Me.cboDocumentSendName.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(398, 82)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 23)
        Me.Label17.TabIndex = 134
        Me.Label17.Text = "書類送付先"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPayType
        '
        Me.cboPayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayType.FormattingEnabled = True
        Me.cboPayType.Location = New System.Drawing.Point(88, 19)
        Me.cboPayType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPayType.Name = "cboPayType"
        Me.cboPayType.Size = New System.Drawing.Size(104, 23)
        Me.cboPayType.TabIndex = 0
        '
        'cboBankClass
        '
        Me.cboBankClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBankClass.FormattingEnabled = True
        Me.cboBankClass.Location = New System.Drawing.Point(398, 47)
        Me.cboBankClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cboBankClass.Name = "cboBankClass"
        Me.cboBankClass.Size = New System.Drawing.Size(86, 23)
        Me.cboBankClass.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(8, 19)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 23)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "種別"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpSalsePrice
        '
        Me.grpSalsePrice.Controls.Add(Me.txtSalesPrice3)
        Me.grpSalsePrice.Controls.Add(Me.txtSalesYear3)
        Me.grpSalsePrice.Controls.Add(Me.txtSalesPrice2)
        Me.grpSalsePrice.Controls.Add(Me.txtSalesYear2)
        Me.grpSalsePrice.Controls.Add(Me.txtSalesPrice1)
        Me.grpSalsePrice.Controls.Add(Me.txtSalesYear1)
        Me.grpSalsePrice.Controls.Add(Me.Label13)
        Me.grpSalsePrice.Controls.Add(Me.Label12)
        Me.grpSalsePrice.Controls.Add(Me.Label11)
        Me.grpSalsePrice.Location = New System.Drawing.Point(693, 271)
        Me.grpSalsePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.grpSalsePrice.Name = "grpSalsePrice"
        Me.grpSalsePrice.Padding = New System.Windows.Forms.Padding(4)
        Me.grpSalsePrice.Size = New System.Drawing.Size(308, 118)
        Me.grpSalsePrice.TabIndex = 13
        Me.grpSalsePrice.TabStop = False
        Me.grpSalsePrice.Text = "買上実績"
        '
        'txtSalesPrice3
        '
        Me.txtSalesPrice3.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesPrice3.inpExButtonName = "InpExButton"
        Me.txtSalesPrice3.inpExButtonSize = 0.0!
        Me.txtSalesPrice3.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtSalesPrice3.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSalesPrice3.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesPrice3.inpExLength = New Decimal(New Integer() {80, 0, 0, -2147418112})
        Me.txtSalesPrice3.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesPrice3.inpExMode = InputEx.InputEx.eInputMode.OnlySignedNumber
        Me.txtSalesPrice3.inpExReadOnly = False
        Me.txtSalesPrice3.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtSalesPrice3.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtSalesPrice3.inpExTextChange = False
        Me.txtSalesPrice3.inpExValue = "0"
        Me.txtSalesPrice3.Location = New System.Drawing.Point(178, 85)
        Me.txtSalesPrice3.Margin = New System.Windows.Forms.Padding(5)
        Me.txtSalesPrice3.Name = "txtSalesPrice3"
        Me.txtSalesPrice3.Size = New System.Drawing.Size(119, 24)
        Me.txtSalesPrice3.TabIndex = 5
        '
        'txtSalesYear3
        '
        Me.txtSalesYear3.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesYear3.inpExButtonName = "InpExButton"
        Me.txtSalesYear3.inpExButtonSize = 0.0!
        Me.txtSalesYear3.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtSalesYear3.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSalesYear3.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesYear3.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtSalesYear3.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesYear3.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtSalesYear3.inpExReadOnly = False
        Me.txtSalesYear3.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtSalesYear3.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtSalesYear3.inpExTextChange = False
        Me.txtSalesYear3.inpExValue = ""
        Me.txtSalesYear3.Location = New System.Drawing.Point(89, 84)
        Me.txtSalesYear3.Margin = New System.Windows.Forms.Padding(5)
        Me.txtSalesYear3.Name = "txtSalesYear3"
        Me.txtSalesYear3.Size = New System.Drawing.Size(87, 23)
        Me.txtSalesYear3.TabIndex = 4
        '
        'txtSalesPrice2
        '
        Me.txtSalesPrice2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesPrice2.inpExButtonName = "InpExButton"
        Me.txtSalesPrice2.inpExButtonSize = 0.0!
        Me.txtSalesPrice2.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtSalesPrice2.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSalesPrice2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesPrice2.inpExLength = New Decimal(New Integer() {80, 0, 0, -2147418112})
        Me.txtSalesPrice2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesPrice2.inpExMode = InputEx.InputEx.eInputMode.OnlySignedNumber
        Me.txtSalesPrice2.inpExReadOnly = False
        Me.txtSalesPrice2.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtSalesPrice2.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtSalesPrice2.inpExTextChange = False
        Me.txtSalesPrice2.inpExValue = "0"
        Me.txtSalesPrice2.Location = New System.Drawing.Point(178, 55)
        Me.txtSalesPrice2.Margin = New System.Windows.Forms.Padding(5)
        Me.txtSalesPrice2.Name = "txtSalesPrice2"
        Me.txtSalesPrice2.Size = New System.Drawing.Size(119, 23)
        Me.txtSalesPrice2.TabIndex = 3
        '
        'txtSalesYear2
        '
        Me.txtSalesYear2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesYear2.inpExButtonName = "InpExButton"
        Me.txtSalesYear2.inpExButtonSize = 0.0!
        Me.txtSalesYear2.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtSalesYear2.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSalesYear2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesYear2.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtSalesYear2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesYear2.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtSalesYear2.inpExReadOnly = False
        Me.txtSalesYear2.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtSalesYear2.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtSalesYear2.inpExTextChange = False
        Me.txtSalesYear2.inpExValue = ""
        Me.txtSalesYear2.Location = New System.Drawing.Point(89, 54)
        Me.txtSalesYear2.Margin = New System.Windows.Forms.Padding(5)
        Me.txtSalesYear2.Name = "txtSalesYear2"
        Me.txtSalesYear2.Size = New System.Drawing.Size(87, 25)
        Me.txtSalesYear2.TabIndex = 2
        '
        'txtSalesPrice1
        '
        Me.txtSalesPrice1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesPrice1.inpExButtonName = "InpExButton"
        Me.txtSalesPrice1.inpExButtonSize = 0.0!
        Me.txtSalesPrice1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtSalesPrice1.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSalesPrice1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesPrice1.inpExLength = New Decimal(New Integer() {80, 0, 0, -2147418112})
        Me.txtSalesPrice1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesPrice1.inpExMode = InputEx.InputEx.eInputMode.OnlySignedNumber
        Me.txtSalesPrice1.inpExReadOnly = False
        Me.txtSalesPrice1.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtSalesPrice1.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtSalesPrice1.inpExTextChange = False
        Me.txtSalesPrice1.inpExValue = "0"
        Me.txtSalesPrice1.Location = New System.Drawing.Point(178, 23)
        Me.txtSalesPrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSalesPrice1.Name = "txtSalesPrice1"
        Me.txtSalesPrice1.Size = New System.Drawing.Size(119, 23)
        Me.txtSalesPrice1.TabIndex = 1
        '
        'txtSalesYear1
        '
        Me.txtSalesYear1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesYear1.inpExButtonName = "InpExButton"
        Me.txtSalesYear1.inpExButtonSize = 0.0!
        Me.txtSalesYear1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtSalesYear1.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSalesYear1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesYear1.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtSalesYear1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesYear1.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtSalesYear1.inpExReadOnly = False
        Me.txtSalesYear1.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtSalesYear1.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtSalesYear1.inpExTextChange = False
        Me.txtSalesYear1.inpExValue = ""
        Me.txtSalesYear1.Location = New System.Drawing.Point(89, 22)
        Me.txtSalesYear1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSalesYear1.Name = "txtSalesYear1"
        Me.txtSalesYear1.Size = New System.Drawing.Size(87, 23)
        Me.txtSalesYear1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(8, 84)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 23)
        Me.Label13.TabIndex = 125
        Me.Label13.Text = "買上年3"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(8, 54)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 23)
        Me.Label12.TabIndex = 124
        Me.Label12.Text = "買上年2"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(8, 22)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 23)
        Me.Label11.TabIndex = 123
        Me.Label11.Text = "買上年1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(790, 643)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 23)
        Me.Label14.TabIndex = 148
        Me.Label14.Text = "前期残高"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTEL
        '
        Me.txtTEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTEL.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtTEL.inpExButtonName = "InpExButton"
        Me.txtTEL.inpExButtonSize = 0.0!
        Me.txtTEL.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtTEL.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTEL.inpExInvalidCharacter = New Char(-1) {}
        Me.txtTEL.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtTEL.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtTEL.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtTEL.inpExReadOnly = False
        Me.txtTEL.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtTEL.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtTEL.inpExTextChange = False
        Me.txtTEL.inpExValue = "txtTEL"
        Me.txtTEL.Location = New System.Drawing.Point(85, 39)
        Me.txtTEL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTEL.Name = "txtTEL"
        Me.txtTEL.Size = New System.Drawing.Size(154, 23)
        Me.txtTEL.TabIndex = 0
        '
        'txtUserControlCode
        '
        Me.txtUserControlCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserControlCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtUserControlCode.inpExButtonName = "InpExButton"
        Me.txtUserControlCode.inpExButtonSize = 0.0!
        Me.txtUserControlCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtUserControlCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserControlCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtUserControlCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtUserControlCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtUserControlCode.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtUserControlCode.inpExReadOnly = False
        Me.txtUserControlCode.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtUserControlCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtUserControlCode.inpExTextChange = False
        Me.txtUserControlCode.inpExValue = ""
        Me.txtUserControlCode.Location = New System.Drawing.Point(329, 39)
        Me.txtUserControlCode.Margin = New System.Windows.Forms.Padding(5)
        Me.txtUserControlCode.Name = "txtUserControlCode"
        Me.txtUserControlCode.Size = New System.Drawing.Size(155, 23)
        Me.txtUserControlCode.TabIndex = 1
        '
        'txtChageMenberCode
        '
        Me.txtChageMenberCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtChageMenberCode.inpExButtonName = "cmdChageMenberCode"
        Me.txtChageMenberCode.inpExButtonSize = 20.0!
        Me.txtChageMenberCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtChageMenberCode.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtChageMenberCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtChageMenberCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtChageMenberCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtChageMenberCode.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtChageMenberCode.inpExReadOnly = False
        Me.txtChageMenberCode.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtChageMenberCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtChageMenberCode.inpExTextChange = False
        Me.txtChageMenberCode.inpExValue = ""
        Me.txtChageMenberCode.Location = New System.Drawing.Point(574, 39)
        Me.txtChageMenberCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtChageMenberCode.Name = "txtChageMenberCode"
        Me.txtChageMenberCode.Size = New System.Drawing.Size(101, 24)
        Me.txtChageMenberCode.TabIndex = 2
        '
        'txtIntroductionMenberCode
        '
        Me.txtIntroductionMenberCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtIntroductionMenberCode.inpExButtonName = "cmdIntroductionMenberCode"
        Me.txtIntroductionMenberCode.inpExButtonSize = 20.0!
        Me.txtIntroductionMenberCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtIntroductionMenberCode.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtIntroductionMenberCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtIntroductionMenberCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtIntroductionMenberCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtIntroductionMenberCode.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtIntroductionMenberCode.inpExReadOnly = False
        Me.txtIntroductionMenberCode.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtIntroductionMenberCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtIntroductionMenberCode.inpExTextChange = False
        Me.txtIntroductionMenberCode.inpExValue = ""
        Me.txtIntroductionMenberCode.Location = New System.Drawing.Point(574, 70)
        Me.txtIntroductionMenberCode.Margin = New System.Windows.Forms.Padding(5)
        Me.txtIntroductionMenberCode.Name = "txtIntroductionMenberCode"
        Me.txtIntroductionMenberCode.Size = New System.Drawing.Size(101, 23)
        Me.txtIntroductionMenberCode.TabIndex = 3
        '
        'txtZipCode
        '
        Me.txtZipCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtZipCode.inpExButtonName = "InpExButton"
        Me.txtZipCode.inpExButtonSize = 20.0!
        Me.txtZipCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtZipCode.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtZipCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtZipCode.inpExLength = New Decimal(New Integer() {80, 0, 0, 65536})
        Me.txtZipCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtZipCode.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtZipCode.inpExReadOnly = False
        Me.txtZipCode.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtZipCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtZipCode.inpExTextChange = False
        Me.txtZipCode.inpExValue = ""
        Me.txtZipCode.Location = New System.Drawing.Point(85, 99)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(106, 23)
        Me.txtZipCode.TabIndex = 4
        '
        'txtAddress2
        '
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAddress2.inpExButtonName = "InpExButton"
        Me.txtAddress2.inpExButtonSize = 0.0!
        Me.txtAddress2.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtAddress2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAddress2.inpExLength = New Decimal(New Integer() {500, 0, 0, 65536})
        Me.txtAddress2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAddress2.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtAddress2.inpExReadOnly = False
        Me.txtAddress2.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtAddress2.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtAddress2.inpExTextChange = False
        Me.txtAddress2.inpExValue = "txtAddress2"
        Me.txtAddress2.Location = New System.Drawing.Point(585, 99)
        Me.txtAddress2.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(416, 23)
        Me.txtAddress2.TabIndex = 6
        '
        'txtAddress1
        '
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAddress1.inpExButtonName = "InpExButton"
        Me.txtAddress1.inpExButtonSize = 0.0!
        Me.txtAddress1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtAddress1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAddress1.inpExLength = New Decimal(New Integer() {500, 0, 0, 65536})
        Me.txtAddress1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAddress1.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtAddress1.inpExReadOnly = False
        Me.txtAddress1.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtAddress1.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtAddress1.inpExTextChange = False
        Me.txtAddress1.inpExValue = "txtAddress1"
        Me.txtAddress1.Location = New System.Drawing.Point(192, 99)
        Me.txtAddress1.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(384, 23)
        Me.txtAddress1.TabIndex = 5
        '
        'txtAriaCode
        '
        Me.txtAriaCode.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAriaCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAriaCode.inpExButtonName = "InpExButton"
        Me.txtAriaCode.inpExButtonSize = 0.0!
        Me.txtAriaCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtAriaCode.inpExImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAriaCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAriaCode.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtAriaCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAriaCode.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtAriaCode.inpExReadOnly = False
        Me.txtAriaCode.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtAriaCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtAriaCode.inpExTextChange = False
        Me.txtAriaCode.inpExValue = "txtAriaCode"
        Me.txtAriaCode.Location = New System.Drawing.Point(85, 130)
        Me.txtAriaCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAriaCode.Name = "txtAriaCode"
        Me.txtAriaCode.Size = New System.Drawing.Size(115, 23)
        Me.txtAriaCode.TabIndex = 7
        '
        'txtHouseMark
        '
        Me.txtHouseMark.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHouseMark.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtHouseMark.inpExButtonName = "InpExButton"
        Me.txtHouseMark.inpExButtonSize = 0.0!
        Me.txtHouseMark.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtHouseMark.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHouseMark.inpExInvalidCharacter = New Char(-1) {}
        Me.txtHouseMark.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtHouseMark.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtHouseMark.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtHouseMark.inpExReadOnly = False
        Me.txtHouseMark.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtHouseMark.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtHouseMark.inpExTextChange = False
        Me.txtHouseMark.inpExValue = "txtHouseMark"
        Me.txtHouseMark.Location = New System.Drawing.Point(673, 130)
        Me.txtHouseMark.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHouseMark.Name = "txtHouseMark"
        Me.txtHouseMark.Size = New System.Drawing.Size(328, 23)
        Me.txtHouseMark.TabIndex = 9
        '
        'txtHouseRenge
        '
        Me.txtHouseRenge.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtHouseRenge.inpExButtonName = "cmdChageMenberCode"
        Me.txtHouseRenge.inpExButtonSize = 20.0!
        Me.txtHouseRenge.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtHouseRenge.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtHouseRenge.inpExInvalidCharacter = New Char(-1) {}
        Me.txtHouseRenge.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtHouseRenge.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtHouseRenge.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtHouseRenge.inpExReadOnly = False
        Me.txtHouseRenge.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtHouseRenge.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtHouseRenge.inpExTextChange = False
        Me.txtHouseRenge.inpExValue = ""
        Me.txtHouseRenge.Location = New System.Drawing.Point(285, 130)
        Me.txtHouseRenge.Margin = New System.Windows.Forms.Padding(5)
        Me.txtHouseRenge.Name = "txtHouseRenge"
        Me.txtHouseRenge.Size = New System.Drawing.Size(97, 23)
        Me.txtHouseRenge.TabIndex = 8
        '
        'txtCarryOver
        '
        Me.txtCarryOver.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCarryOver.inpExButtonName = "InpExButton"
        Me.txtCarryOver.inpExButtonSize = 0.0!
        Me.txtCarryOver.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Non
        Me.txtCarryOver.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCarryOver.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCarryOver.inpExLength = New Decimal(New Integer() {80, 0, 0, -2147418112})
        Me.txtCarryOver.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCarryOver.inpExMode = InputEx.InputEx.eInputMode.OnlySignedNumber
        Me.txtCarryOver.inpExReadOnly = False
        Me.txtCarryOver.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtCarryOver.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtCarryOver.inpExTextChange = False
        Me.txtCarryOver.inpExValue = "0"
        Me.txtCarryOver.Location = New System.Drawing.Point(870, 643)
        Me.txtCarryOver.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCarryOver.Name = "txtCarryOver"
        Me.txtCarryOver.Size = New System.Drawing.Size(120, 23)
        Me.txtCarryOver.TabIndex = 17
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(869, 0)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(145, 34)
        Me.lblEntryDate.TabIndex = 178
        Me.lblEntryDate.Text = "lblEntryDate"
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntryMode
        '
        Me.lblEntryMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryMode.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntryMode.Location = New System.Drawing.Point(811, 0)
        Me.lblEntryMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEntryMode.Name = "lblEntryMode"
        Me.lblEntryMode.Size = New System.Drawing.Size(55, 34)
        Me.lblEntryMode.TabIndex = 177
        Me.lblEntryMode.Text = "lblEntryMode"
        Me.lblEntryMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdGetItem
        '
        Me.cmdGetItem.Image = CType(resources.GetObject("cmdGetItem.Image"), System.Drawing.Image)
        Me.cmdGetItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGetItem.Name = "cmdGetItem"
        Me.cmdGetItem.Size = New System.Drawing.Size(42, 31)
        Me.cmdGetItem.Text = "購入品"
        Me.cmdGetItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdGetItem.ToolTipText = "購入商品数を表示します"
        '
        'frmUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 675)
        Me.Controls.Add(Me.lblEntryDate)
        Me.Controls.Add(Me.lblEntryMode)
        Me.Controls.Add(Me.txtCarryOver)
        Me.Controls.Add(Me.txtHouseRenge)
        Me.Controls.Add(Me.txtHouseMark)
        Me.Controls.Add(Me.txtAriaCode)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.txtZipCode)
        Me.Controls.Add(Me.txtIntroductionMenberCode)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.txtChageMenberCode)
        Me.Controls.Add(Me.txtUserControlCode)
        Me.Controls.Add(Me.txtTEL)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.grpSalsePrice)
        Me.Controls.Add(Me.grpBank)
        Me.Controls.Add(Me.cboGuidanceSendName)
        Me.Controls.Add(Me.cboDemandSendName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblHouseRenge)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblIntroductionMenberName)
        Me.Controls.Add(Me.lblChageMenberName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.grpComment)
        Me.Controls.Add(Me.grpCheck)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "顧客名簿登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.grpCheck.ResumeLayout(False)
        Me.grpComment.ResumeLayout(False)
        Me.grpBank.ResumeLayout(False)
        Me.grpSalsePrice.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
