<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTanaoroshiEdit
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
        Me.txtSlipDate = New InputEx.InputEx
        Me.txtAdjustCount1 = New InputEx.InputEx
        Me.txtGoodsName = New InputEx.InputEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblGoodsCode = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAdjustCount2 = New InputEx.InputEx
        Me.txtAdjustCount3 = New InputEx.InputEx
        Me.lblCarryCount = New System.Windows.Forms.Label
        Me.lblInCount = New System.Windows.Forms.Label
        Me.lblOutCount = New System.Windows.Forms.Label
        Me.lblStockCount = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtSupplierCode = New InputEx.InputEx
        Me.lblSupplierName = New System.Windows.Forms.Label
        Me.txtItemComment2 = New InputEx.InputEx
        Me.txtItemComment1 = New InputEx.InputEx
        Me.cmdSave = New System.Windows.Forms.Button
        Me.txtAdjustCount4 = New InputEx.InputEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtItemCost = New InputEx.InputEx
        Me.txtReferencePrice = New InputEx.InputEx
        Me.lblEntryDate = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtSlipDate
        '
        Me.txtSlipDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlipDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSlipDate.inpExButtonName = "InpExButton"
        Me.txtSlipDate.inpExButtonSize = 0.0!
        Me.txtSlipDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtSlipDate.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlipDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSlipDate.inpExLength = New Decimal(New Integer() {500, 0, 0, 65536})
        Me.txtSlipDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSlipDate.inpExMode = InputEx.InputEx.eInputMode.Int
        Me.txtSlipDate.inpExReadOnly = False
        Me.txtSlipDate.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtSlipDate.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtSlipDate.inpExTextChange = False
        Me.txtSlipDate.inpExValue = ""
        Me.txtSlipDate.Location = New System.Drawing.Point(164, 132)
        Me.txtSlipDate.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtSlipDate.Name = "txtSlipDate"
        Me.txtSlipDate.Size = New System.Drawing.Size(88, 23)
        Me.txtSlipDate.TabIndex = 5
        '
        'txtAdjustCount1
        '
        Me.txtAdjustCount1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAdjustCount1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAdjustCount1.inpExButtonName = "InpExButton"
        Me.txtAdjustCount1.inpExButtonSize = 0.0!
        Me.txtAdjustCount1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtAdjustCount1.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAdjustCount1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAdjustCount1.inpExLength = New Decimal(New Integer() {50, 0, 0, -2147418112})
        Me.txtAdjustCount1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAdjustCount1.inpExMode = InputEx.InputEx.eInputMode.Dec
        Me.txtAdjustCount1.inpExReadOnly = False
        Me.txtAdjustCount1.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtAdjustCount1.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtAdjustCount1.inpExTextChange = False
        Me.txtAdjustCount1.inpExValue = "0"
        Me.txtAdjustCount1.Location = New System.Drawing.Point(307, 100)
        Me.txtAdjustCount1.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtAdjustCount1.Name = "txtAdjustCount1"
        Me.txtAdjustCount1.Size = New System.Drawing.Size(67, 23)
        Me.txtAdjustCount1.TabIndex = 1
        '
        'txtGoodsName
        '
        Me.txtGoodsName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGoodsName.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGoodsName.inpExButtonName = "cmd"
        Me.txtGoodsName.inpExButtonSize = 0.0!
        Me.txtGoodsName.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtGoodsName.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGoodsName.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGoodsName.inpExLength = New Decimal(New Integer() {500, 0, 0, 65536})
        Me.txtGoodsName.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGoodsName.inpExMode = InputEx.InputEx.eInputMode.All
        Me.txtGoodsName.inpExReadOnly = False
        Me.txtGoodsName.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtGoodsName.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtGoodsName.inpExTextChange = False
        Me.txtGoodsName.inpExValue = ""
        Me.txtGoodsName.Location = New System.Drawing.Point(85, 44)
        Me.txtGoodsName.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGoodsName.Name = "txtGoodsName"
        Me.txtGoodsName.Size = New System.Drawing.Size(637, 23)
        Me.txtGoodsName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(2, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 23)
        Me.Label2.TabIndex = 120
        Me.Label2.Text = "商品名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(82, 77)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 23)
        Me.Label13.TabIndex = 124
        Me.Label13.Text = "繰越数"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(260, 132)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 23)
        Me.Label14.TabIndex = 123
        Me.Label14.Text = "仕入単価"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(82, 132)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 23)
        Me.Label15.TabIndex = 122
        Me.Label15.Text = "日付"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(2, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 23)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "コード"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGoodsCode
        '
        Me.lblGoodsCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGoodsCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGoodsCode.Location = New System.Drawing.Point(85, 9)
        Me.lblGoodsCode.Name = "lblGoodsCode"
        Me.lblGoodsCode.Size = New System.Drawing.Size(224, 23)
        Me.lblGoodsCode.TabIndex = 125
        Me.lblGoodsCode.Text = "lblGoodsCode"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(157, 77)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 23)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "仕入数"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(232, 77)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 23)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "販売数"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(307, 77)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 23)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "調整数1"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(640, 77)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 23)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "在庫数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(382, 77)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 23)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "調整数2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(457, 77)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 23)
        Me.Label8.TabIndex = 131
        Me.Label8.Text = "調整数3"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAdjustCount2
        '
        Me.txtAdjustCount2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAdjustCount2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAdjustCount2.inpExButtonName = "InpExButton"
        Me.txtAdjustCount2.inpExButtonSize = 0.0!
        Me.txtAdjustCount2.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtAdjustCount2.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAdjustCount2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAdjustCount2.inpExLength = New Decimal(New Integer() {50, 0, 0, -2147418112})
        Me.txtAdjustCount2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAdjustCount2.inpExMode = InputEx.InputEx.eInputMode.Dec
        Me.txtAdjustCount2.inpExReadOnly = False
        Me.txtAdjustCount2.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtAdjustCount2.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtAdjustCount2.inpExTextChange = False
        Me.txtAdjustCount2.inpExValue = "0"
        Me.txtAdjustCount2.Location = New System.Drawing.Point(382, 100)
        Me.txtAdjustCount2.Margin = New System.Windows.Forms.Padding(16, 12, 16, 12)
        Me.txtAdjustCount2.Name = "txtAdjustCount2"
        Me.txtAdjustCount2.Size = New System.Drawing.Size(67, 23)
        Me.txtAdjustCount2.TabIndex = 2
        '
        'txtAdjustCount3
        '
        Me.txtAdjustCount3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAdjustCount3.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAdjustCount3.inpExButtonName = "InpExButton"
        Me.txtAdjustCount3.inpExButtonSize = 0.0!
        Me.txtAdjustCount3.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtAdjustCount3.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAdjustCount3.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAdjustCount3.inpExLength = New Decimal(New Integer() {50, 0, 0, -2147418112})
        Me.txtAdjustCount3.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAdjustCount3.inpExMode = InputEx.InputEx.eInputMode.Dec
        Me.txtAdjustCount3.inpExReadOnly = False
        Me.txtAdjustCount3.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtAdjustCount3.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtAdjustCount3.inpExTextChange = False
        Me.txtAdjustCount3.inpExValue = "0"
        Me.txtAdjustCount3.Location = New System.Drawing.Point(457, 100)
        Me.txtAdjustCount3.Margin = New System.Windows.Forms.Padding(16, 12, 16, 12)
        Me.txtAdjustCount3.Name = "txtAdjustCount3"
        Me.txtAdjustCount3.Size = New System.Drawing.Size(67, 23)
        Me.txtAdjustCount3.TabIndex = 3
        '
        'lblCarryCount
        '
        Me.lblCarryCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCarryCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCarryCount.Location = New System.Drawing.Point(82, 100)
        Me.lblCarryCount.Name = "lblCarryCount"
        Me.lblCarryCount.Size = New System.Drawing.Size(67, 23)
        Me.lblCarryCount.TabIndex = 134
        Me.lblCarryCount.Text = "lblCarryCount"
        Me.lblCarryCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInCount
        '
        Me.lblInCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblInCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInCount.Location = New System.Drawing.Point(157, 100)
        Me.lblInCount.Name = "lblInCount"
        Me.lblInCount.Size = New System.Drawing.Size(67, 23)
        Me.lblInCount.TabIndex = 135
        Me.lblInCount.Text = "lblInCount"
        Me.lblInCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOutCount
        '
        Me.lblOutCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblOutCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutCount.Location = New System.Drawing.Point(232, 100)
        Me.lblOutCount.Name = "lblOutCount"
        Me.lblOutCount.Size = New System.Drawing.Size(67, 23)
        Me.lblOutCount.TabIndex = 136
        Me.lblOutCount.Text = "lblOutCount"
        Me.lblOutCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStockCount
        '
        Me.lblStockCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStockCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStockCount.Location = New System.Drawing.Point(640, 100)
        Me.lblStockCount.Name = "lblStockCount"
        Me.lblStockCount.Size = New System.Drawing.Size(67, 23)
        Me.lblStockCount.TabIndex = 137
        Me.lblStockCount.Text = "lblStockCount"
        Me.lblStockCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(82, 163)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 23)
        Me.Label12.TabIndex = 138
        Me.Label12.Text = "仕入先"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(82, 197)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 48)
        Me.Label16.TabIndex = 139
        Me.Label16.Text = "摘要"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSupplierCode
        '
        Me.txtSupplierCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSupplierCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSupplierCode.inpExButtonName = "cmd"
        Me.txtSupplierCode.inpExButtonSize = 30.0!
        Me.txtSupplierCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtSupplierCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSupplierCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSupplierCode.inpExLength = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.txtSupplierCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSupplierCode.inpExMode = InputEx.InputEx.eInputMode.Bin
        Me.txtSupplierCode.inpExReadOnly = False
        Me.txtSupplierCode.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtSupplierCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtSupplierCode.inpExTextChange = False
        Me.txtSupplierCode.inpExValue = ""
        Me.txtSupplierCode.Location = New System.Drawing.Point(164, 164)
        Me.txtSupplierCode.Margin = New System.Windows.Forms.Padding(16, 12, 16, 12)
        Me.txtSupplierCode.Name = "txtSupplierCode"
        Me.txtSupplierCode.Size = New System.Drawing.Size(88, 23)
        Me.txtSupplierCode.TabIndex = 8
        '
        'lblSupplierName
        '
        Me.lblSupplierName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSupplierName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSupplierName.Location = New System.Drawing.Point(261, 165)
        Me.lblSupplierName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSupplierName.Name = "lblSupplierName"
        Me.lblSupplierName.Size = New System.Drawing.Size(262, 22)
        Me.lblSupplierName.TabIndex = 141
        Me.lblSupplierName.Text = "lblSupplierName"
        Me.lblSupplierName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtItemComment2
        '
        Me.txtItemComment2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtItemComment2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtItemComment2.inpExButtonName = "InpExButton"
        Me.txtItemComment2.inpExButtonSize = 0.0!
        Me.txtItemComment2.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtItemComment2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtItemComment2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtItemComment2.inpExLength = New Decimal(New Integer() {500, 0, 0, 65536})
        Me.txtItemComment2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtItemComment2.inpExMode = InputEx.InputEx.eInputMode.All
        Me.txtItemComment2.inpExReadOnly = False
        Me.txtItemComment2.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtItemComment2.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtItemComment2.inpExTextChange = False
        Me.txtItemComment2.inpExValue = "txtItemComment2"
        Me.txtItemComment2.Location = New System.Drawing.Point(105, 222)
        Me.txtItemComment2.Margin = New System.Windows.Forms.Padding(21, 15, 21, 15)
        Me.txtItemComment2.Name = "txtItemComment2"
        Me.txtItemComment2.Size = New System.Drawing.Size(617, 23)
        Me.txtItemComment2.TabIndex = 10
        '
        'txtItemComment1
        '
        Me.txtItemComment1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtItemComment1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtItemComment1.inpExButtonName = "InpExButton"
        Me.txtItemComment1.inpExButtonSize = 0.0!
        Me.txtItemComment1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtItemComment1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtItemComment1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtItemComment1.inpExLength = New Decimal(New Integer() {500, 0, 0, 65536})
        Me.txtItemComment1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtItemComment1.inpExMode = InputEx.InputEx.eInputMode.All
        Me.txtItemComment1.inpExReadOnly = False
        Me.txtItemComment1.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtItemComment1.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtItemComment1.inpExTextChange = False
        Me.txtItemComment1.inpExValue = "txtItemComment1"
        Me.txtItemComment1.Location = New System.Drawing.Point(105, 197)
        Me.txtItemComment1.Margin = New System.Windows.Forms.Padding(16, 12, 16, 12)
        Me.txtItemComment1.Name = "txtItemComment1"
        Me.txtItemComment1.Size = New System.Drawing.Size(617, 23)
        Me.txtItemComment1.TabIndex = 9
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(307, 257)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(114, 30)
        Me.cmdSave.TabIndex = 11
        Me.cmdSave.Text = "保存"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'txtAdjustCount4
        '
        Me.txtAdjustCount4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAdjustCount4.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAdjustCount4.inpExButtonName = "InpExButton"
        Me.txtAdjustCount4.inpExButtonSize = 0.0!
        Me.txtAdjustCount4.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtAdjustCount4.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAdjustCount4.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAdjustCount4.inpExLength = New Decimal(New Integer() {50, 0, 0, -2147418112})
        Me.txtAdjustCount4.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAdjustCount4.inpExMode = InputEx.InputEx.eInputMode.Dec
        Me.txtAdjustCount4.inpExReadOnly = False
        Me.txtAdjustCount4.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtAdjustCount4.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtAdjustCount4.inpExTextChange = False
        Me.txtAdjustCount4.inpExValue = "0"
        Me.txtAdjustCount4.Location = New System.Drawing.Point(532, 100)
        Me.txtAdjustCount4.Margin = New System.Windows.Forms.Padding(21, 15, 21, 15)
        Me.txtAdjustCount4.Name = "txtAdjustCount4"
        Me.txtAdjustCount4.Size = New System.Drawing.Size(67, 23)
        Me.txtAdjustCount4.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(532, 77)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 23)
        Me.Label9.TabIndex = 143
        Me.Label9.Text = "調整数4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(446, 132)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 23)
        Me.Label10.TabIndex = 145
        Me.Label10.Text = "売単価"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtItemCost
        '
        Me.txtItemCost.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtItemCost.inpExButtonName = "InpExButton"
        Me.txtItemCost.inpExButtonSize = 0.0!
        Me.txtItemCost.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtItemCost.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtItemCost.inpExInvalidCharacter = New Char(-1) {}
        Me.txtItemCost.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtItemCost.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtItemCost.inpExMode = InputEx.InputEx.eInputMode.Dec
        Me.txtItemCost.inpExReadOnly = False
        Me.txtItemCost.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtItemCost.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtItemCost.inpExTextChange = False
        Me.txtItemCost.inpExValue = "0"
        Me.txtItemCost.Location = New System.Drawing.Point(341, 132)
        Me.txtItemCost.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemCost.Name = "txtItemCost"
        Me.txtItemCost.Size = New System.Drawing.Size(92, 23)
        Me.txtItemCost.TabIndex = 6
        '
        'txtReferencePrice
        '
        Me.txtReferencePrice.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtReferencePrice.inpExButtonName = "InpExButton"
        Me.txtReferencePrice.inpExButtonSize = 0.0!
        Me.txtReferencePrice.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.None
        Me.txtReferencePrice.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtReferencePrice.inpExInvalidCharacter = New Char(-1) {}
        Me.txtReferencePrice.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtReferencePrice.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtReferencePrice.inpExMode = InputEx.InputEx.eInputMode.Dec
        Me.txtReferencePrice.inpExReadOnly = False
        Me.txtReferencePrice.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtReferencePrice.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtReferencePrice.inpExTextChange = False
        Me.txtReferencePrice.inpExValue = "0"
        Me.txtReferencePrice.Location = New System.Drawing.Point(528, 132)
        Me.txtReferencePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.txtReferencePrice.Name = "txtReferencePrice"
        Me.txtReferencePrice.Size = New System.Drawing.Size(92, 23)
        Me.txtReferencePrice.TabIndex = 7
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(599, -2)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(145, 34)
        Me.lblEntryDate.TabIndex = 177
        Me.lblEntryDate.Text = "lblEntryDate"
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTanaoroshiEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(741, 298)
        Me.Controls.Add(Me.lblEntryDate)
        Me.Controls.Add(Me.txtReferencePrice)
        Me.Controls.Add(Me.txtItemCost)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtAdjustCount4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.txtItemComment2)
        Me.Controls.Add(Me.txtItemComment1)
        Me.Controls.Add(Me.txtSupplierCode)
        Me.Controls.Add(Me.lblSupplierName)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblStockCount)
        Me.Controls.Add(Me.lblOutCount)
        Me.Controls.Add(Me.lblInCount)
        Me.Controls.Add(Me.lblCarryCount)
        Me.Controls.Add(Me.txtAdjustCount3)
        Me.Controls.Add(Me.txtAdjustCount2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblGoodsCode)
        Me.Controls.Add(Me.txtSlipDate)
        Me.Controls.Add(Me.txtAdjustCount1)
        Me.Controls.Add(Me.txtGoodsName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTanaoroshiEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "棚卸表編集"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSlipDate As InputEx.InputEx
    Friend WithEvents txtAdjustCount1 As InputEx.InputEx
    Friend WithEvents txtGoodsName As InputEx.InputEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGoodsCode As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAdjustCount2 As InputEx.InputEx
    Friend WithEvents txtAdjustCount3 As InputEx.InputEx
    Friend WithEvents lblCarryCount As System.Windows.Forms.Label
    Friend WithEvents lblInCount As System.Windows.Forms.Label
    Friend WithEvents lblOutCount As System.Windows.Forms.Label
    Friend WithEvents lblStockCount As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierCode As InputEx.InputEx
    Friend WithEvents lblSupplierName As System.Windows.Forms.Label
    Friend WithEvents txtItemComment2 As InputEx.InputEx
    Friend WithEvents txtItemComment1 As InputEx.InputEx
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents txtAdjustCount4 As InputEx.InputEx
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtItemCost As InputEx.InputEx
    Friend WithEvents txtReferencePrice As InputEx.InputEx
    Friend WithEvents lblEntryDate As System.Windows.Forms.Label
End Class
