Partial Class frmSalesSlip
    Inherits System.Windows.Forms.Form
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。 
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalesSlip))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdPrint = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdNew = New System.Windows.Forms.ToolStripButton
        Me.cmdCopy = New System.Windows.Forms.ToolStripButton
        Me.cmdDeleteLine = New System.Windows.Forms.ToolStripButton
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdList = New System.Windows.Forms.ToolStripButton
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton
        Me.lblSalesManName = New System.Windows.Forms.Label
        Me.txtSalesManCode = New InputEx.InputEx
        Me.lblChageMenberName = New System.Windows.Forms.Label
        Me.txtChageMenberCode = New InputEx.InputEx
        Me.lblIntroductionMenberName = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtIntroductionMenberCode = New InputEx.InputEx
        Me.txtRentalEndDate = New InputEx.InputEx
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtRentalStartDate = New InputEx.InputEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtLimitDate = New InputEx.InputEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUserCode = New InputEx.InputEx
        Me.txtSalesDate = New InputEx.InputEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblEntryMode = New System.Windows.Forms.Label
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid
        Me.txtSlipCode = New InputEx.InputEx
        Me.txtOutTax = New InputEx.InputEx
        Me.txtInTax = New InputEx.InputEx
        Me.lblInTaxPercent = New System.Windows.Forms.Label
        Me.lblTaxInTotal = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblSlipTotal = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblOutTaxPercent = New System.Windows.Forms.Label
        Me.cboUserName = New System.Windows.Forms.ComboBox
        Me.cmdUserEdit = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtMemo1 = New InputEx.InputEx
        Me.txtMemo2 = New InputEx.InputEx
        Me.lblEntryDate = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdPrint, Me.ToolStripSeparator2, Me.cmdNew, Me.cmdCopy, Me.cmdDeleteLine, Me.cmdDelete, Me.cmdLineInsert, Me.ToolStripSeparator1, Me.cmdList, Me.cmdSearch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1014, 34)
        Me.ToolStrip1.TabIndex = 15
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(31, 31)
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.cmdPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrint.ToolTipText = "各種の印刷を行います"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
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
        Me.cmdList.ToolTipText = "一覧表を表示します"
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(31, 31)
        Me.cmdSearch.Text = "検索"
        Me.cmdSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSearch.ToolTipText = "伝票番号で検索します"
        '
        'lblSalesManName
        '
        Me.lblSalesManName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSalesManName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSalesManName.Location = New System.Drawing.Point(782, 101)
        Me.lblSalesManName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblSalesManName.Name = "lblSalesManName"
        Me.lblSalesManName.Size = New System.Drawing.Size(127, 23)
        Me.lblSalesManName.TabIndex = 160
        Me.lblSalesManName.Text = "lblSalesManName"
        Me.lblSalesManName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSalesManCode
        '
        Me.txtSalesManCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSalesManCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesManCode.inpExButtonName = "cmdSalesManCode"
        Me.txtSalesManCode.inpExButtonSize = 30.0!
        Me.txtSalesManCode.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtSalesManCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSalesManCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesManCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtSalesManCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesManCode.inpExMode = CType(0, InputEx.InputEx.eInputMode)
        Me.txtSalesManCode.inpExReadOnly = False
        Me.txtSalesManCode.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtSalesManCode.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtSalesManCode.inpExTextChange = False
        Me.txtSalesManCode.inpExValue = ""
        Me.txtSalesManCode.Location = New System.Drawing.Point(691, 101)
        Me.txtSalesManCode.Margin = New System.Windows.Forms.Padding(37, 24, 37, 24)
        Me.txtSalesManCode.Name = "txtSalesManCode"
        Me.txtSalesManCode.Size = New System.Drawing.Size(85, 23)
        Me.txtSalesManCode.TabIndex = 9
        '
        'lblChageMenberName
        '
        Me.lblChageMenberName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblChageMenberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChageMenberName.Location = New System.Drawing.Point(476, 101)
        Me.lblChageMenberName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblChageMenberName.Name = "lblChageMenberName"
        Me.lblChageMenberName.Size = New System.Drawing.Size(127, 23)
        Me.lblChageMenberName.TabIndex = 158
        Me.lblChageMenberName.Text = "lblChageMenberName"
        Me.lblChageMenberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtChageMenberCode
        '
        Me.txtChageMenberCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChageMenberCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtChageMenberCode.inpExButtonName = "cmdChageMenberCode"
        Me.txtChageMenberCode.inpExButtonSize = 30.0!
        Me.txtChageMenberCode.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtChageMenberCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChageMenberCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtChageMenberCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtChageMenberCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtChageMenberCode.inpExMode = CType(0, InputEx.InputEx.eInputMode)
        Me.txtChageMenberCode.inpExReadOnly = False
        Me.txtChageMenberCode.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtChageMenberCode.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtChageMenberCode.inpExTextChange = False
        Me.txtChageMenberCode.inpExValue = ""
        Me.txtChageMenberCode.Location = New System.Drawing.Point(385, 101)
        Me.txtChageMenberCode.Margin = New System.Windows.Forms.Padding(37, 24, 37, 24)
        Me.txtChageMenberCode.Name = "txtChageMenberCode"
        Me.txtChageMenberCode.Size = New System.Drawing.Size(85, 23)
        Me.txtChageMenberCode.TabIndex = 8
        '
        'lblIntroductionMenberName
        '
        Me.lblIntroductionMenberName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblIntroductionMenberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIntroductionMenberName.Location = New System.Drawing.Point(171, 101)
        Me.lblIntroductionMenberName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblIntroductionMenberName.Name = "lblIntroductionMenberName"
        Me.lblIntroductionMenberName.Size = New System.Drawing.Size(127, 23)
        Me.lblIntroductionMenberName.TabIndex = 156
        Me.lblIntroductionMenberName.Text = "lblIntroductionMenberName"
        Me.lblIntroductionMenberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(787, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 155
        Me.Label4.Text = "～"
        '
        'txtIntroductionMenberCode
        '
        Me.txtIntroductionMenberCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIntroductionMenberCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtIntroductionMenberCode.inpExButtonName = "cmdIntroductionMenberCode"
        Me.txtIntroductionMenberCode.inpExButtonSize = 30.0!
        Me.txtIntroductionMenberCode.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtIntroductionMenberCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIntroductionMenberCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtIntroductionMenberCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtIntroductionMenberCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtIntroductionMenberCode.inpExMode = CType(0, InputEx.InputEx.eInputMode)
        Me.txtIntroductionMenberCode.inpExReadOnly = False
        Me.txtIntroductionMenberCode.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtIntroductionMenberCode.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtIntroductionMenberCode.inpExTextChange = False
        Me.txtIntroductionMenberCode.inpExValue = ""
        Me.txtIntroductionMenberCode.Location = New System.Drawing.Point(83, 101)
        Me.txtIntroductionMenberCode.Margin = New System.Windows.Forms.Padding(28, 19, 28, 19)
        Me.txtIntroductionMenberCode.Name = "txtIntroductionMenberCode"
        Me.txtIntroductionMenberCode.Size = New System.Drawing.Size(85, 23)
        Me.txtIntroductionMenberCode.TabIndex = 7
        '
        'txtRentalEndDate
        '
        Me.txtRentalEndDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtRentalEndDate.inpExButtonName = "InpExButton"
        Me.txtRentalEndDate.inpExButtonSize = 0.0!
        Me.txtRentalEndDate.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtRentalEndDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtRentalEndDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtRentalEndDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtRentalEndDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtRentalEndDate.inpExMode = CType(3, InputEx.InputEx.eInputMode)
        Me.txtRentalEndDate.inpExReadOnly = False
        Me.txtRentalEndDate.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtRentalEndDate.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtRentalEndDate.inpExTextChange = False
        Me.txtRentalEndDate.inpExValue = ""
        Me.txtRentalEndDate.Location = New System.Drawing.Point(811, 43)
        Me.txtRentalEndDate.Margin = New System.Windows.Forms.Padding(37, 24, 37, 24)
        Me.txtRentalEndDate.Name = "txtRentalEndDate"
        Me.txtRentalEndDate.Size = New System.Drawing.Size(96, 23)
        Me.txtRentalEndDate.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(613, 101)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 23)
        Me.Label14.TabIndex = 152
        Me.Label14.Text = "販売員"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(306, 101)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 23)
        Me.Label13.TabIndex = 151
        Me.Label13.Text = "担当者"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(4, 101)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 23)
        Me.Label12.TabIndex = 150
        Me.Label12.Text = "紹介者"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(604, 44)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 23)
        Me.Label11.TabIndex = 149
        Me.Label11.Text = "レンタル期間"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRentalStartDate
        '
        Me.txtRentalStartDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtRentalStartDate.inpExButtonName = "InpExButton"
        Me.txtRentalStartDate.inpExButtonSize = 0.0!
        Me.txtRentalStartDate.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtRentalStartDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtRentalStartDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtRentalStartDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtRentalStartDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtRentalStartDate.inpExMode = CType(3, InputEx.InputEx.eInputMode)
        Me.txtRentalStartDate.inpExReadOnly = False
        Me.txtRentalStartDate.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtRentalStartDate.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtRentalStartDate.inpExTextChange = False
        Me.txtRentalStartDate.inpExValue = ""
        Me.txtRentalStartDate.Location = New System.Drawing.Point(687, 44)
        Me.txtRentalStartDate.Margin = New System.Windows.Forms.Padding(28, 19, 28, 19)
        Me.txtRentalStartDate.Name = "txtRentalStartDate"
        Me.txtRentalStartDate.Size = New System.Drawing.Size(96, 23)
        Me.txtRentalStartDate.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(409, 72)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 23)
        Me.Label9.TabIndex = 148
        Me.Label9.Text = "お客様名"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLimitDate
        '
        Me.txtLimitDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtLimitDate.inpExButtonName = "InpExButton"
        Me.txtLimitDate.inpExButtonSize = 0.0!
        Me.txtLimitDate.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtLimitDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtLimitDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtLimitDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtLimitDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtLimitDate.inpExMode = CType(3, InputEx.InputEx.eInputMode)
        Me.txtLimitDate.inpExReadOnly = False
        Me.txtLimitDate.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtLimitDate.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtLimitDate.inpExTextChange = False
        Me.txtLimitDate.inpExValue = ""
        Me.txtLimitDate.Location = New System.Drawing.Point(488, 44)
        Me.txtLimitDate.Margin = New System.Windows.Forms.Padding(28, 19, 28, 19)
        Me.txtLimitDate.Name = "txtLimitDate"
        Me.txtLimitDate.Size = New System.Drawing.Size(96, 23)
        Me.txtLimitDate.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(409, 44)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 23)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "納期日"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserCode
        '
        Me.txtUserCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtUserCode.inpExButtonName = "cmd"
        Me.txtUserCode.inpExButtonSize = 5.0!
        Me.txtUserCode.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtUserCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtUserCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtUserCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtUserCode.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtUserCode.inpExReadOnly = False
        Me.txtUserCode.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtUserCode.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtUserCode.inpExTextChange = False
        Me.txtUserCode.inpExValue = "txtUserCode"
        Me.txtUserCode.Location = New System.Drawing.Point(83, 72)
        Me.txtUserCode.Margin = New System.Windows.Forms.Padding(21, 15, 21, 15)
        Me.txtUserCode.Name = "txtUserCode"
        Me.txtUserCode.Size = New System.Drawing.Size(215, 23)
        Me.txtUserCode.TabIndex = 5
        '
        'txtSalesDate
        '
        Me.txtSalesDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesDate.inpExButtonName = "InpExButton"
        Me.txtSalesDate.inpExButtonSize = 0.0!
        Me.txtSalesDate.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtSalesDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSalesDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtSalesDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesDate.inpExMode = CType(3, InputEx.InputEx.eInputMode)
        Me.txtSalesDate.inpExReadOnly = False
        Me.txtSalesDate.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtSalesDate.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtSalesDate.inpExTextChange = False
        Me.txtSalesDate.inpExValue = ""
        Me.txtSalesDate.Location = New System.Drawing.Point(298, 44)
        Me.txtSalesDate.Margin = New System.Windows.Forms.Padding(21, 15, 21, 15)
        Me.txtSalesDate.Name = "txtSalesDate"
        Me.txtSalesDate.Size = New System.Drawing.Size(96, 23)
        Me.txtSalesDate.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(4, 44)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 23)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "伝票番号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(4, 72)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 23)
        Me.Label3.TabIndex = 142
        Me.Label3.Text = "電話番号"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(219, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 23)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "売上日"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEntryMode
        '
        Me.lblEntryMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryMode.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntryMode.Location = New System.Drawing.Point(806, 0)
        Me.lblEntryMode.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblEntryMode.Name = "lblEntryMode"
        Me.lblEntryMode.Size = New System.Drawing.Size(55, 34)
        Me.lblEntryMode.TabIndex = 161
        Me.lblEntryMode.Text = "lblEntryMode"
        Me.lblEntryMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(0, 128)
        Me.ksgList.Margin = New System.Windows.Forms.Padding(4)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(1009, 440)
        Me.ksgList.TabIndex = 10
        Me.ksgList.TopRow = 0
        '
        'txtSlipCode
        '
        Me.txtSlipCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlipCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSlipCode.inpExButtonName = "InpExButton"
        Me.txtSlipCode.inpExButtonSize = 0.0!
        Me.txtSlipCode.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtSlipCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlipCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSlipCode.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtSlipCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSlipCode.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtSlipCode.inpExReadOnly = False
        Me.txtSlipCode.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtSlipCode.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtSlipCode.inpExTextChange = False
        Me.txtSlipCode.inpExValue = ""
        Me.txtSlipCode.Location = New System.Drawing.Point(84, 44)
        Me.txtSlipCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSlipCode.Name = "txtSlipCode"
        Me.txtSlipCode.Size = New System.Drawing.Size(126, 23)
        Me.txtSlipCode.TabIndex = 0
        '
        'txtOutTax
        '
        Me.txtOutTax.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtOutTax.inpExButtonName = "InpExButton"
        Me.txtOutTax.inpExButtonSize = 0.0!
        Me.txtOutTax.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtOutTax.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtOutTax.inpExInvalidCharacter = New Char(-1) {}
        Me.txtOutTax.inpExLength = New Decimal(New Integer() {100, 0, 0, -2147418112})
        Me.txtOutTax.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtOutTax.inpExMode = CType(1, InputEx.InputEx.eInputMode)
        Me.txtOutTax.inpExReadOnly = False
        Me.txtOutTax.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtOutTax.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtOutTax.inpExTextChange = False
        Me.txtOutTax.inpExValue = "0"
        Me.txtOutTax.Location = New System.Drawing.Point(807, 601)
        Me.txtOutTax.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtOutTax.Name = "txtOutTax"
        Me.txtOutTax.Size = New System.Drawing.Size(101, 23)
        Me.txtOutTax.TabIndex = 12
        '
        'txtInTax
        '
        Me.txtInTax.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtInTax.inpExButtonName = "InpExButton"
        Me.txtInTax.inpExButtonSize = 0.0!
        Me.txtInTax.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtInTax.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtInTax.inpExInvalidCharacter = New Char(-1) {}
        Me.txtInTax.inpExLength = New Decimal(New Integer() {100, 0, 0, -2147418112})
        Me.txtInTax.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtInTax.inpExMode = CType(1, InputEx.InputEx.eInputMode)
        Me.txtInTax.inpExReadOnly = False
        Me.txtInTax.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtInTax.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtInTax.inpExTextChange = False
        Me.txtInTax.inpExValue = "0"
        Me.txtInTax.Location = New System.Drawing.Point(707, 601)
        Me.txtInTax.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInTax.Name = "txtInTax"
        Me.txtInTax.Size = New System.Drawing.Size(101, 23)
        Me.txtInTax.TabIndex = 11
        '
        'lblInTaxPercent
        '
        Me.lblInTaxPercent.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblInTaxPercent.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInTaxPercent.ForeColor = System.Drawing.Color.White
        Me.lblInTaxPercent.Location = New System.Drawing.Point(707, 578)
        Me.lblInTaxPercent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInTaxPercent.Name = "lblInTaxPercent"
        Me.lblInTaxPercent.Size = New System.Drawing.Size(101, 23)
        Me.lblInTaxPercent.TabIndex = 171
        Me.lblInTaxPercent.Text = "内税"
        Me.lblInTaxPercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTaxInTotal
        '
        Me.lblTaxInTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTaxInTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaxInTotal.Location = New System.Drawing.Point(907, 601)
        Me.lblTaxInTotal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTaxInTotal.Name = "lblTaxInTotal"
        Me.lblTaxInTotal.Size = New System.Drawing.Size(101, 23)
        Me.lblTaxInTotal.TabIndex = 170
        Me.lblTaxInTotal.Text = "lblTaxInTotal"
        Me.lblTaxInTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(907, 578)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 23)
        Me.Label10.TabIndex = 169
        Me.Label10.Text = "税込合計"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSlipTotal
        '
        Me.lblSlipTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSlipTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipTotal.Location = New System.Drawing.Point(607, 601)
        Me.lblSlipTotal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSlipTotal.Name = "lblSlipTotal"
        Me.lblSlipTotal.Size = New System.Drawing.Size(101, 23)
        Me.lblSlipTotal.TabIndex = 168
        Me.lblSlipTotal.Text = "lblSlipTotal"
        Me.lblSlipTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(607, 578)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 23)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "伝票合計"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutTaxPercent
        '
        Me.lblOutTaxPercent.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblOutTaxPercent.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutTaxPercent.ForeColor = System.Drawing.Color.White
        Me.lblOutTaxPercent.Location = New System.Drawing.Point(807, 578)
        Me.lblOutTaxPercent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOutTaxPercent.Name = "lblOutTaxPercent"
        Me.lblOutTaxPercent.Size = New System.Drawing.Size(101, 23)
        Me.lblOutTaxPercent.TabIndex = 166
        Me.lblOutTaxPercent.Text = "外税"
        Me.lblOutTaxPercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboUserName
        '
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.FormattingEnabled = True
        Me.cboUserName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboUserName.Location = New System.Drawing.Point(486, 72)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(296, 23)
        Me.cboUserName.TabIndex = 6
        '
        'cmdUserEdit
        '
        Me.cmdUserEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdUserEdit.Location = New System.Drawing.Point(304, 72)
        Me.cmdUserEdit.Name = "cmdUserEdit"
        Me.cmdUserEdit.Size = New System.Drawing.Size(90, 22)
        Me.cmdUserEdit.TabIndex = 172
        Me.cmdUserEdit.Text = "顧客訂正"
        Me.cmdUserEdit.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(0, 578)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 23)
        Me.Label15.TabIndex = 173
        Me.Label15.Text = "摘要"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(0, 601)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 23)
        Me.Label16.TabIndex = 174
        Me.Label16.Text = "社内摘要"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMemo1
        '
        Me.txtMemo1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtMemo1.inpExButtonName = "InpExButton"
        Me.txtMemo1.inpExButtonSize = 0.0!
        Me.txtMemo1.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtMemo1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtMemo1.inpExLength = New Decimal(New Integer() {1000, 0, 0, 65536})
        Me.txtMemo1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtMemo1.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtMemo1.inpExReadOnly = False
        Me.txtMemo1.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtMemo1.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtMemo1.inpExTextChange = False
        Me.txtMemo1.inpExValue = "txtMemo1"
        Me.txtMemo1.Location = New System.Drawing.Point(73, 578)
        Me.txtMemo1.Margin = New System.Windows.Forms.Padding(5)
        Me.txtMemo1.Name = "txtMemo1"
        Me.txtMemo1.Size = New System.Drawing.Size(523, 23)
        Me.txtMemo1.TabIndex = 13
        '
        'txtMemo2
        '
        Me.txtMemo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMemo2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtMemo2.inpExButtonName = "InpExButton"
        Me.txtMemo2.inpExButtonSize = 0.0!
        Me.txtMemo2.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtMemo2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtMemo2.inpExLength = New Decimal(New Integer() {1000, 0, 0, 65536})
        Me.txtMemo2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtMemo2.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtMemo2.inpExReadOnly = False
        Me.txtMemo2.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtMemo2.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtMemo2.inpExTextChange = False
        Me.txtMemo2.inpExValue = "txtMemo2"
        Me.txtMemo2.Location = New System.Drawing.Point(73, 601)
        Me.txtMemo2.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtMemo2.Name = "txtMemo2"
        Me.txtMemo2.Size = New System.Drawing.Size(523, 23)
        Me.txtMemo2.TabIndex = 14
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(869, 0)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(145, 34)
        Me.lblEntryDate.TabIndex = 175
        Me.lblEntryDate.Text = "lblEntryDate"
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSalesSlip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 628)
        Me.Controls.Add(Me.lblEntryDate)
        Me.Controls.Add(Me.txtMemo2)
        Me.Controls.Add(Me.txtMemo1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmdUserEdit)
        Me.Controls.Add(Me.cboUserName)
        Me.Controls.Add(Me.txtOutTax)
        Me.Controls.Add(Me.txtInTax)
        Me.Controls.Add(Me.lblInTaxPercent)
        Me.Controls.Add(Me.lblTaxInTotal)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblSlipTotal)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblOutTaxPercent)
        Me.Controls.Add(Me.txtSlipCode)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.lblEntryMode)
        Me.Controls.Add(Me.lblSalesManName)
        Me.Controls.Add(Me.txtSalesManCode)
        Me.Controls.Add(Me.lblChageMenberName)
        Me.Controls.Add(Me.txtChageMenberCode)
        Me.Controls.Add(Me.lblIntroductionMenberName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtIntroductionMenberCode)
        Me.Controls.Add(Me.txtRentalEndDate)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtRentalStartDate)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtLimitDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtUserCode)
        Me.Controls.Add(Me.txtSalesDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmSalesSlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "売上伝票登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
