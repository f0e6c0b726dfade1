<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserSearchList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserSearchList))
        Me.grdFilter = New DataGridViewEx.GridViewEx()
        Me.grdList = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdPrinter = New System.Windows.Forms.ToolStripButton()
        Me.cmdPrivew = New System.Windows.Forms.ToolStripButton()
        Me.cmdExport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdOff = New System.Windows.Forms.ToolStripButton()
        Me.cmdOn = New System.Windows.Forms.ToolStripButton()
        Me.cmdOnryOne = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdFilterOff = New System.Windows.Forms.ToolStripButton()
        Me.cmdGridSet = New System.Windows.Forms.ToolStripButton()
        Me.cmdChenge = New System.Windows.Forms.ToolStripButton()
        CType(Me.grdFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdFilter
        '
        Me.grdFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFilter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFilter.Location = New System.Drawing.Point(-2, 35)
        Me.grdFilter.Margin = New System.Windows.Forms.Padding(4)
        Me.grdFilter.Name = "grdFilter"
        Me.grdFilter.RowTemplate.Height = 21
        Me.grdFilter.Size = New System.Drawing.Size(575, 39)
        Me.grdFilter.TabIndex = 11
        '
        'grdList
        '
        Me.grdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdList.Location = New System.Drawing.Point(-2, 74)
        Me.grdList.Margin = New System.Windows.Forms.Padding(5)
        Me.grdList.Name = "grdList"
        Me.grdList.RowTemplate.Height = 21
        Me.grdList.Size = New System.Drawing.Size(575, 387)
        Me.grdList.TabIndex = 10
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdPrinter, Me.cmdPrivew, Me.cmdExport, Me.ToolStripSeparator1, Me.cmdOff, Me.cmdOn, Me.cmdOnryOne, Me.cmdChenge, Me.ToolStripSeparator2, Me.cmdFilterOff, Me.cmdGridSet})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(573, 34)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.Image = CType(resources.GetObject("cmdPrinter.Image"), System.Drawing.Image)
        Me.cmdPrinter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Size = New System.Drawing.Size(31, 31)
        Me.cmdPrinter.Text = "印刷"
        Me.cmdPrinter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrinter.ToolTipText = "プリンターに印刷します。"
        '
        'cmdPrivew
        '
        Me.cmdPrivew.Image = CType(resources.GetObject("cmdPrivew.Image"), System.Drawing.Image)
        Me.cmdPrivew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrivew.Name = "cmdPrivew"
        Me.cmdPrivew.Size = New System.Drawing.Size(33, 31)
        Me.cmdPrivew.Text = "ビュー"
        Me.cmdPrivew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrivew.ToolTipText = "印刷イメージを表示します。"
        '
        'cmdExport
        '
        Me.cmdExport.Image = CType(resources.GetObject("cmdExport.Image"), System.Drawing.Image)
        Me.cmdExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(51, 31)
        Me.cmdExport.Text = "ｴｸｽﾎﾟｰﾄ"
        Me.cmdExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdExport.ToolTipText = "データをｴｸｽﾎﾟｰﾄします。"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'cmdOff
        '
        Me.cmdOff.Image = CType(resources.GetObject("cmdOff.Image"), System.Drawing.Image)
        Me.cmdOff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOff.Name = "cmdOff"
        Me.cmdOff.Size = New System.Drawing.Size(31, 31)
        Me.cmdOff.Text = "除外"
        Me.cmdOff.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOff.ToolTipText = "すべて選択を除外します"
        '
        'cmdOn
        '
        Me.cmdOn.Image = CType(resources.GetObject("cmdOn.Image"), System.Drawing.Image)
        Me.cmdOn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOn.Name = "cmdOn"
        Me.cmdOn.Size = New System.Drawing.Size(31, 31)
        Me.cmdOn.Text = "選択"
        Me.cmdOn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOn.ToolTipText = "総てを選択します。"
        '
        'cmdOnryOne
        '
        Me.cmdOnryOne.Image = CType(resources.GetObject("cmdOnryOne.Image"), System.Drawing.Image)
        Me.cmdOnryOne.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOnryOne.Name = "cmdOnryOne"
        Me.cmdOnryOne.Size = New System.Drawing.Size(31, 31)
        Me.cmdOnryOne.Text = "重複"
        Me.cmdOnryOne.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOnryOne.ToolTipText = "重複を除外します"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'cmdFilterOff
        '
        Me.cmdFilterOff.Image = CType(resources.GetObject("cmdFilterOff.Image"), System.Drawing.Image)
        Me.cmdFilterOff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFilterOff.Name = "cmdFilterOff"
        Me.cmdFilterOff.Size = New System.Drawing.Size(31, 31)
        Me.cmdFilterOff.Text = "解除"
        Me.cmdFilterOff.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdFilterOff.ToolTipText = "フィルターを解除します"
        '
        'cmdGridSet
        '
        Me.cmdGridSet.Image = CType(resources.GetObject("cmdGridSet.Image"), System.Drawing.Image)
        Me.cmdGridSet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGridSet.Name = "cmdGridSet"
        Me.cmdGridSet.Size = New System.Drawing.Size(31, 31)
        Me.cmdGridSet.Text = "表設"
        Me.cmdGridSet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdGridSet.ToolTipText = "一覧項目を設定します"
        '
        'cmdChenge
        '
        Me.cmdChenge.Image = CType(resources.GetObject("cmdChenge.Image"), System.Drawing.Image)
        Me.cmdChenge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdChenge.Name = "cmdChenge"
        Me.cmdChenge.Size = New System.Drawing.Size(31, 31)
        Me.cmdChenge.Text = "入替"
        Me.cmdChenge.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdChenge.ToolTipText = "名前と連名を入れ替えます"
        '
        'frmUserSearchList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 461)
        Me.Controls.Add(Me.grdFilter)
        Me.Controls.Add(Me.grdList)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmUserSearchList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "検索結果一覧"
        CType(Me.grdFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdFilter As DataGridViewEx.GridViewEx
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdFilterOff As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdGridSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdPrinter As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdPrivew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdOff As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdOn As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdOnryOne As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdChenge As System.Windows.Forms.ToolStripButton
End Class
