<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompany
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpTax = New System.Windows.Forms.GroupBox()
        Me.cboTaxRound = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboBankClass1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grpClose = New System.Windows.Forms.GroupBox()
        Me.txtDemandDay = New InputEx.InputEx()
        Me.txtEndDate = New InputEx.InputEx()
        Me.txtStartDate = New InputEx.InputEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grpBank = New System.Windows.Forms.GroupBox()
        Me.txtBankCode1 = New InputEx.InputEx()
        Me.txtBankName1 = New InputEx.InputEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboStockItemCodeMode = New System.Windows.Forms.ComboBox()
        Me.cboTaxInput = New System.Windows.Forms.ComboBox()
        Me.cboSlipCodeMode = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New InputEx.InputEx()
        Me.txtZipCode = New InputEx.InputEx()
        Me.txtAddress1 = New InputEx.InputEx()
        Me.txtAddress2 = New InputEx.InputEx()
        Me.txtTELNo = New InputEx.InputEx()
        Me.txtFaxNo = New InputEx.InputEx()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboSlipSize = New System.Windows.Forms.ComboBox()
        Me.lblSlipSize = New System.Windows.Forms.Label()
        Me.grpAutoBackup = New System.Windows.Forms.GroupBox()
        Me.chkDayBackup = New System.Windows.Forms.CheckBox()
        Me.chkAutoBackup = New System.Windows.Forms.CheckBox()
        Me.grpDemand = New System.Windows.Forms.GroupBox()
        Me.cboDate = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkMoney = New System.Windows.Forms.CheckBox()
        Me.grpTax.SuspendLayout()
        Me.grpClose.SuspendLayout()
        Me.grpBank.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpAutoBackup.SuspendLayout()
        Me.grpDemand.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 23)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "会社名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpTax
        '
        Me.grpTax.Controls.Add(Me.cboTaxRound)
        Me.grpTax.Controls.Add(Me.Label14)
        Me.grpTax.Location = New System.Drawing.Point(7, 251)
        Me.grpTax.Margin = New System.Windows.Forms.Padding(4)
        Me.grpTax.Name = "grpTax"
        Me.grpTax.Padding = New System.Windows.Forms.Padding(4)
        Me.grpTax.Size = New System.Drawing.Size(195, 89)
        Me.grpTax.TabIndex = 7
        Me.grpTax.TabStop = False
        Me.grpTax.Text = "消費税"
        '
        'cboTaxRound
        '
        Me.cboTaxRound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTaxRound.FormattingEnabled = True
        Me.cboTaxRound.Location = New System.Drawing.Point(92, 35)
        Me.cboTaxRound.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTaxRound.Name = "cboTaxRound"
        Me.cboTaxRound.Size = New System.Drawing.Size(88, 23)
        Me.cboTaxRound.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(9, 35)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 23)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "端数処理"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(256, 124)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 23)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "FAX番号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboBankClass1
        '
        Me.cboBankClass1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBankClass1.FormattingEnabled = True
        Me.cboBankClass1.Location = New System.Drawing.Point(92, 51)
        Me.cboBankClass1.Margin = New System.Windows.Forms.Padding(4)
        Me.cboBankClass1.Name = "cboBankClass1"
        Me.cboBankClass1.Size = New System.Drawing.Size(107, 23)
        Me.cboBankClass1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(9, 19)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 23)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "銀行1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpClose
        '
        Me.grpClose.Controls.Add(Me.txtDemandDay)
        Me.grpClose.Controls.Add(Me.txtEndDate)
        Me.grpClose.Controls.Add(Me.txtStartDate)
        Me.grpClose.Controls.Add(Me.Label6)
        Me.grpClose.Controls.Add(Me.Label9)
        Me.grpClose.Controls.Add(Me.Label8)
        Me.grpClose.Location = New System.Drawing.Point(210, 251)
        Me.grpClose.Margin = New System.Windows.Forms.Padding(4)
        Me.grpClose.Name = "grpClose"
        Me.grpClose.Padding = New System.Windows.Forms.Padding(4)
        Me.grpClose.Size = New System.Drawing.Size(320, 89)
        Me.grpClose.TabIndex = 8
        Me.grpClose.TabStop = False
        Me.grpClose.Text = "会計期間"
        '
        'txtDemandDay
        '
        Me.txtDemandDay.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtDemandDay.inpExButtonName = "InpExButton"
        Me.txtDemandDay.inpExButtonSize = 0!
        Me.txtDemandDay.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtDemandDay.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtDemandDay.inpExInvalidCharacter = New Char(-1) {}
        Me.txtDemandDay.inpExLength = New Decimal(New Integer() {20, 0, 0, 65536})
        Me.txtDemandDay.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtDemandDay.inpExMode = InputEx.InputEx.eInputMode.Number
        Me.txtDemandDay.inpExReadOnly = False
        Me.txtDemandDay.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtDemandDay.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtDemandDay.inpExTextChange = False
        Me.txtDemandDay.inpExValue = "0"
        Me.txtDemandDay.Location = New System.Drawing.Point(69, 50)
        Me.txtDemandDay.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDemandDay.Name = "txtDemandDay"
        Me.txtDemandDay.Size = New System.Drawing.Size(84, 23)
        Me.txtDemandDay.TabIndex = 1
        '
        'txtEndDate
        '
        Me.txtEndDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndDate.inpExButtonName = "InpExButton"
        Me.txtEndDate.inpExButtonSize = 0!
        Me.txtEndDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtEndDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtEndDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtEndDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndDate.inpExMode = InputEx.InputEx.eInputMode.Date
        Me.txtEndDate.inpExReadOnly = False
        Me.txtEndDate.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtEndDate.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtEndDate.inpExTextChange = False
        Me.txtEndDate.inpExValue = ""
        Me.txtEndDate.Location = New System.Drawing.Point(197, 19)
        Me.txtEndDate.Margin = New System.Windows.Forms.Padding(5)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(112, 22)
        Me.txtEndDate.TabIndex = 2
        '
        'txtStartDate
        '
        Me.txtStartDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartDate.inpExButtonName = "InpExButton"
        Me.txtStartDate.inpExButtonSize = 0!
        Me.txtStartDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtStartDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtStartDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtStartDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.Date
        Me.txtStartDate.inpExReadOnly = False
        Me.txtStartDate.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtStartDate.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtStartDate.inpExTextChange = False
        Me.txtStartDate.inpExValue = ""
        Me.txtStartDate.Location = New System.Drawing.Point(69, 19)
        Me.txtStartDate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(97, 23)
        Me.txtStartDate.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(166, 23)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 15)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "～"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(8, 50)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 23)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "閉め日"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 19)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 23)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "期間"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 124)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 23)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "電話番号"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpBank
        '
        Me.grpBank.Controls.Add(Me.txtBankCode1)
        Me.grpBank.Controls.Add(Me.txtBankName1)
        Me.grpBank.Controls.Add(Me.cboBankClass1)
        Me.grpBank.Controls.Add(Me.Label7)
        Me.grpBank.Location = New System.Drawing.Point(7, 156)
        Me.grpBank.Margin = New System.Windows.Forms.Padding(4)
        Me.grpBank.Name = "grpBank"
        Me.grpBank.Padding = New System.Windows.Forms.Padding(4)
        Me.grpBank.Size = New System.Drawing.Size(523, 87)
        Me.grpBank.TabIndex = 6
        Me.grpBank.TabStop = False
        Me.grpBank.Text = "取引銀行"
        '
        'txtBankCode1
        '
        Me.txtBankCode1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtBankCode1.inpExButtonName = "InpExButton"
        Me.txtBankCode1.inpExButtonSize = 0!
        Me.txtBankCode1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtBankCode1.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtBankCode1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtBankCode1.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtBankCode1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtBankCode1.inpExMode = InputEx.InputEx.eInputMode.AllCharacters
        Me.txtBankCode1.inpExReadOnly = False
        Me.txtBankCode1.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtBankCode1.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtBankCode1.inpExTextChange = False
        Me.txtBankCode1.inpExValue = ""
        Me.txtBankCode1.Location = New System.Drawing.Point(203, 51)
        Me.txtBankCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBankCode1.Name = "txtBankCode1"
        Me.txtBankCode1.Size = New System.Drawing.Size(307, 23)
        Me.txtBankCode1.TabIndex = 2
        '
        'txtBankName1
        '
        Me.txtBankName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBankName1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtBankName1.inpExButtonName = "InpExButton"
        Me.txtBankName1.inpExButtonSize = 0!
        Me.txtBankName1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtBankName1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBankName1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtBankName1.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtBankName1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtBankName1.inpExMode = InputEx.InputEx.eInputMode.CharactersAndNumbers
        Me.txtBankName1.inpExReadOnly = False
        Me.txtBankName1.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtBankName1.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtBankName1.inpExTextChange = False
        Me.txtBankName1.inpExValue = "txtBankName1"
        Me.txtBankName1.Location = New System.Drawing.Point(92, 19)
        Me.txtBankName1.Margin = New System.Windows.Forms.Padding(5)
        Me.txtBankName1.Name = "txtBankName1"
        Me.txtBankName1.Size = New System.Drawing.Size(418, 23)
        Me.txtBankName1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(16, 41)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 23)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "住所"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboStockItemCodeMode)
        Me.GroupBox1.Controls.Add(Me.cboTaxInput)
        Me.GroupBox1.Controls.Add(Me.cboSlipCodeMode)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 348)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(260, 133)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "入力モード"
        '
        'cboStockItemCodeMode
        '
        Me.cboStockItemCodeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStockItemCodeMode.FormattingEnabled = True
        Me.cboStockItemCodeMode.Location = New System.Drawing.Point(114, 99)
        Me.cboStockItemCodeMode.Margin = New System.Windows.Forms.Padding(4)
        Me.cboStockItemCodeMode.Name = "cboStockItemCodeMode"
        Me.cboStockItemCodeMode.Size = New System.Drawing.Size(121, 23)
        Me.cboStockItemCodeMode.TabIndex = 3
        '
        'cboTaxInput
        '
        Me.cboTaxInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTaxInput.FormattingEnabled = True
        Me.cboTaxInput.Location = New System.Drawing.Point(114, 19)
        Me.cboTaxInput.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTaxInput.Name = "cboTaxInput"
        Me.cboTaxInput.Size = New System.Drawing.Size(121, 23)
        Me.cboTaxInput.TabIndex = 0
        '
        'cboSlipCodeMode
        '
        Me.cboSlipCodeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSlipCodeMode.FormattingEnabled = True
        Me.cboSlipCodeMode.Location = New System.Drawing.Point(114, 59)
        Me.cboSlipCodeMode.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSlipCodeMode.Name = "cboSlipCodeMode"
        Me.cboSlipCodeMode.Size = New System.Drawing.Size(121, 23)
        Me.cboSlipCodeMode.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(9, 99)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 23)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "商品管理番号"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(9, 59)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 23)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "売上伝票番号入力"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(9, 19)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 23)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "課税モード"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtName
        '
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtName.inpExButtonName = "InpExButton"
        Me.txtName.inpExButtonSize = 0!
        Me.txtName.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtName.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.inpExInvalidCharacter = New Char(-1) {}
        Me.txtName.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtName.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtName.inpExMode = InputEx.InputEx.eInputMode.CharactersAndNumbers
        Me.txtName.inpExReadOnly = False
        Me.txtName.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtName.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtName.inpExTextChange = False
        Me.txtName.inpExValue = "txtName"
        Me.txtName.Location = New System.Drawing.Point(99, 11)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(420, 23)
        Me.txtName.TabIndex = 0
        '
        'txtZipCode
        '
        Me.txtZipCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtZipCode.inpExButtonName = "InpExButton"
        Me.txtZipCode.inpExButtonSize = 10.0!
        Me.txtZipCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtZipCode.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtZipCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtZipCode.inpExLength = New Decimal(New Integer() {80, 0, 0, 65536})
        Me.txtZipCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtZipCode.inpExMode = InputEx.InputEx.eInputMode.CharactersAndNumbers
        Me.txtZipCode.inpExReadOnly = False
        Me.txtZipCode.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtZipCode.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtZipCode.inpExTextChange = False
        Me.txtZipCode.inpExValue = ""
        Me.txtZipCode.Location = New System.Drawing.Point(99, 41)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(149, 23)
        Me.txtZipCode.TabIndex = 1
        '
        'txtAddress1
        '
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAddress1.inpExButtonName = "InpExButton"
        Me.txtAddress1.inpExButtonSize = 0!
        Me.txtAddress1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtAddress1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAddress1.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtAddress1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAddress1.inpExMode = InputEx.InputEx.eInputMode.CharactersAndNumbers
        Me.txtAddress1.inpExReadOnly = False
        Me.txtAddress1.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtAddress1.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtAddress1.inpExTextChange = False
        Me.txtAddress1.inpExValue = "txtAddress1"
        Me.txtAddress1.Location = New System.Drawing.Point(99, 69)
        Me.txtAddress1.Margin = New System.Windows.Forms.Padding(5)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(420, 23)
        Me.txtAddress1.TabIndex = 2
        '
        'txtAddress2
        '
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtAddress2.inpExButtonName = "InpExButton"
        Me.txtAddress2.inpExButtonSize = 0!
        Me.txtAddress2.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtAddress2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtAddress2.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtAddress2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtAddress2.inpExMode = InputEx.InputEx.eInputMode.CharactersAndNumbers
        Me.txtAddress2.inpExReadOnly = False
        Me.txtAddress2.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtAddress2.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtAddress2.inpExTextChange = False
        Me.txtAddress2.inpExValue = "txtAddress2"
        Me.txtAddress2.Location = New System.Drawing.Point(99, 95)
        Me.txtAddress2.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(418, 23)
        Me.txtAddress2.TabIndex = 3
        '
        'txtTELNo
        '
        Me.txtTELNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTELNo.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtTELNo.inpExButtonName = "InpExButton"
        Me.txtTELNo.inpExButtonSize = 0!
        Me.txtTELNo.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtTELNo.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTELNo.inpExInvalidCharacter = New Char(-1) {}
        Me.txtTELNo.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtTELNo.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtTELNo.inpExMode = InputEx.InputEx.eInputMode.CharactersAndNumbers
        Me.txtTELNo.inpExReadOnly = False
        Me.txtTELNo.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtTELNo.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtTELNo.inpExTextChange = False
        Me.txtTELNo.inpExValue = "txtTELNo"
        Me.txtTELNo.Location = New System.Drawing.Point(99, 124)
        Me.txtTELNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTELNo.Name = "txtTELNo"
        Me.txtTELNo.Size = New System.Drawing.Size(149, 23)
        Me.txtTELNo.TabIndex = 4
        '
        'txtFaxNo
        '
        Me.txtFaxNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFaxNo.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtFaxNo.inpExButtonName = "InpExButton"
        Me.txtFaxNo.inpExButtonSize = 0!
        Me.txtFaxNo.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Default
        Me.txtFaxNo.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFaxNo.inpExInvalidCharacter = New Char(-1) {}
        Me.txtFaxNo.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtFaxNo.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtFaxNo.inpExMode = InputEx.InputEx.eInputMode.CharactersAndNumbers
        Me.txtFaxNo.inpExReadOnly = False
        Me.txtFaxNo.inpExScrollBars = InputEx.InputEx.eScrollBars.Default
        Me.txtFaxNo.inpExSelectText = InputEx.InputEx.eSign.Default
        Me.txtFaxNo.inpExTextChange = False
        Me.txtFaxNo.inpExValue = "txtFaxNo"
        Me.txtFaxNo.Location = New System.Drawing.Point(337, 124)
        Me.txtFaxNo.Margin = New System.Windows.Forms.Padding(5)
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Size = New System.Drawing.Size(180, 23)
        Me.txtFaxNo.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboSlipSize)
        Me.GroupBox2.Controls.Add(Me.lblSlipSize)
        Me.GroupBox2.Location = New System.Drawing.Point(279, 348)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(251, 52)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "売上伝票サイズ"
        '
        'cboSlipSize
        '
        Me.cboSlipSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSlipSize.FormattingEnabled = True
        Me.cboSlipSize.Location = New System.Drawing.Point(122, 19)
        Me.cboSlipSize.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSlipSize.Name = "cboSlipSize"
        Me.cboSlipSize.Size = New System.Drawing.Size(113, 23)
        Me.cboSlipSize.TabIndex = 47
        '
        'lblSlipSize
        '
        Me.lblSlipSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSlipSize.ForeColor = System.Drawing.Color.White
        Me.lblSlipSize.Location = New System.Drawing.Point(17, 19)
        Me.lblSlipSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSlipSize.Name = "lblSlipSize"
        Me.lblSlipSize.Size = New System.Drawing.Size(106, 23)
        Me.lblSlipSize.TabIndex = 48
        Me.lblSlipSize.Text = "用紙サイズ"
        Me.lblSlipSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpAutoBackup
        '
        Me.grpAutoBackup.Controls.Add(Me.chkDayBackup)
        Me.grpAutoBackup.Controls.Add(Me.chkAutoBackup)
        Me.grpAutoBackup.Location = New System.Drawing.Point(7, 488)
        Me.grpAutoBackup.Name = "grpAutoBackup"
        Me.grpAutoBackup.Size = New System.Drawing.Size(260, 75)
        Me.grpAutoBackup.TabIndex = 12
        Me.grpAutoBackup.TabStop = False
        Me.grpAutoBackup.Text = "自動バックアップ"
        '
        'chkDayBackup
        '
        Me.chkDayBackup.AutoSize = True
        Me.chkDayBackup.Location = New System.Drawing.Point(54, 49)
        Me.chkDayBackup.Name = "chkDayBackup"
        Me.chkDayBackup.Size = New System.Drawing.Size(170, 19)
        Me.chkDayBackup.TabIndex = 49
        Me.chkDayBackup.Text = "日付別にバックアップする"
        Me.chkDayBackup.UseVisualStyleBackColor = True
        '
        'chkAutoBackup
        '
        Me.chkAutoBackup.AutoSize = True
        Me.chkAutoBackup.Location = New System.Drawing.Point(31, 21)
        Me.chkAutoBackup.Name = "chkAutoBackup"
        Me.chkAutoBackup.Size = New System.Drawing.Size(211, 19)
        Me.chkAutoBackup.TabIndex = 48
        Me.chkAutoBackup.Text = "起動時に自動バックアップをする"
        Me.chkAutoBackup.UseVisualStyleBackColor = True
        '
        'grpDemand
        '
        Me.grpDemand.Controls.Add(Me.chkMoney)
        Me.grpDemand.Controls.Add(Me.cboDate)
        Me.grpDemand.Controls.Add(Me.Label12)
        Me.grpDemand.Location = New System.Drawing.Point(279, 408)
        Me.grpDemand.Name = "grpDemand"
        Me.grpDemand.Size = New System.Drawing.Size(250, 101)
        Me.grpDemand.TabIndex = 11
        Me.grpDemand.TabStop = False
        Me.grpDemand.Text = "請求書"
        '
        'cboDate
        '
        Me.cboDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDate.FormattingEnabled = True
        Me.cboDate.Location = New System.Drawing.Point(120, 27)
        Me.cboDate.Margin = New System.Windows.Forms.Padding(4)
        Me.cboDate.Name = "cboDate"
        Me.cboDate.Size = New System.Drawing.Size(113, 23)
        Me.cboDate.TabIndex = 49
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(15, 27)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 23)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "日付表示"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkMoney
        '
        Me.chkMoney.AutoSize = True
        Me.chkMoney.Location = New System.Drawing.Point(35, 65)
        Me.chkMoney.Name = "chkMoney"
        Me.chkMoney.Size = New System.Drawing.Size(151, 19)
        Me.chkMoney.TabIndex = 51
        Me.chkMoney.Text = "入金明細を表示する"
        Me.chkMoney.UseVisualStyleBackColor = True
        '
        'frmCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(533, 574)
        Me.Controls.Add(Me.grpDemand)
        Me.Controls.Add(Me.grpAutoBackup)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtFaxNo)
        Me.Controls.Add(Me.txtTELNo)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.txtZipCode)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.grpTax)
        Me.Controls.Add(Me.grpClose)
        Me.Controls.Add(Me.grpBank)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompany"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "会社基本情報"
        Me.grpTax.ResumeLayout(False)
        Me.grpClose.ResumeLayout(False)
        Me.grpClose.PerformLayout()
        Me.grpBank.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.grpAutoBackup.ResumeLayout(False)
        Me.grpAutoBackup.PerformLayout()
        Me.grpDemand.ResumeLayout(False)
        Me.grpDemand.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpTax As System.Windows.Forms.GroupBox
    Friend WithEvents cboTaxRound As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboBankClass1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpClose As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grpBank As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboStockItemCodeMode As System.Windows.Forms.ComboBox
    Friend WithEvents cboTaxInput As System.Windows.Forms.ComboBox
    Friend WithEvents cboSlipCodeMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtName As InputEx.InputEx
    Friend WithEvents txtZipCode As InputEx.InputEx
    Friend WithEvents txtAddress1 As InputEx.InputEx
    Friend WithEvents txtAddress2 As InputEx.InputEx
    Friend WithEvents txtTELNo As InputEx.InputEx
    Friend WithEvents txtFaxNo As InputEx.InputEx
    Friend WithEvents txtBankName1 As InputEx.InputEx
    Friend WithEvents txtBankCode1 As InputEx.InputEx
    Friend WithEvents txtDemandDay As InputEx.InputEx
    Friend WithEvents txtEndDate As InputEx.InputEx
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboSlipSize As System.Windows.Forms.ComboBox
    Friend WithEvents lblSlipSize As System.Windows.Forms.Label
    Friend WithEvents grpAutoBackup As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoBackup As System.Windows.Forms.CheckBox
    Friend WithEvents chkDayBackup As System.Windows.Forms.CheckBox
    Friend WithEvents grpDemand As System.Windows.Forms.GroupBox
    Friend WithEvents chkMoney As System.Windows.Forms.CheckBox
    Friend WithEvents cboDate As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
