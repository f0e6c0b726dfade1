<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelect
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelect))
        Me.grpBank = New System.Windows.Forms.GroupBox
        Me.cmdTaxCalender = New System.Windows.Forms.Button
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmdColorSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdColorClear = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdSlipClass = New System.Windows.Forms.Button
        Me.cmdUserAccunt = New System.Windows.Forms.Button
        Me.cmdSalesFreeEntry = New System.Windows.Forms.Button
        Me.cmdCompanyEntry = New System.Windows.Forms.Button
        Me.cmdEnviron = New System.Windows.Forms.Button
        Me.cmdStartup = New System.Windows.Forms.Button
        Me.cmdGageSetup = New System.Windows.Forms.Button
        Me.cmdTanaoroshi = New System.Windows.Forms.Button
        Me.cmdUserSearch = New System.Windows.Forms.Button
        Me.grpSetup = New System.Windows.Forms.GroupBox
        Me.cmdEvbents = New System.Windows.Forms.Button
        Me.cmdPlanItemEntry = New System.Windows.Forms.Button
        Me.cmdCostryEntry = New System.Windows.Forms.Button
        Me.cmdItemUnit = New System.Windows.Forms.Button
        Me.cmdFamilyMenber = New System.Windows.Forms.Button
        Me.cmdJob = New System.Windows.Forms.Button
        Me.cmdHouse = New System.Windows.Forms.Button
        Me.cmdItemEntry = New System.Windows.Forms.Button
        Me.cmdMenberEntry = New System.Windows.Forms.Button
        Me.cmdDepartment = New System.Windows.Forms.Button
        Me.cmdZipEntry = New System.Windows.Forms.Button
        Me.grpEigyou = New System.Windows.Forms.GroupBox
        Me.cmdCrjitSimulation = New System.Windows.Forms.Button
        Me.cmdSalesItemList = New System.Windows.Forms.Button
        Me.cmdAllUserList = New System.Windows.Forms.Button
        Me.cmdPayControl = New System.Windows.Forms.Button
        Me.cmdYearUpdate = New System.Windows.Forms.Button
        Me.cmdStockItem = New System.Windows.Forms.Button
        Me.grpSales = New System.Windows.Forms.GroupBox
        Me.cmdRental = New System.Windows.Forms.Button
        Me.cmdSalesMonthReprt = New System.Windows.Forms.Button
        Me.cmdDemand = New System.Windows.Forms.Button
        Me.cmdSalesLedger = New System.Windows.Forms.Button
        Me.cmdMoneySlipEntry = New System.Windows.Forms.Button
        Me.cmdSalesSlipEntry = New System.Windows.Forms.Button
        Me.cmdUserEntry = New System.Windows.Forms.Button
        Me.grpZaiko = New System.Windows.Forms.GroupBox
        Me.cmdStockedList = New System.Windows.Forms.Button
        Me.cmdStockLedger = New System.Windows.Forms.Button
        Me.grpStock = New System.Windows.Forms.GroupBox
        Me.cmdStockMonthReprt = New System.Windows.Forms.Button
        Me.cmdPaySlipEntry = New System.Windows.Forms.Button
        Me.cmdStockSlipEntry = New System.Windows.Forms.Button
        Me.cmdSupplierEntry = New System.Windows.Forms.Button
        Me.lblCompayDate = New System.Windows.Forms.Label
        Me.cmdBackup = New System.Windows.Forms.Button
        Me.cmdRestore = New System.Windows.Forms.Button
        Me.cmdExport = New System.Windows.Forms.Button
        Me.grpFile = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdNewUserChageMenberEntry = New System.Windows.Forms.Button
        Me.cmdNewUserConvert = New System.Windows.Forms.Button
        Me.cmdNewUserEntry = New System.Windows.Forms.Button
        Me.grpBank.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.grpSetup.SuspendLayout()
        Me.grpEigyou.SuspendLayout()
        Me.grpSales.SuspendLayout()
        Me.grpZaiko.SuspendLayout()
        Me.grpStock.SuspendLayout()
        Me.grpFile.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpBank
        '
        Me.grpBank.Controls.Add(Me.cmdTaxCalender)
        Me.grpBank.Controls.Add(Me.cmdSlipClass)
        Me.grpBank.Controls.Add(Me.cmdUserAccunt)
        Me.grpBank.Controls.Add(Me.cmdSalesFreeEntry)
        Me.grpBank.Controls.Add(Me.cmdCompanyEntry)
        Me.grpBank.Controls.Add(Me.cmdEnviron)
        Me.grpBank.Controls.Add(Me.cmdStartup)
        Me.grpBank.Controls.Add(Me.cmdGageSetup)
        Me.grpBank.Location = New System.Drawing.Point(839, 7)
        Me.grpBank.Margin = New System.Windows.Forms.Padding(4)
        Me.grpBank.Name = "grpBank"
        Me.grpBank.Padding = New System.Windows.Forms.Padding(4)
        Me.grpBank.Size = New System.Drawing.Size(154, 534)
        Me.grpBank.TabIndex = 19
        Me.grpBank.TabStop = False
        Me.grpBank.Text = "システム設定"
        '
        'cmdTaxCalender
        '
        Me.cmdTaxCalender.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdTaxCalender.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTaxCalender.Location = New System.Drawing.Point(12, 273)
        Me.cmdTaxCalender.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTaxCalender.Name = "cmdTaxCalender"
        Me.cmdTaxCalender.Size = New System.Drawing.Size(130, 35)
        Me.cmdTaxCalender.TabIndex = 14
        Me.cmdTaxCalender.Text = "消費税率設定"
        Me.cmdTaxCalender.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdColorSelect, Me.cmdColorClear})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 48)
        '
        'cmdColorSelect
        '
        Me.cmdColorSelect.Name = "cmdColorSelect"
        Me.cmdColorSelect.Size = New System.Drawing.Size(124, 22)
        Me.cmdColorSelect.Text = "色の設定"
        '
        'cmdColorClear
        '
        Me.cmdColorClear.Name = "cmdColorClear"
        Me.cmdColorClear.Size = New System.Drawing.Size(124, 22)
        Me.cmdColorClear.Text = "色の解除"
        '
        'cmdSlipClass
        '
        Me.cmdSlipClass.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdSlipClass.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSlipClass.Location = New System.Drawing.Point(12, 151)
        Me.cmdSlipClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSlipClass.Name = "cmdSlipClass"
        Me.cmdSlipClass.Size = New System.Drawing.Size(130, 35)
        Me.cmdSlipClass.TabIndex = 13
        Me.cmdSlipClass.Text = "入出金区分登録"
        Me.cmdSlipClass.UseVisualStyleBackColor = True
        '
        'cmdUserAccunt
        '
        Me.cmdUserAccunt.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdUserAccunt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUserAccunt.Location = New System.Drawing.Point(12, 359)
        Me.cmdUserAccunt.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdUserAccunt.Name = "cmdUserAccunt"
        Me.cmdUserAccunt.Size = New System.Drawing.Size(130, 35)
        Me.cmdUserAccunt.TabIndex = 12
        Me.cmdUserAccunt.Text = "ﾕｰｻﾞｱｶｳﾝﾄ設定"
        Me.cmdUserAccunt.UseVisualStyleBackColor = True
        '
        'cmdSalesFreeEntry
        '
        Me.cmdSalesFreeEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdSalesFreeEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalesFreeEntry.Location = New System.Drawing.Point(12, 108)
        Me.cmdSalesFreeEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSalesFreeEntry.Name = "cmdSalesFreeEntry"
        Me.cmdSalesFreeEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdSalesFreeEntry.TabIndex = 11
        Me.cmdSalesFreeEntry.Text = "ローン料率登録"
        Me.cmdSalesFreeEntry.UseVisualStyleBackColor = True
        '
        'cmdCompanyEntry
        '
        Me.cmdCompanyEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdCompanyEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCompanyEntry.Location = New System.Drawing.Point(12, 22)
        Me.cmdCompanyEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCompanyEntry.Name = "cmdCompanyEntry"
        Me.cmdCompanyEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdCompanyEntry.TabIndex = 10
        Me.cmdCompanyEntry.Text = "会社情報登録"
        Me.cmdCompanyEntry.UseVisualStyleBackColor = True
        '
        'cmdEnviron
        '
        Me.cmdEnviron.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdEnviron.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnviron.Location = New System.Drawing.Point(12, 486)
        Me.cmdEnviron.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdEnviron.Name = "cmdEnviron"
        Me.cmdEnviron.Size = New System.Drawing.Size(130, 35)
        Me.cmdEnviron.TabIndex = 9
        Me.cmdEnviron.Text = "環境設定"
        Me.cmdEnviron.UseVisualStyleBackColor = True
        '
        'cmdStartup
        '
        Me.cmdStartup.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStartup.Location = New System.Drawing.Point(12, 316)
        Me.cmdStartup.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdStartup.Name = "cmdStartup"
        Me.cmdStartup.Size = New System.Drawing.Size(130, 35)
        Me.cmdStartup.TabIndex = 8
        Me.cmdStartup.Text = "起動設定"
        Me.cmdStartup.UseVisualStyleBackColor = True
        '
        'cmdGageSetup
        '
        Me.cmdGageSetup.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdGageSetup.Location = New System.Drawing.Point(12, 65)
        Me.cmdGageSetup.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdGageSetup.Name = "cmdGageSetup"
        Me.cmdGageSetup.Size = New System.Drawing.Size(130, 35)
        Me.cmdGageSetup.TabIndex = 1
        Me.cmdGageSetup.Text = "寸法名登録"
        Me.cmdGageSetup.UseVisualStyleBackColor = True
        '
        'cmdTanaoroshi
        '
        Me.cmdTanaoroshi.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdTanaoroshi.Location = New System.Drawing.Point(12, 150)
        Me.cmdTanaoroshi.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTanaoroshi.Name = "cmdTanaoroshi"
        Me.cmdTanaoroshi.Size = New System.Drawing.Size(130, 35)
        Me.cmdTanaoroshi.TabIndex = 3
        Me.cmdTanaoroshi.Text = "棚卸表"
        Me.cmdTanaoroshi.UseVisualStyleBackColor = True
        '
        'cmdUserSearch
        '
        Me.cmdUserSearch.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdUserSearch.Location = New System.Drawing.Point(15, 22)
        Me.cmdUserSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdUserSearch.Name = "cmdUserSearch"
        Me.cmdUserSearch.Size = New System.Drawing.Size(130, 35)
        Me.cmdUserSearch.TabIndex = 1
        Me.cmdUserSearch.Text = "顧客検索"
        Me.cmdUserSearch.UseVisualStyleBackColor = True
        '
        'grpSetup
        '
        Me.grpSetup.Controls.Add(Me.cmdEvbents)
        Me.grpSetup.Controls.Add(Me.cmdPlanItemEntry)
        Me.grpSetup.Controls.Add(Me.cmdCostryEntry)
        Me.grpSetup.Controls.Add(Me.cmdItemUnit)
        Me.grpSetup.Controls.Add(Me.cmdFamilyMenber)
        Me.grpSetup.Controls.Add(Me.cmdJob)
        Me.grpSetup.Controls.Add(Me.cmdHouse)
        Me.grpSetup.Controls.Add(Me.cmdItemEntry)
        Me.grpSetup.Controls.Add(Me.cmdMenberEntry)
        Me.grpSetup.Controls.Add(Me.cmdDepartment)
        Me.grpSetup.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpSetup.Location = New System.Drawing.Point(671, 3)
        Me.grpSetup.Margin = New System.Windows.Forms.Padding(4)
        Me.grpSetup.Name = "grpSetup"
        Me.grpSetup.Padding = New System.Windows.Forms.Padding(4)
        Me.grpSetup.Size = New System.Drawing.Size(160, 538)
        Me.grpSetup.TabIndex = 22
        Me.grpSetup.TabStop = False
        Me.grpSetup.Text = "設定関係"
        '
        'cmdEvbents
        '
        Me.cmdEvbents.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdEvbents.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEvbents.Location = New System.Drawing.Point(16, 194)
        Me.cmdEvbents.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdEvbents.Name = "cmdEvbents"
        Me.cmdEvbents.Size = New System.Drawing.Size(130, 35)
        Me.cmdEvbents.TabIndex = 14
        Me.cmdEvbents.Text = "催事名登録"
        Me.cmdEvbents.UseVisualStyleBackColor = True
        '
        'cmdPlanItemEntry
        '
        Me.cmdPlanItemEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdPlanItemEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlanItemEntry.Location = New System.Drawing.Point(16, 363)
        Me.cmdPlanItemEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdPlanItemEntry.Name = "cmdPlanItemEntry"
        Me.cmdPlanItemEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdPlanItemEntry.TabIndex = 13
        Me.cmdPlanItemEntry.Text = "セット商品名登録"
        Me.cmdPlanItemEntry.UseVisualStyleBackColor = True
        '
        'cmdCostryEntry
        '
        Me.cmdCostryEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdCostryEntry.ForeColor = System.Drawing.Color.Black
        Me.cmdCostryEntry.Location = New System.Drawing.Point(16, 447)
        Me.cmdCostryEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCostryEntry.Name = "cmdCostryEntry"
        Me.cmdCostryEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdCostryEntry.TabIndex = 12
        Me.cmdCostryEntry.Text = "経費先登録"
        Me.cmdCostryEntry.UseVisualStyleBackColor = True
        '
        'cmdItemUnit
        '
        Me.cmdItemUnit.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdItemUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdItemUnit.Location = New System.Drawing.Point(16, 277)
        Me.cmdItemUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdItemUnit.Name = "cmdItemUnit"
        Me.cmdItemUnit.Size = New System.Drawing.Size(130, 35)
        Me.cmdItemUnit.TabIndex = 11
        Me.cmdItemUnit.Text = "商品単位名登録"
        Me.cmdItemUnit.UseVisualStyleBackColor = True
        '
        'cmdFamilyMenber
        '
        Me.cmdFamilyMenber.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdFamilyMenber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFamilyMenber.Location = New System.Drawing.Point(16, 151)
        Me.cmdFamilyMenber.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdFamilyMenber.Name = "cmdFamilyMenber"
        Me.cmdFamilyMenber.Size = New System.Drawing.Size(130, 35)
        Me.cmdFamilyMenber.TabIndex = 10
        Me.cmdFamilyMenber.Text = "続柄名登録"
        Me.cmdFamilyMenber.UseVisualStyleBackColor = True
        '
        'cmdJob
        '
        Me.cmdJob.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdJob.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJob.Location = New System.Drawing.Point(16, 65)
        Me.cmdJob.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdJob.Name = "cmdJob"
        Me.cmdJob.Size = New System.Drawing.Size(130, 35)
        Me.cmdJob.TabIndex = 9
        Me.cmdJob.Text = "職業名登録"
        Me.cmdJob.UseVisualStyleBackColor = True
        '
        'cmdHouse
        '
        Me.cmdHouse.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdHouse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHouse.Location = New System.Drawing.Point(16, 108)
        Me.cmdHouse.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdHouse.Name = "cmdHouse"
        Me.cmdHouse.Size = New System.Drawing.Size(130, 35)
        Me.cmdHouse.TabIndex = 7
        Me.cmdHouse.Text = "住居名登録"
        Me.cmdHouse.UseVisualStyleBackColor = True
        '
        'cmdItemEntry
        '
        Me.cmdItemEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdItemEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdItemEntry.Location = New System.Drawing.Point(16, 320)
        Me.cmdItemEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdItemEntry.Name = "cmdItemEntry"
        Me.cmdItemEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdItemEntry.TabIndex = 6
        Me.cmdItemEntry.Text = "商品名登録"
        Me.cmdItemEntry.UseVisualStyleBackColor = True
        '
        'cmdMenberEntry
        '
        Me.cmdMenberEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdMenberEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMenberEntry.Location = New System.Drawing.Point(16, 490)
        Me.cmdMenberEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdMenberEntry.Name = "cmdMenberEntry"
        Me.cmdMenberEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdMenberEntry.TabIndex = 5
        Me.cmdMenberEntry.Text = "従業員登録"
        Me.cmdMenberEntry.UseVisualStyleBackColor = True
        '
        'cmdDepartment
        '
        Me.cmdDepartment.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdDepartment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDepartment.Location = New System.Drawing.Point(16, 22)
        Me.cmdDepartment.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDepartment.Name = "cmdDepartment"
        Me.cmdDepartment.Size = New System.Drawing.Size(130, 35)
        Me.cmdDepartment.TabIndex = 4
        Me.cmdDepartment.Text = "部門名登録"
        Me.cmdDepartment.UseVisualStyleBackColor = True
        '
        'cmdZipEntry
        '
        Me.cmdZipEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdZipEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZipEntry.Location = New System.Drawing.Point(16, 363)
        Me.cmdZipEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdZipEntry.Name = "cmdZipEntry"
        Me.cmdZipEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdZipEntry.TabIndex = 2
        Me.cmdZipEntry.Text = "郵便番号検索"
        Me.cmdZipEntry.UseVisualStyleBackColor = True
        '
        'grpEigyou
        '
        Me.grpEigyou.Controls.Add(Me.cmdCrjitSimulation)
        Me.grpEigyou.Controls.Add(Me.cmdSalesItemList)
        Me.grpEigyou.Controls.Add(Me.cmdAllUserList)
        Me.grpEigyou.Controls.Add(Me.cmdPayControl)
        Me.grpEigyou.Controls.Add(Me.cmdYearUpdate)
        Me.grpEigyou.Controls.Add(Me.cmdUserSearch)
        Me.grpEigyou.Controls.Add(Me.cmdZipEntry)
        Me.grpEigyou.Location = New System.Drawing.Point(506, 3)
        Me.grpEigyou.Margin = New System.Windows.Forms.Padding(4)
        Me.grpEigyou.Name = "grpEigyou"
        Me.grpEigyou.Padding = New System.Windows.Forms.Padding(4)
        Me.grpEigyou.Size = New System.Drawing.Size(157, 538)
        Me.grpEigyou.TabIndex = 17
        Me.grpEigyou.TabStop = False
        Me.grpEigyou.Text = "機能関係"
        '
        'cmdCrjitSimulation
        '
        Me.cmdCrjitSimulation.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdCrjitSimulation.Location = New System.Drawing.Point(16, 317)
        Me.cmdCrjitSimulation.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCrjitSimulation.Name = "cmdCrjitSimulation"
        Me.cmdCrjitSimulation.Size = New System.Drawing.Size(130, 35)
        Me.cmdCrjitSimulation.TabIndex = 11
        Me.cmdCrjitSimulation.Text = "支払シュミレーション"
        Me.cmdCrjitSimulation.UseVisualStyleBackColor = True
        '
        'cmdSalesItemList
        '
        Me.cmdSalesItemList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdSalesItemList.Location = New System.Drawing.Point(16, 194)
        Me.cmdSalesItemList.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSalesItemList.Name = "cmdSalesItemList"
        Me.cmdSalesItemList.Size = New System.Drawing.Size(130, 35)
        Me.cmdSalesItemList.TabIndex = 10
        Me.cmdSalesItemList.Text = "販売商品一覧"
        Me.cmdSalesItemList.UseVisualStyleBackColor = True
        '
        'cmdAllUserList
        '
        Me.cmdAllUserList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdAllUserList.Location = New System.Drawing.Point(15, 151)
        Me.cmdAllUserList.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdAllUserList.Name = "cmdAllUserList"
        Me.cmdAllUserList.Size = New System.Drawing.Size(130, 35)
        Me.cmdAllUserList.TabIndex = 9
        Me.cmdAllUserList.Text = "全顧客名簿"
        Me.cmdAllUserList.UseVisualStyleBackColor = True
        '
        'cmdPayControl
        '
        Me.cmdPayControl.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdPayControl.Location = New System.Drawing.Point(16, 65)
        Me.cmdPayControl.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdPayControl.Name = "cmdPayControl"
        Me.cmdPayControl.Size = New System.Drawing.Size(130, 35)
        Me.cmdPayControl.TabIndex = 7
        Me.cmdPayControl.Text = "支払管理表"
        Me.cmdPayControl.UseVisualStyleBackColor = True
        '
        'cmdYearUpdate
        '
        Me.cmdYearUpdate.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdYearUpdate.Location = New System.Drawing.Point(16, 490)
        Me.cmdYearUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdYearUpdate.Name = "cmdYearUpdate"
        Me.cmdYearUpdate.Size = New System.Drawing.Size(130, 35)
        Me.cmdYearUpdate.TabIndex = 5
        Me.cmdYearUpdate.Text = "年次更新"
        Me.cmdYearUpdate.UseVisualStyleBackColor = True
        '
        'cmdStockItem
        '
        Me.cmdStockItem.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdStockItem.Location = New System.Drawing.Point(12, 23)
        Me.cmdStockItem.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdStockItem.Name = "cmdStockItem"
        Me.cmdStockItem.Size = New System.Drawing.Size(130, 35)
        Me.cmdStockItem.TabIndex = 1
        Me.cmdStockItem.Text = "在庫伝票登録"
        Me.cmdStockItem.UseVisualStyleBackColor = True
        '
        'grpSales
        '
        Me.grpSales.Controls.Add(Me.cmdRental)
        Me.grpSales.Controls.Add(Me.cmdSalesMonthReprt)
        Me.grpSales.Controls.Add(Me.cmdDemand)
        Me.grpSales.Controls.Add(Me.cmdSalesLedger)
        Me.grpSales.Controls.Add(Me.cmdMoneySlipEntry)
        Me.grpSales.Controls.Add(Me.cmdSalesSlipEntry)
        Me.grpSales.Controls.Add(Me.cmdUserEntry)
        Me.grpSales.Location = New System.Drawing.Point(17, 7)
        Me.grpSales.Margin = New System.Windows.Forms.Padding(4)
        Me.grpSales.Name = "grpSales"
        Me.grpSales.Padding = New System.Windows.Forms.Padding(4)
        Me.grpSales.Size = New System.Drawing.Size(153, 534)
        Me.grpSales.TabIndex = 14
        Me.grpSales.TabStop = False
        Me.grpSales.Text = "売上関係"
        '
        'cmdRental
        '
        Me.cmdRental.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdRental.Location = New System.Drawing.Point(11, 443)
        Me.cmdRental.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRental.Name = "cmdRental"
        Me.cmdRental.Size = New System.Drawing.Size(130, 35)
        Me.cmdRental.TabIndex = 10
        Me.cmdRental.Text = "レンタル予約状況"
        Me.cmdRental.UseVisualStyleBackColor = True
        '
        'cmdSalesMonthReprt
        '
        Me.cmdSalesMonthReprt.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdSalesMonthReprt.Location = New System.Drawing.Point(11, 280)
        Me.cmdSalesMonthReprt.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSalesMonthReprt.Name = "cmdSalesMonthReprt"
        Me.cmdSalesMonthReprt.Size = New System.Drawing.Size(130, 35)
        Me.cmdSalesMonthReprt.TabIndex = 9
        Me.cmdSalesMonthReprt.Text = "月次帳票"
        Me.cmdSalesMonthReprt.UseVisualStyleBackColor = True
        '
        'cmdDemand
        '
        Me.cmdDemand.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdDemand.Location = New System.Drawing.Point(11, 359)
        Me.cmdDemand.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDemand.Name = "cmdDemand"
        Me.cmdDemand.Size = New System.Drawing.Size(130, 35)
        Me.cmdDemand.TabIndex = 7
        Me.cmdDemand.Text = "請求書発行"
        Me.cmdDemand.UseVisualStyleBackColor = True
        '
        'cmdSalesLedger
        '
        Me.cmdSalesLedger.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdSalesLedger.Location = New System.Drawing.Point(11, 237)
        Me.cmdSalesLedger.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSalesLedger.Name = "cmdSalesLedger"
        Me.cmdSalesLedger.Size = New System.Drawing.Size(130, 35)
        Me.cmdSalesLedger.TabIndex = 5
        Me.cmdSalesLedger.Text = "売上元帳"
        Me.cmdSalesLedger.UseVisualStyleBackColor = True
        '
        'cmdMoneySlipEntry
        '
        Me.cmdMoneySlipEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdMoneySlipEntry.Location = New System.Drawing.Point(11, 151)
        Me.cmdMoneySlipEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdMoneySlipEntry.Name = "cmdMoneySlipEntry"
        Me.cmdMoneySlipEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdMoneySlipEntry.TabIndex = 3
        Me.cmdMoneySlipEntry.Text = "入金伝票登録"
        Me.cmdMoneySlipEntry.UseVisualStyleBackColor = True
        '
        'cmdSalesSlipEntry
        '
        Me.cmdSalesSlipEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdSalesSlipEntry.Location = New System.Drawing.Point(11, 108)
        Me.cmdSalesSlipEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSalesSlipEntry.Name = "cmdSalesSlipEntry"
        Me.cmdSalesSlipEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdSalesSlipEntry.TabIndex = 2
        Me.cmdSalesSlipEntry.Text = "売上伝票登録"
        Me.cmdSalesSlipEntry.UseVisualStyleBackColor = True
        '
        'cmdUserEntry
        '
        Me.cmdUserEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdUserEntry.Location = New System.Drawing.Point(11, 22)
        Me.cmdUserEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdUserEntry.Name = "cmdUserEntry"
        Me.cmdUserEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdUserEntry.TabIndex = 1
        Me.cmdUserEntry.Text = "顧客名登録"
        Me.cmdUserEntry.UseVisualStyleBackColor = True
        '
        'grpZaiko
        '
        Me.grpZaiko.Controls.Add(Me.cmdTanaoroshi)
        Me.grpZaiko.Controls.Add(Me.cmdStockedList)
        Me.grpZaiko.Controls.Add(Me.cmdStockItem)
        Me.grpZaiko.Location = New System.Drawing.Point(178, 343)
        Me.grpZaiko.Margin = New System.Windows.Forms.Padding(4)
        Me.grpZaiko.Name = "grpZaiko"
        Me.grpZaiko.Padding = New System.Windows.Forms.Padding(4)
        Me.grpZaiko.Size = New System.Drawing.Size(157, 198)
        Me.grpZaiko.TabIndex = 16
        Me.grpZaiko.TabStop = False
        Me.grpZaiko.Text = "在庫関係"
        '
        'cmdStockedList
        '
        Me.cmdStockedList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdStockedList.Location = New System.Drawing.Point(12, 107)
        Me.cmdStockedList.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdStockedList.Name = "cmdStockedList"
        Me.cmdStockedList.Size = New System.Drawing.Size(130, 35)
        Me.cmdStockedList.TabIndex = 2
        Me.cmdStockedList.Text = "在庫明細"
        Me.cmdStockedList.UseVisualStyleBackColor = True
        '
        'cmdStockLedger
        '
        Me.cmdStockLedger.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdStockLedger.Location = New System.Drawing.Point(16, 237)
        Me.cmdStockLedger.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdStockLedger.Name = "cmdStockLedger"
        Me.cmdStockLedger.Size = New System.Drawing.Size(130, 35)
        Me.cmdStockLedger.TabIndex = 5
        Me.cmdStockLedger.Text = "仕入元帳"
        Me.cmdStockLedger.UseVisualStyleBackColor = True
        '
        'grpStock
        '
        Me.grpStock.Controls.Add(Me.cmdStockMonthReprt)
        Me.grpStock.Controls.Add(Me.cmdStockLedger)
        Me.grpStock.Controls.Add(Me.cmdPaySlipEntry)
        Me.grpStock.Controls.Add(Me.cmdStockSlipEntry)
        Me.grpStock.Controls.Add(Me.cmdSupplierEntry)
        Me.grpStock.Location = New System.Drawing.Point(178, 7)
        Me.grpStock.Margin = New System.Windows.Forms.Padding(4)
        Me.grpStock.Name = "grpStock"
        Me.grpStock.Padding = New System.Windows.Forms.Padding(4)
        Me.grpStock.Size = New System.Drawing.Size(157, 328)
        Me.grpStock.TabIndex = 15
        Me.grpStock.TabStop = False
        Me.grpStock.Text = "仕入関係"
        '
        'cmdStockMonthReprt
        '
        Me.cmdStockMonthReprt.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdStockMonthReprt.Location = New System.Drawing.Point(16, 280)
        Me.cmdStockMonthReprt.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdStockMonthReprt.Name = "cmdStockMonthReprt"
        Me.cmdStockMonthReprt.Size = New System.Drawing.Size(130, 35)
        Me.cmdStockMonthReprt.TabIndex = 10
        Me.cmdStockMonthReprt.Text = "月次帳票"
        Me.cmdStockMonthReprt.UseVisualStyleBackColor = True
        '
        'cmdPaySlipEntry
        '
        Me.cmdPaySlipEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdPaySlipEntry.Location = New System.Drawing.Point(12, 151)
        Me.cmdPaySlipEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdPaySlipEntry.Name = "cmdPaySlipEntry"
        Me.cmdPaySlipEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdPaySlipEntry.TabIndex = 3
        Me.cmdPaySlipEntry.Text = "支払伝票登録"
        Me.cmdPaySlipEntry.UseVisualStyleBackColor = True
        '
        'cmdStockSlipEntry
        '
        Me.cmdStockSlipEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdStockSlipEntry.Location = New System.Drawing.Point(12, 108)
        Me.cmdStockSlipEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdStockSlipEntry.Name = "cmdStockSlipEntry"
        Me.cmdStockSlipEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdStockSlipEntry.TabIndex = 2
        Me.cmdStockSlipEntry.Text = "仕入伝票登録"
        Me.cmdStockSlipEntry.UseVisualStyleBackColor = True
        '
        'cmdSupplierEntry
        '
        Me.cmdSupplierEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdSupplierEntry.Location = New System.Drawing.Point(12, 22)
        Me.cmdSupplierEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSupplierEntry.Name = "cmdSupplierEntry"
        Me.cmdSupplierEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdSupplierEntry.TabIndex = 1
        Me.cmdSupplierEntry.Text = "仕入先名登録"
        Me.cmdSupplierEntry.UseVisualStyleBackColor = True
        '
        'lblCompayDate
        '
        Me.lblCompayDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCompayDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCompayDate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblCompayDate.Location = New System.Drawing.Point(0, 554)
        Me.lblCompayDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCompayDate.Name = "lblCompayDate"
        Me.lblCompayDate.Size = New System.Drawing.Size(1003, 19)
        Me.lblCompayDate.TabIndex = 23
        Me.lblCompayDate.Text = "lblCompayDate"
        '
        'cmdBackup
        '
        Me.cmdBackup.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdBackup.Location = New System.Drawing.Point(15, 23)
        Me.cmdBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.Size = New System.Drawing.Size(130, 35)
        Me.cmdBackup.TabIndex = 1
        Me.cmdBackup.Text = "バックアップ"
        Me.cmdBackup.UseVisualStyleBackColor = True
        '
        'cmdRestore
        '
        Me.cmdRestore.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdRestore.Location = New System.Drawing.Point(16, 66)
        Me.cmdRestore.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(130, 35)
        Me.cmdRestore.TabIndex = 2
        Me.cmdRestore.Text = "リストアー"
        Me.cmdRestore.UseVisualStyleBackColor = True
        '
        'cmdExport
        '
        Me.cmdExport.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdExport.Location = New System.Drawing.Point(15, 150)
        Me.cmdExport.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(130, 35)
        Me.cmdExport.TabIndex = 3
        Me.cmdExport.Text = "エクスポート"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'grpFile
        '
        Me.grpFile.Controls.Add(Me.cmdExport)
        Me.grpFile.Controls.Add(Me.cmdRestore)
        Me.grpFile.Controls.Add(Me.cmdBackup)
        Me.grpFile.Location = New System.Drawing.Point(343, 343)
        Me.grpFile.Margin = New System.Windows.Forms.Padding(4)
        Me.grpFile.Name = "grpFile"
        Me.grpFile.Padding = New System.Windows.Forms.Padding(4)
        Me.grpFile.Size = New System.Drawing.Size(155, 198)
        Me.grpFile.TabIndex = 13
        Me.grpFile.TabStop = False
        Me.grpFile.Text = "ファイル関係"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdNewUserChageMenberEntry)
        Me.GroupBox1.Controls.Add(Me.cmdNewUserConvert)
        Me.GroupBox1.Controls.Add(Me.cmdNewUserEntry)
        Me.GroupBox1.Location = New System.Drawing.Point(343, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(155, 328)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "新規客関係"
        '
        'cmdNewUserChageMenberEntry
        '
        Me.cmdNewUserChageMenberEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdNewUserChageMenberEntry.Location = New System.Drawing.Point(12, 151)
        Me.cmdNewUserChageMenberEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdNewUserChageMenberEntry.Name = "cmdNewUserChageMenberEntry"
        Me.cmdNewUserChageMenberEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdNewUserChageMenberEntry.TabIndex = 3
        Me.cmdNewUserChageMenberEntry.Text = "担当者登録"
        Me.cmdNewUserChageMenberEntry.UseVisualStyleBackColor = True
        '
        'cmdNewUserConvert
        '
        Me.cmdNewUserConvert.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdNewUserConvert.Location = New System.Drawing.Point(12, 108)
        Me.cmdNewUserConvert.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdNewUserConvert.Name = "cmdNewUserConvert"
        Me.cmdNewUserConvert.Size = New System.Drawing.Size(130, 35)
        Me.cmdNewUserConvert.TabIndex = 2
        Me.cmdNewUserConvert.Text = "外部名簿変換"
        Me.cmdNewUserConvert.UseVisualStyleBackColor = True
        '
        'cmdNewUserEntry
        '
        Me.cmdNewUserEntry.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdNewUserEntry.Location = New System.Drawing.Point(12, 22)
        Me.cmdNewUserEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdNewUserEntry.Name = "cmdNewUserEntry"
        Me.cmdNewUserEntry.Size = New System.Drawing.Size(130, 35)
        Me.cmdNewUserEntry.TabIndex = 1
        Me.cmdNewUserEntry.Text = "新規名簿登録"
        Me.cmdNewUserEntry.UseVisualStyleBackColor = True
        '
        'frmSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1003, 573)
        Me.Controls.Add(Me.lblCompayDate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpSales)
        Me.Controls.Add(Me.grpBank)
        Me.Controls.Add(Me.grpEigyou)
        Me.Controls.Add(Me.grpStock)
        Me.Controls.Add(Me.grpSetup)
        Me.Controls.Add(Me.grpZaiko)
        Me.Controls.Add(Me.grpFile)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSelect"
        Me.grpBank.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.grpSetup.ResumeLayout(False)
        Me.grpEigyou.ResumeLayout(False)
        Me.grpSales.ResumeLayout(False)
        Me.grpZaiko.ResumeLayout(False)
        Me.grpStock.ResumeLayout(False)
        Me.grpFile.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpBank As System.Windows.Forms.GroupBox
    Friend WithEvents cmdGageSetup As System.Windows.Forms.Button
    Friend WithEvents cmdTanaoroshi As System.Windows.Forms.Button
    Friend WithEvents cmdUserSearch As System.Windows.Forms.Button
    Friend WithEvents grpSetup As System.Windows.Forms.GroupBox
    Friend WithEvents cmdHouse As System.Windows.Forms.Button
    Friend WithEvents cmdItemEntry As System.Windows.Forms.Button
    Friend WithEvents cmdMenberEntry As System.Windows.Forms.Button
    Friend WithEvents cmdDepartment As System.Windows.Forms.Button
    Friend WithEvents cmdZipEntry As System.Windows.Forms.Button
    Friend WithEvents grpEigyou As System.Windows.Forms.GroupBox
    Friend WithEvents cmdStockItem As System.Windows.Forms.Button
    Friend WithEvents grpSales As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSalesLedger As System.Windows.Forms.Button
    Friend WithEvents cmdMoneySlipEntry As System.Windows.Forms.Button
    Friend WithEvents cmdSalesSlipEntry As System.Windows.Forms.Button
    Friend WithEvents cmdUserEntry As System.Windows.Forms.Button
    Friend WithEvents grpZaiko As System.Windows.Forms.GroupBox
    Friend WithEvents cmdStockedList As System.Windows.Forms.Button
    Friend WithEvents cmdStockLedger As System.Windows.Forms.Button
    Friend WithEvents grpStock As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPaySlipEntry As System.Windows.Forms.Button
    Friend WithEvents cmdStockSlipEntry As System.Windows.Forms.Button
    Friend WithEvents cmdSupplierEntry As System.Windows.Forms.Button
    Friend WithEvents lblCompayDate As System.Windows.Forms.Label
    Friend WithEvents cmdBackup As System.Windows.Forms.Button
    Friend WithEvents cmdRestore As System.Windows.Forms.Button
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents grpFile As System.Windows.Forms.GroupBox
    Friend WithEvents cmdJob As System.Windows.Forms.Button
    Friend WithEvents cmdItemUnit As System.Windows.Forms.Button
    Friend WithEvents cmdFamilyMenber As System.Windows.Forms.Button
    Friend WithEvents cmdSalesFreeEntry As System.Windows.Forms.Button
    Friend WithEvents cmdCompanyEntry As System.Windows.Forms.Button
    Friend WithEvents cmdEnviron As System.Windows.Forms.Button
    Friend WithEvents cmdStartup As System.Windows.Forms.Button
    Friend WithEvents cmdYearUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdDemand As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdNewUserChageMenberEntry As System.Windows.Forms.Button
    Friend WithEvents cmdNewUserConvert As System.Windows.Forms.Button
    Friend WithEvents cmdNewUserEntry As System.Windows.Forms.Button
    Friend WithEvents cmdUserAccunt As System.Windows.Forms.Button
    Friend WithEvents cmdCostryEntry As System.Windows.Forms.Button
    Friend WithEvents cmdSlipClass As System.Windows.Forms.Button
    Friend WithEvents cmdPayControl As System.Windows.Forms.Button
    Friend WithEvents cmdSalesMonthReprt As System.Windows.Forms.Button
    Friend WithEvents cmdStockMonthReprt As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmdColorSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdColorClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPlanItemEntry As System.Windows.Forms.Button
    Friend WithEvents cmdEvbents As System.Windows.Forms.Button
    Friend WithEvents cmdAllUserList As System.Windows.Forms.Button
    Friend WithEvents cmdSalesItemList As System.Windows.Forms.Button
    Friend WithEvents cmdRental As System.Windows.Forms.Button
    Friend WithEvents cmdCrjitSimulation As System.Windows.Forms.Button
    Friend WithEvents cmdTaxCalender As System.Windows.Forms.Button
End Class
