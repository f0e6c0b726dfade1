<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlanItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlanItem))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdList = New System.Windows.Forms.ToolStripButton()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton()
        Me.cmdDeleteLine = New System.Windows.Forms.ToolStripButton()
        Me.lblEntryMode = New System.Windows.Forms.Label()
        Me.lblEntryDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPlanCode = New InputEx.InputEx()
        Me.txtPlanName = New InputEx.InputEx()
        Me.ksgList = New KamoyaSolutions.KsGrid.KsGrid()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdDelete, Me.ToolStripSeparator1, Me.cmdList, Me.cmdSearch, Me.ToolStripSeparator2, Me.cmdLineInsert, Me.cmdDeleteLine})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(968, 34)
        Me.ToolStrip1.TabIndex = 30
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
        Me.cmdList.ToolTipText = "一覧表を標示します"
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(31, 31)
        Me.cmdSearch.Text = "検索"
        Me.cmdSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSearch.ToolTipText = "コードで検索をします"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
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
        'lblEntryMode
        '
        Me.lblEntryMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryMode.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntryMode.Location = New System.Drawing.Point(750, 0)
        Me.lblEntryMode.Name = "lblEntryMode"
        Me.lblEntryMode.Size = New System.Drawing.Size(65, 34)
        Me.lblEntryMode.TabIndex = 31
        Me.lblEntryMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(818, 0)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(150, 34)
        Me.lblEntryDate.TabIndex = 32
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1 - Label2 (項目名)
        '
        Me.subCaptionLabelSet(Me.Label1, "Label1", "コード", 3, 39)
        Me.subCaptionLabelSet(Me.Label2, "Label2", "名称", 3, 65)
        '
        'txtPlanCode
        '
        Me.txtPlanCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPlanCode.inpExLength = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtPlanCode.inpExMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
        Me.txtPlanCode.Location = New System.Drawing.Point(87, 39)
        Me.txtPlanCode.Name = "txtPlanCode"
        Me.txtPlanCode.Size = New System.Drawing.Size(120, 22)
        Me.txtPlanCode.TabIndex = 0
        '
        'txtPlanName
        '
        Me.txtPlanName.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtPlanName.inpExLength = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtPlanName.inpExMode = InputEx.InputEx.eInputMode.InpAll
        Me.txtPlanName.Location = New System.Drawing.Point(87, 65)
        Me.txtPlanName.Name = "txtPlanName"
        Me.txtPlanName.Size = New System.Drawing.Size(428, 22)
        Me.txtPlanName.TabIndex = 1
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(3, 94)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(962, 420)
        Me.ksgList.TabIndex = 2
        Me.ksgList.TopRow = 0
        '
        'frmPlanItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 518)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtPlanCode, Me.txtPlanName, Me.ksgList, Me.Label1, Me.Label2, Me.lblEntryMode, Me.lblEntryDate, Me.ToolStrip1})
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlanItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "セット商品名登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    '項目名ラベルの共通設定
    Private Sub subCaptionLabelSet(ByVal lbl As System.Windows.Forms.Label, ByVal strName As String, ByVal strText As String, ByVal intX As Integer, ByVal intY As Integer)
        lbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        lbl.ForeColor = System.Drawing.Color.White
        lbl.Location = New System.Drawing.Point(intX, intY)
        lbl.Name = strName
        lbl.Size = New System.Drawing.Size(84, 23)
        lbl.Text = strText
        lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdLineInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDeleteLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEntryMode As System.Windows.Forms.Label
    Friend WithEvents lblEntryDate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPlanCode As InputEx.InputEx
    Friend WithEvents txtPlanName As InputEx.InputEx
    Friend WithEvents ksgList As KamoyaSolutions.KsGrid.KsGrid
End Class
