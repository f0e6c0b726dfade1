<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupplierSlip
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdDeleteLine = New System.Windows.Forms.ToolStripButton()
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdList = New System.Windows.Forms.ToolStripButton()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.lblEntryMode = New System.Windows.Forms.Label()
        Me.lblEntryDate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSlipCode = New InputEx.InputEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSlipDate = New InputEx.InputEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSupplierSlipCode = New InputEx.InputEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSupplierCode = New InputEx.InputEx()
        Me.lblSupplierName = New System.Windows.Forms.Label()
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblInTaxPercent = New System.Windows.Forms.Label()
        Me.lblOutTaxPercent = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSlipTotal = New System.Windows.Forms.Label()
        Me.lblInTax = New System.Windows.Forms.Label()
        Me.lblOutTax = New System.Windows.Forms.Label()
        Me.lblTaxInTotal = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdPrint, Me.ToolStripSeparator2, Me.cmdNew, Me.cmdDeleteLine, Me.cmdDelete, Me.cmdLineInsert, Me.ToolStripSeparator1, Me.cmdList, Me.cmdSearch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(960, 34)
        Me.ToolStrip1.TabIndex = 50
        '
        'cmdPrint
        '
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(36, 31)
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.ToolTipText = "伝票を印刷します"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'cmdNew
        '
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(36, 31)
        Me.cmdNew.Text = "新規"
        Me.cmdNew.ToolTipText = "新規ページへ移動します"
        '
        'cmdDeleteLine
        '
        Me.cmdDeleteLine.Name = "cmdDeleteLine"
        Me.cmdDeleteLine.Size = New System.Drawing.Size(36, 31)
        Me.cmdDeleteLine.Text = "行削"
        Me.cmdDeleteLine.ToolTipText = "この行を削除します"
        '
        'cmdDelete
        '
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(36, 31)
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.ToolTipText = "画面内容を削除します"
        '
        'cmdLineInsert
        '
        Me.cmdLineInsert.Name = "cmdLineInsert"
        Me.cmdLineInsert.Size = New System.Drawing.Size(42, 31)
        Me.cmdLineInsert.Text = "行挿入"
        Me.cmdLineInsert.ToolTipText = "この行に挿入します"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'cmdList
        '
        Me.cmdList.Name = "cmdList"
        Me.cmdList.Size = New System.Drawing.Size(36, 31)
        Me.cmdList.Text = "一覧"
        Me.cmdList.ToolTipText = "一覧表を表示します"
        '
        'cmdSearch
        '
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(36, 31)
        Me.cmdSearch.Text = "検索"
        Me.cmdSearch.ToolTipText = "伝票番号で検索します"
        '
        'lblEntryMode
        '
        Me.lblEntryMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryMode.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntryMode.Location = New System.Drawing.Point(745, 0)
        Me.lblEntryMode.Name = "lblEntryMode"
        Me.lblEntryMode.Size = New System.Drawing.Size(55, 34)
        Me.lblEntryMode.TabIndex = 51
        Me.lblEntryMode.Text = "新規"
        Me.lblEntryMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(805, 0)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(150, 34)
        Me.lblEntryDate.TabIndex = 51
        Me.lblEntryDate.Text = ""
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(4, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 23)
        Me.Label5.TabIndex = 101
        Me.Label5.Text = "伝票番号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSlipCode
        '
        Me.txtSlipCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlipCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlipCode.inpExLength = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtSlipCode.inpExMode = InputEx.InputEx.eInputMode.Number
        Me.txtSlipCode.Location = New System.Drawing.Point(84, 44)
        Me.txtSlipCode.Name = "txtSlipCode"
        Me.txtSlipCode.Size = New System.Drawing.Size(100, 23)
        Me.txtSlipCode.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(200, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 23)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "仕入日"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSlipDate
        '
        Me.txtSlipDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlipDate.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlipDate.inpExMode = InputEx.InputEx.eInputMode.Date
        Me.txtSlipDate.Location = New System.Drawing.Point(280, 44)
        Me.txtSlipDate.Name = "txtSlipDate"
        Me.txtSlipDate.Size = New System.Drawing.Size(100, 23)
        Me.txtSlipDate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(400, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 23)
        Me.Label2.TabIndex = 103
        Me.Label2.Text = "仕入先伝票番号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSupplierSlipCode
        '
        Me.txtSupplierSlipCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSupplierSlipCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSupplierSlipCode.inpExLength = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtSupplierSlipCode.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtSupplierSlipCode.Location = New System.Drawing.Point(510, 44)
        Me.txtSupplierSlipCode.Name = "txtSupplierSlipCode"
        Me.txtSupplierSlipCode.Size = New System.Drawing.Size(150, 23)
        Me.txtSupplierSlipCode.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(4, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 23)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "仕入先"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSupplierCode
        '
        Me.txtSupplierCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSupplierCode.inpExButtonName = "cmdSupplierCode"
        Me.txtSupplierCode.inpExButtonSize = 20.0!
        Me.txtSupplierCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSupplierCode.inpExLength = New Decimal(New Integer() {6, 0, 0, 0})
        Me.txtSupplierCode.inpExMode = InputEx.InputEx.eInputMode.Number
        Me.txtSupplierCode.Location = New System.Drawing.Point(84, 72)
        Me.txtSupplierCode.Name = "txtSupplierCode"
        Me.txtSupplierCode.Size = New System.Drawing.Size(100, 23)
        Me.txtSupplierCode.TabIndex = 3
        '
        'lblSupplierName
        '
        Me.lblSupplierName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSupplierName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSupplierName.Location = New System.Drawing.Point(190, 72)
        Me.lblSupplierName.Name = "lblSupplierName"
        Me.lblSupplierName.Size = New System.Drawing.Size(300, 23)
        Me.lblSupplierName.TabIndex = 105
        Me.lblSupplierName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(0, 102)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(960, 380)
        Me.ksgList.TabIndex = 4
        Me.ksgList.TopRow = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(556, 492)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 106
        Me.Label8.Text = "伝票合計"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInTaxPercent
        '
        Me.lblInTaxPercent.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblInTaxPercent.ForeColor = System.Drawing.Color.White
        Me.lblInTaxPercent.Location = New System.Drawing.Point(656, 492)
        Me.lblInTaxPercent.Name = "lblInTaxPercent"
        Me.lblInTaxPercent.Size = New System.Drawing.Size(100, 23)
        Me.lblInTaxPercent.TabIndex = 107
        Me.lblInTaxPercent.Text = "内税"
        Me.lblInTaxPercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutTaxPercent
        '
        Me.lblOutTaxPercent.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblOutTaxPercent.ForeColor = System.Drawing.Color.White
        Me.lblOutTaxPercent.Location = New System.Drawing.Point(756, 492)
        Me.lblOutTaxPercent.Name = "lblOutTaxPercent"
        Me.lblOutTaxPercent.Size = New System.Drawing.Size(100, 23)
        Me.lblOutTaxPercent.TabIndex = 108
        Me.lblOutTaxPercent.Text = "外税"
        Me.lblOutTaxPercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(856, 492)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 23)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "税込合計"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSlipTotal
        '
        Me.lblSlipTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSlipTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipTotal.Location = New System.Drawing.Point(556, 515)
        Me.lblSlipTotal.Name = "lblSlipTotal"
        Me.lblSlipTotal.Size = New System.Drawing.Size(100, 23)
        Me.lblSlipTotal.TabIndex = 110
        Me.lblSlipTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInTax
        '
        Me.lblInTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblInTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInTax.Location = New System.Drawing.Point(656, 515)
        Me.lblInTax.Name = "lblInTax"
        Me.lblInTax.Size = New System.Drawing.Size(100, 23)
        Me.lblInTax.TabIndex = 111
        Me.lblInTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOutTax
        '
        Me.lblOutTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOutTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutTax.Location = New System.Drawing.Point(756, 515)
        Me.lblOutTax.Name = "lblOutTax"
        Me.lblOutTax.Size = New System.Drawing.Size(100, 23)
        Me.lblOutTax.TabIndex = 112
        Me.lblOutTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTaxInTotal
        '
        Me.lblTaxInTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTaxInTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaxInTotal.Location = New System.Drawing.Point(856, 515)
        Me.lblTaxInTotal.Name = "lblTaxInTotal"
        Me.lblTaxInTotal.Size = New System.Drawing.Size(100, 23)
        Me.lblTaxInTotal.TabIndex = 113
        Me.lblTaxInTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmSupplierSlip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 545)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSlipCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSlipDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSupplierSlipCode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSupplierCode)
        Me.Controls.Add(Me.lblSupplierName)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblInTaxPercent)
        Me.Controls.Add(Me.lblOutTaxPercent)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblSlipTotal)
        Me.Controls.Add(Me.lblInTax)
        Me.Controls.Add(Me.lblOutTax)
        Me.Controls.Add(Me.lblTaxInTotal)
        Me.Controls.Add(Me.lblEntryDate)
        Me.Controls.Add(Me.lblEntryMode)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmSupplierSlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "仕入伝票登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDeleteLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdLineInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEntryMode As System.Windows.Forms.Label
    Friend WithEvents lblEntryDate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSlipCode As InputEx.InputEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSlipDate As InputEx.InputEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierSlipCode As InputEx.InputEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierCode As InputEx.InputEx
    Friend WithEvents lblSupplierName As System.Windows.Forms.Label
    Friend WithEvents ksgList As EvrenexSolutions.KsGrid.KsGrid
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblInTaxPercent As System.Windows.Forms.Label
    Friend WithEvents lblOutTaxPercent As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSlipTotal As System.Windows.Forms.Label
    Friend WithEvents lblInTax As System.Windows.Forms.Label
    Friend WithEvents lblOutTax As System.Windows.Forms.Label
    Friend WithEvents lblTaxInTotal As System.Windows.Forms.Label
End Class
