<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewUser))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdGage = New System.Windows.Forms.ToolStripButton()
        Me.cmdGetItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdList = New System.Windows.Forms.ToolStripButton()
        Me.lblEntryMode = New System.Windows.Forms.Label()
        Me.lblEntryDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTEL = New InputEx.InputEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUserControlCode = New InputEx.InputEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtChageMenberCode = New InputEx.InputEx()
        Me.lblChageMenberName = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboGuidanceSendName = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIntroductionMenberCode = New InputEx.InputEx()
        Me.lblIntroductionMenberName = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtZipCode = New InputEx.InputEx()
        Me.txtAddress1 = New InputEx.InputEx()
        Me.txtAddress2 = New InputEx.InputEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAriaCode = New InputEx.InputEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHouseRenge = New InputEx.InputEx()
        Me.lblHouseRenge = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHouseMark = New InputEx.InputEx()
        Me.grpCheck = New System.Windows.Forms.GroupBox()
        Me.chkCheck3 = New System.Windows.Forms.CheckBox()
        Me.chkCheck2 = New System.Windows.Forms.CheckBox()
        Me.chkCheck1 = New System.Windows.Forms.CheckBox()
        Me.grpComment = New System.Windows.Forms.GroupBox()
        Me.txtComment = New InputEx.InputEx()
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid()
        Me.ToolStrip1.SuspendLayout()
        Me.grpCheck.SuspendLayout()
        Me.grpComment.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdSearch, Me.ToolStripSeparator1, Me.cmdDelete, Me.ToolStripSeparator2, Me.cmdGage, Me.cmdGetItem, Me.ToolStripSeparator3, Me.cmdList})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1014, 34)
        Me.ToolStrip1.TabIndex = 90
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(31, 31)
        Me.cmdNew.Text = "新規"
        Me.cmdNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNew.ToolTipText = "新規入力画面にします"
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(31, 31)
        Me.cmdSearch.Text = "検索"
        Me.cmdSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSearch.ToolTipText = "電話番号で検索をします"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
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
        'lblEntryMode
        '
        Me.lblEntryMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryMode.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntryMode.Location = New System.Drawing.Point(811, 0)
        Me.lblEntryMode.Name = "lblEntryMode"
        Me.lblEntryMode.Size = New System.Drawing.Size(55, 34)
        Me.lblEntryMode.TabIndex = 91
        Me.lblEntryMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(869, 0)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(145, 34)
        Me.lblEntryDate.TabIndex = 92
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 23)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "電話番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTEL
        '
        Me.txtTEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTEL.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTEL.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtTEL.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtTEL.Location = New System.Drawing.Point(85, 39)
        Me.txtTEL.Name = "txtTEL"
        Me.txtTEL.Size = New System.Drawing.Size(154, 23)
        Me.txtTEL.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(247, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 23)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "管理番号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserControlCode
        '
        Me.txtUserControlCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserControlCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserControlCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtUserControlCode.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtUserControlCode.Location = New System.Drawing.Point(329, 39)
        Me.txtUserControlCode.Name = "txtUserControlCode"
        Me.txtUserControlCode.Size = New System.Drawing.Size(155, 23)
        Me.txtUserControlCode.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(494, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 23)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "担当者"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtChageMenberCode
        '
        Me.txtChageMenberCode.inpExButtonName = "cmdChageMenberCode"
        Me.txtChageMenberCode.inpExButtonSize = 20.0!
        Me.txtChageMenberCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtChageMenberCode.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtChageMenberCode.Location = New System.Drawing.Point(574, 39)
        Me.txtChageMenberCode.Name = "txtChageMenberCode"
        Me.txtChageMenberCode.Size = New System.Drawing.Size(101, 23)
        Me.txtChageMenberCode.TabIndex = 2
        '
        'lblChageMenberName
        '
        Me.lblChageMenberName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblChageMenberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChageMenberName.Location = New System.Drawing.Point(684, 39)
        Me.lblChageMenberName.Name = "lblChageMenberName"
        Me.lblChageMenberName.Size = New System.Drawing.Size(185, 23)
        Me.lblChageMenberName.TabIndex = 104
        Me.lblChageMenberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(5, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 23)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "案内状宛名"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboGuidanceSendName
        '
        Me.cboGuidanceSendName.FormattingEnabled = True
        Me.cboGuidanceSendName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboGuidanceSendName.Location = New System.Drawing.Point(103, 70)
        Me.cboGuidanceSendName.Name = "cboGuidanceSendName"
        Me.cboGuidanceSendName.Size = New System.Drawing.Size(381, 23)
        Me.cboGuidanceSendName.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(494, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 23)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "紹介者"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIntroductionMenberCode
        '
        Me.txtIntroductionMenberCode.inpExButtonName = "cmdIntroductionMenberCode"
        Me.txtIntroductionMenberCode.inpExButtonSize = 20.0!
        Me.txtIntroductionMenberCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtIntroductionMenberCode.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtIntroductionMenberCode.Location = New System.Drawing.Point(574, 70)
        Me.txtIntroductionMenberCode.Name = "txtIntroductionMenberCode"
        Me.txtIntroductionMenberCode.Size = New System.Drawing.Size(101, 23)
        Me.txtIntroductionMenberCode.TabIndex = 3
        '
        'lblIntroductionMenberName
        '
        Me.lblIntroductionMenberName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblIntroductionMenberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIntroductionMenberName.Location = New System.Drawing.Point(684, 70)
        Me.lblIntroductionMenberName.Name = "lblIntroductionMenberName"
        Me.lblIntroductionMenberName.Size = New System.Drawing.Size(185, 23)
        Me.lblIntroductionMenberName.TabIndex = 107
        Me.lblIntroductionMenberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(5, 99)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 23)
        Me.Label15.TabIndex = 108
        Me.Label15.Text = "住所"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtZipCode
        '
        Me.txtZipCode.inpExLength = New Decimal(New Integer() {80, 0, 0, 65536})
        Me.txtZipCode.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtZipCode.Location = New System.Drawing.Point(85, 99)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(106, 23)
        Me.txtZipCode.TabIndex = 5
        '
        'txtAddress1
        '
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.inpExLength = New Decimal(New Integer() {500, 0, 0, 65536})
        Me.txtAddress1.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtAddress1.Location = New System.Drawing.Point(192, 99)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(384, 23)
        Me.txtAddress1.TabIndex = 6
        '
        'txtAddress2
        '
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.inpExLength = New Decimal(New Integer() {500, 0, 0, 65536})
        Me.txtAddress2.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtAddress2.Location = New System.Drawing.Point(585, 99)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(416, 23)
        Me.txtAddress2.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(5, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 23)
        Me.Label5.TabIndex = 109
        Me.Label5.Text = "検索ﾜｰﾄﾞ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAriaCode
        '
        Me.txtAriaCode.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAriaCode.inpExImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAriaCode.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtAriaCode.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtAriaCode.Location = New System.Drawing.Point(85, 130)
        Me.txtAriaCode.Name = "txtAriaCode"
        Me.txtAriaCode.Size = New System.Drawing.Size(115, 23)
        Me.txtAriaCode.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(208, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 23)
        Me.Label6.TabIndex = 110
        Me.Label6.Text = "住居"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtHouseRenge
        '
        Me.txtHouseRenge.inpExButtonName = "cmdHouseRenge"
        Me.txtHouseRenge.inpExButtonSize = 20.0!
        Me.txtHouseRenge.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtHouseRenge.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtHouseRenge.Location = New System.Drawing.Point(285, 130)
        Me.txtHouseRenge.Name = "txtHouseRenge"
        Me.txtHouseRenge.Size = New System.Drawing.Size(97, 23)
        Me.txtHouseRenge.TabIndex = 9
        '
        'lblHouseRenge
        '
        Me.lblHouseRenge.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHouseRenge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHouseRenge.Location = New System.Drawing.Point(391, 130)
        Me.lblHouseRenge.Name = "lblHouseRenge"
        Me.lblHouseRenge.Size = New System.Drawing.Size(185, 23)
        Me.lblHouseRenge.TabIndex = 111
        Me.lblHouseRenge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(591, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 23)
        Me.Label7.TabIndex = 112
        Me.Label7.Text = "家紋"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtHouseMark
        '
        Me.txtHouseMark.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHouseMark.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHouseMark.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtHouseMark.inpExMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
        Me.txtHouseMark.Location = New System.Drawing.Point(673, 130)
        Me.txtHouseMark.Name = "txtHouseMark"
        Me.txtHouseMark.Size = New System.Drawing.Size(328, 23)
        Me.txtHouseMark.TabIndex = 10
        '
        'grpCheck
        '
        Me.grpCheck.Controls.Add(Me.chkCheck3)
        Me.grpCheck.Controls.Add(Me.chkCheck2)
        Me.grpCheck.Controls.Add(Me.chkCheck1)
        Me.grpCheck.Location = New System.Drawing.Point(8, 165)
        Me.grpCheck.Name = "grpCheck"
        Me.grpCheck.Size = New System.Drawing.Size(245, 98)
        Me.grpCheck.TabIndex = 11
        Me.grpCheck.TabStop = False
        Me.grpCheck.Text = "チェック項目"
        '
        'chkCheck3
        '
        Me.chkCheck3.Location = New System.Drawing.Point(11, 74)
        Me.chkCheck3.Name = "chkCheck3"
        Me.chkCheck3.Size = New System.Drawing.Size(220, 20)
        Me.chkCheck3.TabIndex = 2
        Me.chkCheck3.UseVisualStyleBackColor = True
        '
        'chkCheck2
        '
        Me.chkCheck2.Location = New System.Drawing.Point(11, 46)
        Me.chkCheck2.Name = "chkCheck2"
        Me.chkCheck2.Size = New System.Drawing.Size(220, 20)
        Me.chkCheck2.TabIndex = 1
        Me.chkCheck2.UseVisualStyleBackColor = True
        '
        'chkCheck1
        '
        Me.chkCheck1.Location = New System.Drawing.Point(11, 22)
        Me.chkCheck1.Name = "chkCheck1"
        Me.chkCheck1.Size = New System.Drawing.Size(220, 20)
        Me.chkCheck1.TabIndex = 0
        Me.chkCheck1.UseVisualStyleBackColor = True
        '
        'grpComment
        '
        Me.grpComment.Controls.Add(Me.txtComment)
        Me.grpComment.Location = New System.Drawing.Point(261, 166)
        Me.grpComment.Name = "grpComment"
        Me.grpComment.Size = New System.Drawing.Size(740, 97)
        Me.grpComment.TabIndex = 12
        Me.grpComment.TabStop = False
        Me.grpComment.Text = "摘要"
        '
        'txtComment
        '
        Me.txtComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComment.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComment.inpExLength = New Decimal(New Integer() {3000, 0, 0, 65536})
        Me.txtComment.inpExMode = InputEx.InputEx.eInputMode.OnlyMultiLineString
        Me.txtComment.Location = New System.Drawing.Point(8, 24)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(721, 65)
        Me.txtComment.TabIndex = 0
        '
        'ksgList
        '
        Me.ksgList.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgList.Location = New System.Drawing.Point(8, 271)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Size = New System.Drawing.Size(993, 260)
        Me.ksgList.TabIndex = 13
        '
        'frmNewUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 540)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.grpComment)
        Me.Controls.Add(Me.grpCheck)
        Me.Controls.Add(Me.txtHouseMark)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblHouseRenge)
        Me.Controls.Add(Me.txtHouseRenge)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAriaCode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.txtZipCode)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblIntroductionMenberName)
        Me.Controls.Add(Me.txtIntroductionMenberCode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboGuidanceSendName)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblChageMenberName)
        Me.Controls.Add(Me.txtChageMenberCode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtUserControlCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTEL)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblEntryDate)
        Me.Controls.Add(Me.lblEntryMode)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmNewUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "新規名簿登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.grpCheck.ResumeLayout(False)
        Me.grpComment.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdGage As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdGetItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEntryMode As System.Windows.Forms.Label
    Friend WithEvents lblEntryDate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTEL As InputEx.InputEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUserControlCode As InputEx.InputEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtChageMenberCode As InputEx.InputEx
    Friend WithEvents lblChageMenberName As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboGuidanceSendName As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIntroductionMenberCode As InputEx.InputEx
    Friend WithEvents lblIntroductionMenberName As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtZipCode As InputEx.InputEx
    Friend WithEvents txtAddress1 As InputEx.InputEx
    Friend WithEvents txtAddress2 As InputEx.InputEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAriaCode As InputEx.InputEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHouseRenge As InputEx.InputEx
    Friend WithEvents lblHouseRenge As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtHouseMark As InputEx.InputEx
    Friend WithEvents grpCheck As System.Windows.Forms.GroupBox
    Friend WithEvents chkCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents grpComment As System.Windows.Forms.GroupBox
    Friend WithEvents txtComment As InputEx.InputEx
    Friend WithEvents ksgList As EvrenexSolutions.KsGrid.KsGrid
End Class
