<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayControl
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
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayControl))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdPrinter = New System.Windows.Forms.ToolStripButton
        Me.cmdPrivew = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdSupplier = New System.Windows.Forms.ToolStripButton
        Me.cmdCostry = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton
        Me.cmdLineDelete = New System.Windows.Forms.ToolStripButton
        Me.txtCode = New InputEx.InputEx
        Me.lblInfomation = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblUserCaption = New System.Windows.Forms.Label
        Me.ksgList = New KamoyaSolutions.KsGrid.KsGrid
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdPrinter, Me.cmdPrivew, Me.ToolStripSeparator1, Me.cmdSupplier, Me.cmdCostry, Me.ToolStripSeparator2, Me.cmdLineInsert, Me.cmdLineDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(815, 34)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdPrinter.Image = CType(resources.GetObject("cmdPrinter.Image"), System.Drawing.Image)
        Me.cmdPrinter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Size = New System.Drawing.Size(31, 31)
        Me.cmdPrinter.Text = "印刷"
        Me.cmdPrinter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdPrivew
        '
        Me.cmdPrivew.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdPrivew.Image = CType(resources.GetObject("cmdPrivew.Image"), System.Drawing.Image)
        Me.cmdPrivew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrivew.Name = "cmdPrivew"
        Me.cmdPrivew.Size = New System.Drawing.Size(33, 31)
        Me.cmdPrivew.Text = "ビュー"
        Me.cmdPrivew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'cmdSupplier
        '
        Me.cmdSupplier.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdSupplier.Image = CType(resources.GetObject("cmdSupplier.Image"), System.Drawing.Image)
        Me.cmdSupplier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSupplier.Name = "cmdSupplier"
        Me.cmdSupplier.Size = New System.Drawing.Size(42, 31)
        Me.cmdSupplier.Text = "仕入先"
        Me.cmdSupplier.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdCostry
        '
        Me.cmdCostry.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdCostry.Image = CType(resources.GetObject("cmdCostry.Image"), System.Drawing.Image)
        Me.cmdCostry.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCostry.Name = "cmdCostry"
        Me.cmdCostry.Size = New System.Drawing.Size(42, 31)
        Me.cmdCostry.Text = "経費先"
        Me.cmdCostry.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCostry.ToolTipText = "経費代金"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'cmdLineInsert
        '
        Me.cmdLineInsert.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdLineInsert.Image = CType(resources.GetObject("cmdLineInsert.Image"), System.Drawing.Image)
        Me.cmdLineInsert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLineInsert.Name = "cmdLineInsert"
        Me.cmdLineInsert.Size = New System.Drawing.Size(42, 31)
        Me.cmdLineInsert.Text = "列挿入"
        Me.cmdLineInsert.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdLineInsert.ToolTipText = "行挿入"
        '
        'cmdLineDelete
        '
        Me.cmdLineDelete.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdLineDelete.Image = CType(resources.GetObject("cmdLineDelete.Image"), System.Drawing.Image)
        Me.cmdLineDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLineDelete.Name = "cmdLineDelete"
        Me.cmdLineDelete.Size = New System.Drawing.Size(42, 31)
        Me.cmdLineDelete.Text = "列削除"
        Me.cmdLineDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdLineDelete.ToolTipText = "行削除"
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCode.inpExButtonName = "cmdStartCode"
        Me.txtCode.inpExButtonSize = 10
        Me.txtCode.inpExCharacterCasing = CType(1, InputEx.InputEx.eCharacterCast)
        Me.txtCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCode.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCode.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCode.inpExReadOnly = False
        Me.txtCode.inpExScrollBars = CType(0, InputEx.InputEx.eScrollBars)
        Me.txtCode.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCode.inpExTextChange = False
        Me.txtCode.inpExValue = ""
        Me.txtCode.Location = New System.Drawing.Point(65, 34)
        Me.txtCode.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(134, 23)
        Me.txtCode.TabIndex = 176
        '
        'lblInfomation
        '
        Me.lblInfomation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblInfomation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfomation.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfomation.Location = New System.Drawing.Point(520, 34)
        Me.lblInfomation.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblInfomation.Name = "lblInfomation"
        Me.lblInfomation.Size = New System.Drawing.Size(229, 23)
        Me.lblInfomation.TabIndex = 179
        Me.lblInfomation.Text = "lblInfomation"
        Me.lblInfomation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(202, 34)
        Me.lblName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(308, 23)
        Me.lblName.TabIndex = 178
        Me.lblName.Text = "lblName"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserCaption
        '
        Me.lblUserCaption.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblUserCaption.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserCaption.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblUserCaption.Location = New System.Drawing.Point(-3, 34)
        Me.lblUserCaption.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblUserCaption.Name = "lblUserCaption"
        Me.lblUserCaption.Size = New System.Drawing.Size(69, 23)
        Me.lblUserCaption.TabIndex = 177
        Me.lblUserCaption.Text = "支払先"
        Me.lblUserCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(0, 69)
        Me.ksgList.Margin = New System.Windows.Forms.Padding(4)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(1268, 496)
        Me.ksgList.TabIndex = 181
        Me.ksgList.TopRow = 0
        '
        'frmPayControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 564)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.lblInfomation)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblUserCaption)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmPayControl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "支払管理"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdPrinter As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdPrivew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSupplier As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCostry As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdLineInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdLineDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCode As InputEx.InputEx
    Friend WithEvents lblInfomation As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblUserCaption As System.Windows.Forms.Label
    Friend WithEvents ksgList As KamoyaSolutions.KsGrid.KsGrid
End Class
