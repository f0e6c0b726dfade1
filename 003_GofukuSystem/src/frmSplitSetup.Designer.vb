<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplitSetup))
        Me.cboSortField = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.numBlockColumn = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton
        Me.cmdLineDelete = New System.Windows.Forms.ToolStripButton
        Me.ksgList = New KamoyaSolutions.KsGrid.KsGrid
        Me.cboSortCondition = New System.Windows.Forms.ComboBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.numBlockColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboSortField
        '
        Me.cboSortField.FormattingEnabled = True
        Me.cboSortField.Location = New System.Drawing.Point(117, 556)
        Me.cboSortField.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSortField.Name = "cboSortField"
        Me.cboSortField.Size = New System.Drawing.Size(252, 23)
        Me.cboSortField.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(7, 556)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 24)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "並換"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numBlockColumn
        '
        Me.numBlockColumn.Location = New System.Drawing.Point(117, 592)
        Me.numBlockColumn.Margin = New System.Windows.Forms.Padding(4)
        Me.numBlockColumn.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numBlockColumn.Name = "numBlockColumn"
        Me.numBlockColumn.Size = New System.Drawing.Size(91, 22)
        Me.numBlockColumn.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(7, 592)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 24)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "固定列番号"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'cmdLineDelete
        '
        Me.cmdLineDelete.Image = CType(resources.GetObject("cmdLineDelete.Image"), System.Drawing.Image)
        Me.cmdLineDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLineDelete.Name = "cmdLineDelete"
        Me.cmdLineDelete.Size = New System.Drawing.Size(31, 31)
        Me.cmdLineDelete.Text = "行削"
        Me.cmdLineDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdLineDelete.ToolTipText = "この行を削除します"
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(0, 65)
        Me.ksgList.Margin = New System.Windows.Forms.Padding(4)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(497, 482)
        Me.ksgList.TabIndex = 19
        Me.ksgList.TopRow = 0
        '
        'cboSortCondition
        '
        Me.cboSortCondition.FormattingEnabled = True
        Me.cboSortCondition.Location = New System.Drawing.Point(377, 556)
        Me.cboSortCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSortCondition.Name = "cboSortCondition"
        Me.cboSortCondition.Size = New System.Drawing.Size(119, 23)
        Me.cboSortCondition.TabIndex = 26
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdLineInsert, Me.cmdLineDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(500, 34)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(-3, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(497, 29)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "表の列設定"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSplitSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 626)
        Me.Controls.Add(Me.cboSortField)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.numBlockColumn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.cboSortCondition)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplitSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSplitSetup"
        CType(Me.numBlockColumn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboSortField As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numBlockColumn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdLineInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdLineDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ksgList As KamoyaSolutions.KsGrid.KsGrid
    Friend WithEvents cboSortCondition As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
