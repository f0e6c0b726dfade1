<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockedSlip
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
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdDeleteLine = New System.Windows.Forms.ToolStripButton()
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdList = New System.Windows.Forms.ToolStripButton()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.lblEntryMode = New System.Windows.Forms.Label()
        Me.lblEntryDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtStockItemDate = New InputEx.InputEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSupplierCode = New InputEx.InputEx()
        Me.lblSupplierName = New System.Windows.Forms.Label()
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdDeleteLine, Me.cmdDelete, Me.cmdLineInsert, Me.ToolStripSeparator1, Me.cmdList, Me.cmdSearch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(960, 34)
        Me.ToolStrip1.TabIndex = 50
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
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 23)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "在庫日"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtStockItemDate
        '
        Me.txtStockItemDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStockItemDate.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStockItemDate.inpExMode = InputEx.InputEx.eInputMode.Date
        Me.txtStockItemDate.Location = New System.Drawing.Point(84, 44)
        Me.txtStockItemDate.Name = "txtStockItemDate"
        Me.txtStockItemDate.Size = New System.Drawing.Size(100, 23)
        Me.txtStockItemDate.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(200, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 23)
        Me.Label3.TabIndex = 102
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
        Me.txtSupplierCode.Location = New System.Drawing.Point(280, 44)
        Me.txtSupplierCode.Name = "txtSupplierCode"
        Me.txtSupplierCode.Size = New System.Drawing.Size(100, 23)
        Me.txtSupplierCode.TabIndex = 1
        '
        'lblSupplierName
        '
        Me.lblSupplierName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSupplierName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSupplierName.Location = New System.Drawing.Point(386, 44)
        Me.lblSupplierName.Name = "lblSupplierName"
        Me.lblSupplierName.Size = New System.Drawing.Size(300, 23)
        Me.lblSupplierName.TabIndex = 103
        Me.lblSupplierName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(0, 74)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(960, 400)
        Me.ksgList.TabIndex = 2
        Me.ksgList.TopRow = 0
        '
        'frmStockedSlip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 480)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtStockItemDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSupplierCode)
        Me.Controls.Add(Me.lblSupplierName)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.lblEntryDate)
        Me.Controls.Add(Me.lblEntryMode)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmStockedSlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "在庫伝票登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDeleteLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdLineInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEntryMode As System.Windows.Forms.Label
    Friend WithEvents lblEntryDate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStockItemDate As InputEx.InputEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierCode As InputEx.InputEx
    Friend WithEvents lblSupplierName As System.Windows.Forms.Label
    Friend WithEvents ksgList As EvrenexSolutions.KsGrid.KsGrid
End Class
