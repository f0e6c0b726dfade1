<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaySlip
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
        Me.txtOutDate = New InputEx.InputEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSupplierCode = New InputEx.InputEx()
        Me.lblSupplierName = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMemo1 = New InputEx.InputEx()
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSlipTotal = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdPrint, Me.ToolStripSeparator2, Me.cmdNew, Me.cmdDeleteLine, Me.cmdDelete, Me.cmdLineInsert, Me.ToolStripSeparator1, Me.cmdList, Me.cmdSearch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(700, 34)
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
        Me.lblEntryMode.Location = New System.Drawing.Point(485, 0)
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
        Me.lblEntryDate.Location = New System.Drawing.Point(545, 0)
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
        Me.Label1.Text = "支払日"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOutDate
        '
        Me.txtOutDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOutDate.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOutDate.inpExMode = InputEx.InputEx.eInputMode.Date
        Me.txtOutDate.Location = New System.Drawing.Point(280, 44)
        Me.txtOutDate.Name = "txtOutDate"
        Me.txtOutDate.Size = New System.Drawing.Size(100, 23)
        Me.txtOutDate.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(4, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 23)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "支払先"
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
        Me.txtSupplierCode.TabIndex = 2
        '
        'lblSupplierName
        '
        Me.lblSupplierName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSupplierName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSupplierName.Location = New System.Drawing.Point(190, 72)
        Me.lblSupplierName.Name = "lblSupplierName"
        Me.lblSupplierName.Size = New System.Drawing.Size(300, 23)
        Me.lblSupplierName.TabIndex = 104
        Me.lblSupplierName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(4, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 23)
        Me.Label15.TabIndex = 105
        Me.Label15.Text = "摘要"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMemo1
        '
        Me.txtMemo1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMemo1.inpExLength = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtMemo1.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtMemo1.Location = New System.Drawing.Point(84, 100)
        Me.txtMemo1.Name = "txtMemo1"
        Me.txtMemo1.Size = New System.Drawing.Size(546, 23)
        Me.txtMemo1.TabIndex = 3
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(0, 130)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(700, 300)
        Me.ksgList.TabIndex = 4
        Me.ksgList.TopRow = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(470, 440)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 106
        Me.Label8.Text = "支払合計"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSlipTotal
        '
        Me.lblSlipTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSlipTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipTotal.Location = New System.Drawing.Point(570, 440)
        Me.lblSlipTotal.Name = "lblSlipTotal"
        Me.lblSlipTotal.Size = New System.Drawing.Size(120, 23)
        Me.lblSlipTotal.TabIndex = 107
        Me.lblSlipTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPaySlip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 470)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSlipCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOutDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSupplierCode)
        Me.Controls.Add(Me.lblSupplierName)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtMemo1)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblSlipTotal)
        Me.Controls.Add(Me.lblEntryDate)
        Me.Controls.Add(Me.lblEntryMode)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmPaySlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "支払伝票登録"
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
    Friend WithEvents txtOutDate As InputEx.InputEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierCode As InputEx.InputEx
    Friend WithEvents lblSupplierName As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMemo1 As InputEx.InputEx
    Friend WithEvents ksgList As EvrenexSolutions.KsGrid.KsGrid
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblSlipTotal As System.Windows.Forms.Label
End Class
