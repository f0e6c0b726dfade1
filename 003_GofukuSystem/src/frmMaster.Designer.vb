<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaster))
        Me.ksgList = New KamoyaSolutions.KsGrid.KsGrid
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdDeleteLine = New System.Windows.Forms.ToolStripButton
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(13, 38)
        Me.ksgList.Margin = New System.Windows.Forms.Padding(4)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(353, 439)
        Me.ksgList.TabIndex = 2
        Me.ksgList.TopRow = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdDeleteLine, Me.cmdDelete, Me.cmdLineInsert, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(379, 34)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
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
        Me.cmdDelete.ToolTipText = "すべての行を削除します"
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
        'frmMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 482)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ksgList)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMaster"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ksgList As KamoyaSolutions.KsGrid.KsGrid
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdDeleteLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdLineInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
