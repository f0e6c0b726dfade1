<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedger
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLedger))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdPrinter = New System.Windows.Forms.ToolStripButton
        Me.cmdPrivew = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdFilterOff = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdGridSetup = New System.Windows.Forms.ToolStripButton
        Me.txtEndDate = New InputEx.InputEx
        Me.txtStartDate = New InputEx.InputEx
        Me.txtUserCode = New InputEx.InputEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblDemandDay = New System.Windows.Forms.Label
        Me.lblUserName = New System.Windows.Forms.Label
        Me.lblUserCaption = New System.Windows.Forms.Label
        Me.lblPayTotal = New System.Windows.Forms.Label
        Me.lblStockTotal = New System.Windows.Forms.Label
        Me.lblTaxTotalName = New System.Windows.Forms.Label
        Me.lblTaxTotal = New System.Windows.Forms.Label
        Me.lblPayTotalName = New System.Windows.Forms.Label
        Me.lblBeferTotal = New System.Windows.Forms.Label
        Me.lblBeferTotalName = New System.Windows.Forms.Label
        Me.lblStockTotalName = New System.Windows.Forms.Label
        Me.lblBalanceTotal = New System.Windows.Forms.Label
        Me.lblBalanceTotalName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.grdList = New System.Windows.Forms.DataGridView
        Me.grdFilter = New DataGridViewEx.GridViewEx
        Me.ToolStrip1.SuspendLayout()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdPrinter, Me.cmdPrivew, Me.ToolStripSeparator2, Me.cmdFilterOff, Me.ToolStripSeparator1, Me.cmdGridSetup})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1047, 34)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdPrinter.Image = CType(resources.GetObject("cmdPrinter.Image"), System.Drawing.Image)
        Me.cmdPrinter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Size = New System.Drawing.Size(31, 31)
        Me.cmdPrinter.Text = "印刷"
        Me.cmdPrinter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdPrivew
        '
        Me.cmdPrivew.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdPrivew.Image = CType(resources.GetObject("cmdPrivew.Image"), System.Drawing.Image)
        Me.cmdPrivew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrivew.Name = "cmdPrivew"
        Me.cmdPrivew.Size = New System.Drawing.Size(31, 31)
        Me.cmdPrivew.Text = "ﾋﾞｭｰ"
        Me.cmdPrivew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'cmdFilterOff
        '
        Me.cmdFilterOff.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdFilterOff.Image = CType(resources.GetObject("cmdFilterOff.Image"), System.Drawing.Image)
        Me.cmdFilterOff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFilterOff.Name = "cmdFilterOff"
        Me.cmdFilterOff.Size = New System.Drawing.Size(31, 31)
        Me.cmdFilterOff.Text = "解除"
        Me.cmdFilterOff.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'cmdGridSetup
        '
        Me.cmdGridSetup.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdGridSetup.Image = CType(resources.GetObject("cmdGridSetup.Image"), System.Drawing.Image)
        Me.cmdGridSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGridSetup.Name = "cmdGridSetup"
        Me.cmdGridSetup.Size = New System.Drawing.Size(31, 31)
        Me.cmdGridSetup.Text = "表設"
        Me.cmdGridSetup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'txtEndDate
        '
        Me.txtEndDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEndDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndDate.inpExButtonName = "InpExButton"
        Me.txtEndDate.inpExButtonSize = 0.0!
        Me.txtEndDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.なし
        Me.txtEndDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtEndDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtEndDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndDate.inpExMode = InputEx.InputEx.eInputMode.日付
        Me.txtEndDate.inpExReadOnly = False
        Me.txtEndDate.inpExSelectText = InputEx.InputEx.eSign.Regular
        Me.txtEndDate.inpExTextChange = False
        Me.txtEndDate.inpExValue = ""
        Me.txtEndDate.Location = New System.Drawing.Point(228, 70)
        Me.txtEndDate.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(109, 23)
        Me.txtEndDate.TabIndex = 175
        '
        'txtStartDate
        '
        Me.txtStartDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtStartDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartDate.inpExButtonName = "InpExButton"
        Me.txtStartDate.inpExButtonSize = 0.0!
        Me.txtStartDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.なし
        Me.txtStartDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtStartDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtStartDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.日付
        Me.txtStartDate.inpExReadOnly = False
        Me.txtStartDate.inpExSelectText = InputEx.InputEx.eSign.Regular
        Me.txtStartDate.inpExTextChange = False
        Me.txtStartDate.inpExValue = ""
        Me.txtStartDate.Location = New System.Drawing.Point(86, 70)
        Me.txtStartDate.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(109, 23)
        Me.txtStartDate.TabIndex = 174
        '
        'txtUserCode
        '
        Me.txtUserCode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtUserCode.inpExButtonName = "cmdUserCode"
        Me.txtUserCode.inpExButtonSize = 5.0!
        Me.txtUserCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.小文字
        Me.txtUserCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtUserCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtUserCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtUserCode.inpExMode = InputEx.InputEx.eInputMode.半角英数
        Me.txtUserCode.inpExReadOnly = False
        Me.txtUserCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtUserCode.inpExTextChange = False
        Me.txtUserCode.inpExValue = ""
        Me.txtUserCode.Location = New System.Drawing.Point(86, 43)
        Me.txtUserCode.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtUserCode.Name = "txtUserCode"
        Me.txtUserCode.Size = New System.Drawing.Size(193, 23)
        Me.txtUserCode.TabIndex = 173
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(14, 70)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 179
        Me.Label8.Text = "期間"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDemandDay
        '
        Me.lblDemandDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblDemandDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDemandDay.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDemandDay.Location = New System.Drawing.Point(643, 44)
        Me.lblDemandDay.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblDemandDay.Name = "lblDemandDay"
        Me.lblDemandDay.Size = New System.Drawing.Size(141, 23)
        Me.lblDemandDay.TabIndex = 178
        Me.lblDemandDay.Text = "lblDemandDay"
        Me.lblDemandDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserName.Location = New System.Drawing.Point(281, 44)
        Me.lblUserName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(351, 23)
        Me.lblUserName.TabIndex = 177
        Me.lblUserName.Text = "lblUserName"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserCaption
        '
        Me.lblUserCaption.BackColor = System.Drawing.Color.Blue
        Me.lblUserCaption.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserCaption.ForeColor = System.Drawing.Color.White
        Me.lblUserCaption.Location = New System.Drawing.Point(14, 43)
        Me.lblUserCaption.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblUserCaption.Name = "lblUserCaption"
        Me.lblUserCaption.Size = New System.Drawing.Size(72, 23)
        Me.lblUserCaption.TabIndex = 176
        Me.lblUserCaption.Text = "lblUserCaption"
        Me.lblUserCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPayTotal
        '
        Me.lblPayTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPayTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblPayTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPayTotal.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPayTotal.Location = New System.Drawing.Point(818, 401)
        Me.lblPayTotal.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblPayTotal.Name = "lblPayTotal"
        Me.lblPayTotal.Size = New System.Drawing.Size(106, 23)
        Me.lblPayTotal.TabIndex = 196
        Me.lblPayTotal.Text = "lblPayTotal"
        Me.lblPayTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStockTotal
        '
        Me.lblStockTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStockTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStockTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStockTotal.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStockTotal.Location = New System.Drawing.Point(606, 401)
        Me.lblStockTotal.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblStockTotal.Name = "lblStockTotal"
        Me.lblStockTotal.Size = New System.Drawing.Size(106, 23)
        Me.lblStockTotal.TabIndex = 195
        Me.lblStockTotal.Text = "lblStockTotal"
        Me.lblStockTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTaxTotalName
        '
        Me.lblTaxTotalName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTaxTotalName.BackColor = System.Drawing.Color.Blue
        Me.lblTaxTotalName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaxTotalName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaxTotalName.ForeColor = System.Drawing.Color.White
        Me.lblTaxTotalName.Location = New System.Drawing.Point(712, 378)
        Me.lblTaxTotalName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTaxTotalName.Name = "lblTaxTotalName"
        Me.lblTaxTotalName.Size = New System.Drawing.Size(106, 23)
        Me.lblTaxTotalName.TabIndex = 194
        Me.lblTaxTotalName.Text = "lblTaxTotalName"
        Me.lblTaxTotalName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTaxTotal
        '
        Me.lblTaxTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTaxTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTaxTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaxTotal.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaxTotal.Location = New System.Drawing.Point(712, 401)
        Me.lblTaxTotal.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTaxTotal.Name = "lblTaxTotal"
        Me.lblTaxTotal.Size = New System.Drawing.Size(106, 23)
        Me.lblTaxTotal.TabIndex = 188
        Me.lblTaxTotal.Text = "lblTaxTotal"
        Me.lblTaxTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPayTotalName
        '
        Me.lblPayTotalName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPayTotalName.BackColor = System.Drawing.Color.Blue
        Me.lblPayTotalName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPayTotalName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPayTotalName.ForeColor = System.Drawing.Color.White
        Me.lblPayTotalName.Location = New System.Drawing.Point(818, 378)
        Me.lblPayTotalName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblPayTotalName.Name = "lblPayTotalName"
        Me.lblPayTotalName.Size = New System.Drawing.Size(106, 23)
        Me.lblPayTotalName.TabIndex = 187
        Me.lblPayTotalName.Text = "lblPayTotalName"
        Me.lblPayTotalName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBeferTotal
        '
        Me.lblBeferTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBeferTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBeferTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBeferTotal.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBeferTotal.Location = New System.Drawing.Point(502, 401)
        Me.lblBeferTotal.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblBeferTotal.Name = "lblBeferTotal"
        Me.lblBeferTotal.Size = New System.Drawing.Size(106, 23)
        Me.lblBeferTotal.TabIndex = 193
        Me.lblBeferTotal.Text = "lblBeferTotal"
        Me.lblBeferTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBeferTotalName
        '
        Me.lblBeferTotalName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBeferTotalName.BackColor = System.Drawing.Color.Blue
        Me.lblBeferTotalName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBeferTotalName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBeferTotalName.ForeColor = System.Drawing.Color.White
        Me.lblBeferTotalName.Location = New System.Drawing.Point(502, 378)
        Me.lblBeferTotalName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblBeferTotalName.Name = "lblBeferTotalName"
        Me.lblBeferTotalName.Size = New System.Drawing.Size(106, 23)
        Me.lblBeferTotalName.TabIndex = 192
        Me.lblBeferTotalName.Text = "lblBeferTotalName"
        Me.lblBeferTotalName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStockTotalName
        '
        Me.lblStockTotalName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStockTotalName.BackColor = System.Drawing.Color.Blue
        Me.lblStockTotalName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStockTotalName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStockTotalName.ForeColor = System.Drawing.Color.White
        Me.lblStockTotalName.Location = New System.Drawing.Point(606, 378)
        Me.lblStockTotalName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblStockTotalName.Name = "lblStockTotalName"
        Me.lblStockTotalName.Size = New System.Drawing.Size(106, 23)
        Me.lblStockTotalName.TabIndex = 191
        Me.lblStockTotalName.Text = "lblStockTotalName"
        Me.lblStockTotalName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBalanceTotal
        '
        Me.lblBalanceTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBalanceTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBalanceTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalanceTotal.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBalanceTotal.Location = New System.Drawing.Point(924, 401)
        Me.lblBalanceTotal.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblBalanceTotal.Name = "lblBalanceTotal"
        Me.lblBalanceTotal.Size = New System.Drawing.Size(106, 23)
        Me.lblBalanceTotal.TabIndex = 190
        Me.lblBalanceTotal.Text = "lblBalanceTotal"
        Me.lblBalanceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBalanceTotalName
        '
        Me.lblBalanceTotalName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBalanceTotalName.BackColor = System.Drawing.Color.Blue
        Me.lblBalanceTotalName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalanceTotalName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBalanceTotalName.ForeColor = System.Drawing.Color.White
        Me.lblBalanceTotalName.Location = New System.Drawing.Point(924, 378)
        Me.lblBalanceTotalName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblBalanceTotalName.Name = "lblBalanceTotalName"
        Me.lblBalanceTotalName.Size = New System.Drawing.Size(106, 23)
        Me.lblBalanceTotalName.TabIndex = 189
        Me.lblBalanceTotalName.Text = "lblBalanceTotalName"
        Me.lblBalanceTotalName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(201, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 15)
        Me.Label1.TabIndex = 197
        Me.Label1.Text = "～"
        '
        'grdList
        '
        Me.grdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdList.Location = New System.Drawing.Point(0, 125)
        Me.grdList.Name = "grdList"
        Me.grdList.RowTemplate.Height = 21
        Me.grdList.Size = New System.Drawing.Size(1047, 244)
        Me.grdList.TabIndex = 198
        '
        'grdFilter
        '
        Me.grdFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFilter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFilter.Location = New System.Drawing.Point(0, 96)
        Me.grdFilter.Name = "grdFilter"
        Me.grdFilter.RowTemplate.Height = 21
        Me.grdFilter.Size = New System.Drawing.Size(1047, 29)
        Me.grdFilter.TabIndex = 199
        '
        'frmLedger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1047, 431)
        Me.Controls.Add(Me.grdFilter)
        Me.Controls.Add(Me.grdList)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPayTotal)
        Me.Controls.Add(Me.lblStockTotal)
        Me.Controls.Add(Me.lblTaxTotalName)
        Me.Controls.Add(Me.lblTaxTotal)
        Me.Controls.Add(Me.lblPayTotalName)
        Me.Controls.Add(Me.lblBeferTotal)
        Me.Controls.Add(Me.lblBeferTotalName)
        Me.Controls.Add(Me.lblStockTotalName)
        Me.Controls.Add(Me.lblBalanceTotal)
        Me.Controls.Add(Me.lblBalanceTotalName)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.txtUserCode)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblDemandDay)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.lblUserCaption)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmLedger"
        Me.Text = "frmLedger"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdPrinter As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdPrivew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdFilterOff As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdGridSetup As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtEndDate As InputEx.InputEx
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents txtUserCode As InputEx.InputEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblDemandDay As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblUserCaption As System.Windows.Forms.Label
    Friend WithEvents lblPayTotal As System.Windows.Forms.Label
    Friend WithEvents lblStockTotal As System.Windows.Forms.Label
    Friend WithEvents lblTaxTotalName As System.Windows.Forms.Label
    Friend WithEvents lblTaxTotal As System.Windows.Forms.Label
    Friend WithEvents lblPayTotalName As System.Windows.Forms.Label
    Friend WithEvents lblBeferTotal As System.Windows.Forms.Label
    Friend WithEvents lblBeferTotalName As System.Windows.Forms.Label
    Friend WithEvents lblStockTotalName As System.Windows.Forms.Label
    Friend WithEvents lblBalanceTotal As System.Windows.Forms.Label
    Friend WithEvents lblBalanceTotalName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
    Friend WithEvents grdFilter As DataGridViewEx.GridViewEx
End Class
