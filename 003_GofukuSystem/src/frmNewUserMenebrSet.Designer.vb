<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewUserMenebrSet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewUserMenebrSet))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdFilterOff = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdGridSet = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChageMenberCode = New InputEx.InputEx()
        Me.lblChageMenberName = New System.Windows.Forms.Label()
        Me.cmdEntry = New System.Windows.Forms.Button()
        Me.grdFilter = New DataGridViewEx.GridViewEx()
        Me.grdList = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.grdFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdFilterOff, Me.ToolStripSeparator1, Me.cmdGridSet})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 34)
        Me.ToolStrip1.TabIndex = 90
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'cmdGridSet
        '
        Me.cmdGridSet.Image = CType(resources.GetObject("cmdGridSet.Image"), System.Drawing.Image)
        Me.cmdGridSet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGridSet.Name = "cmdGridSet"
        Me.cmdGridSet.Size = New System.Drawing.Size(31, 31)
        Me.cmdGridSet.Text = "設定"
        Me.cmdGridSet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdGridSet.ToolTipText = "一覧項目を設定します"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "担当者"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtChageMenberCode
        '
        Me.txtChageMenberCode.inpExButtonName = "cmdChageMenberCode"
        Me.txtChageMenberCode.inpExButtonSize = 20.0!
        Me.txtChageMenberCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtChageMenberCode.inpExMode = InputEx.InputEx.eInputMode.OnlyNumber
        Me.txtChageMenberCode.Location = New System.Drawing.Point(87, 38)
        Me.txtChageMenberCode.Name = "txtChageMenberCode"
        Me.txtChageMenberCode.Size = New System.Drawing.Size(101, 23)
        Me.txtChageMenberCode.TabIndex = 0
        '
        'lblChageMenberName
        '
        Me.lblChageMenberName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblChageMenberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChageMenberName.Location = New System.Drawing.Point(192, 38)
        Me.lblChageMenberName.Name = "lblChageMenberName"
        Me.lblChageMenberName.Size = New System.Drawing.Size(185, 23)
        Me.lblChageMenberName.TabIndex = 4
        Me.lblChageMenberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdEntry
        '
        Me.cmdEntry.Location = New System.Drawing.Point(385, 36)
        Me.cmdEntry.Name = "cmdEntry"
        Me.cmdEntry.Size = New System.Drawing.Size(150, 26)
        Me.cmdEntry.TabIndex = 1
        Me.cmdEntry.Text = "選択行に登録"
        Me.cmdEntry.UseVisualStyleBackColor = True
        '
        'grdFilter
        '
        Me.grdFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFilter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFilter.Location = New System.Drawing.Point(0, 68)
        Me.grdFilter.Name = "grdFilter"
        Me.grdFilter.RowTemplate.Height = 21
        Me.grdFilter.Size = New System.Drawing.Size(1000, 39)
        Me.grdFilter.TabIndex = 5
        '
        'grdList
        '
        Me.grdList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdList.Location = New System.Drawing.Point(0, 107)
        Me.grdList.Name = "grdList"
        Me.grdList.RowTemplate.Height = 21
        Me.grdList.Size = New System.Drawing.Size(1000, 400)
        Me.grdList.TabIndex = 2
        '
        'frmNewUserMenebrSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 507)
        Me.Controls.Add(Me.grdList)
        Me.Controls.Add(Me.grdFilter)
        Me.Controls.Add(Me.cmdEntry)
        Me.Controls.Add(Me.lblChageMenberName)
        Me.Controls.Add(Me.txtChageMenberCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmNewUserMenebrSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "担当者登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.grdFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdFilterOff As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdGridSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtChageMenberCode As InputEx.InputEx
    Friend WithEvents lblChageMenberName As System.Windows.Forms.Label
    Friend WithEvents cmdEntry As System.Windows.Forms.Button
    Friend WithEvents grdFilter As DataGridViewEx.GridViewEx
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
End Class
