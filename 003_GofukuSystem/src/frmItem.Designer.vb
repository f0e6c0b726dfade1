<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItem))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdList = New System.Windows.Forms.ToolStripButton()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.lblEntryMode = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboItemUnit = New System.Windows.Forms.ComboBox()
        Me.txtItemCode = New InputEx.InputEx()
        Me.txtItemName = New InputEx.InputEx()
        Me.txtItemStckSerialNo = New InputEx.InputEx()
        Me.lblEntryDate = New System.Windows.Forms.Label()
        Me.optStockCheck0 = New System.Windows.Forms.RadioButton()
        Me.optStockCheck1 = New System.Windows.Forms.RadioButton()
        Me.grpStockCheck = New System.Windows.Forms.GroupBox()
        Me.optItemClass0 = New System.Windows.Forms.RadioButton()
        Me.optItemClass1 = New System.Windows.Forms.RadioButton()
        Me.grpItemClass = New System.Windows.Forms.GroupBox()
        Me.grpGetItem = New System.Windows.Forms.GroupBox()
        Me.optGetItemShowCheck1 = New System.Windows.Forms.RadioButton()
        Me.optGetItemShowCheck0 = New System.Windows.Forms.RadioButton()
        Me.lblItemIndex = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.grpStockCheck.SuspendLayout()
        Me.grpItemClass.SuspendLayout()
        Me.grpGetItem.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 90)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 23)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "単位"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(226, 92)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 23)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "在庫連番"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdDelete, Me.ToolStripSeparator1, Me.cmdList, Me.cmdSearch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(433, 34)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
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
        'lblEntryMode
        '
        Me.lblEntryMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryMode.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntryMode.Location = New System.Drawing.Point(230, 0)
        Me.lblEntryMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEntryMode.Name = "lblEntryMode"
        Me.lblEntryMode.Size = New System.Drawing.Size(55, 34)
        Me.lblEntryMode.TabIndex = 68
        Me.lblEntryMode.Text = "lblEntryMode"
        Me.lblEntryMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 39)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 23)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "コード"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 65)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 23)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "商品名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboItemUnit
        '
        Me.cboItemUnit.FormattingEnabled = True
        Me.cboItemUnit.Location = New System.Drawing.Point(87, 90)
        Me.cboItemUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.cboItemUnit.Name = "cboItemUnit"
        Me.cboItemUnit.Size = New System.Drawing.Size(124, 23)
        Me.cboItemUnit.TabIndex = 2
        '
        'txtItemCode
        '
        Me.txtItemCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtItemCode.inpExButtonName = "InpExButton"
        Me.txtItemCode.inpExButtonSize = 0.0!
        Me.txtItemCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
        Me.txtItemCode.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtItemCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtItemCode.inpExLength = New Decimal(New Integer() {40, 0, 0, 65536})
        Me.txtItemCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtItemCode.inpExMode = InputEx.InputEx.eInputMode.InpNumber
        Me.txtItemCode.inpExReadOnly = False
        Me.txtItemCode.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtItemCode.inpExSelectText = InputEx.InputEx.eSign.inpExNone
        Me.txtItemCode.inpExTextChange = False
        Me.txtItemCode.inpExValue = ""
        Me.txtItemCode.Location = New System.Drawing.Point(87, 39)
        Me.txtItemCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(93, 22)
        Me.txtItemCode.TabIndex = 0
        '
        'txtItemName
        '
        Me.txtItemName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtItemName.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtItemName.inpExButtonName = "InpExButton"
        Me.txtItemName.inpExButtonSize = 0.0!
        Me.txtItemName.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
        Me.txtItemName.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtItemName.inpExInvalidCharacter = New Char(-1) {}
        Me.txtItemName.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtItemName.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtItemName.inpExMode = InputEx.InputEx.eInputMode.InpAll
        Me.txtItemName.inpExReadOnly = False
        Me.txtItemName.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtItemName.inpExSelectText = InputEx.InputEx.eSign.inpExNone
        Me.txtItemName.inpExTextChange = False
        Me.txtItemName.inpExValue = "txtItemName"
        Me.txtItemName.Location = New System.Drawing.Point(87, 65)
        Me.txtItemName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(341, 22)
        Me.txtItemName.TabIndex = 1
        '
        'txtItemStckSerialNo
        '
        Me.txtItemStckSerialNo.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtItemStckSerialNo.inpExButtonName = "InpExButton"
        Me.txtItemStckSerialNo.inpExButtonSize = 0.0!
        Me.txtItemStckSerialNo.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
        Me.txtItemStckSerialNo.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtItemStckSerialNo.inpExInvalidCharacter = New Char(-1) {}
        Me.txtItemStckSerialNo.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtItemStckSerialNo.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtItemStckSerialNo.inpExMode = InputEx.InputEx.eInputMode.inpyyyymm
        Me.txtItemStckSerialNo.inpExReadOnly = False
        Me.txtItemStckSerialNo.inpExScrollBars = InputEx.InputEx.eScrollBars.None
        Me.txtItemStckSerialNo.inpExSelectText = InputEx.InputEx.eSign.inpExNone
        Me.txtItemStckSerialNo.inpExTextChange = False
        Me.txtItemStckSerialNo.inpExValue = "0"
        Me.txtItemStckSerialNo.Location = New System.Drawing.Point(309, 92)
        Me.txtItemStckSerialNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemStckSerialNo.Name = "txtItemStckSerialNo"
        Me.txtItemStckSerialNo.Size = New System.Drawing.Size(117, 22)
        Me.txtItemStckSerialNo.TabIndex = 71
        '
        'lblEntryDate
        '
        Me.lblEntryDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntryDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEntryDate.Location = New System.Drawing.Point(288, 0)
        Me.lblEntryDate.Name = "lblEntryDate"
        Me.lblEntryDate.Size = New System.Drawing.Size(145, 34)
        Me.lblEntryDate.TabIndex = 176
        Me.lblEntryDate.Text = "lblEntryDate"
        Me.lblEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optStockCheck0
        '
        Me.optStockCheck0.AutoSize = True
        Me.optStockCheck0.Location = New System.Drawing.Point(16, 22)
        Me.optStockCheck0.Margin = New System.Windows.Forms.Padding(4)
        Me.optStockCheck0.Name = "optStockCheck0"
        Me.optStockCheck0.Size = New System.Drawing.Size(49, 19)
        Me.optStockCheck0.TabIndex = 0
        Me.optStockCheck0.TabStop = True
        Me.optStockCheck0.Text = "する"
        Me.optStockCheck0.UseVisualStyleBackColor = True
        '
        'optStockCheck1
        '
        Me.optStockCheck1.AutoSize = True
        Me.optStockCheck1.Location = New System.Drawing.Point(223, 25)
        Me.optStockCheck1.Margin = New System.Windows.Forms.Padding(4)
        Me.optStockCheck1.Name = "optStockCheck1"
        Me.optStockCheck1.Size = New System.Drawing.Size(61, 19)
        Me.optStockCheck1.TabIndex = 1
        Me.optStockCheck1.TabStop = True
        Me.optStockCheck1.Text = "しない"
        Me.optStockCheck1.UseVisualStyleBackColor = True
        '
        'grpStockCheck
        '
        Me.grpStockCheck.Controls.Add(Me.optStockCheck1)
        Me.grpStockCheck.Controls.Add(Me.optStockCheck0)
        Me.grpStockCheck.Location = New System.Drawing.Point(6, 184)
        Me.grpStockCheck.Margin = New System.Windows.Forms.Padding(4)
        Me.grpStockCheck.Name = "grpStockCheck"
        Me.grpStockCheck.Padding = New System.Windows.Forms.Padding(4)
        Me.grpStockCheck.Size = New System.Drawing.Size(420, 50)
        Me.grpStockCheck.TabIndex = 5
        Me.grpStockCheck.TabStop = False
        Me.grpStockCheck.Text = "在庫確認"
        '
        'optItemClass0
        '
        Me.optItemClass0.AutoSize = True
        Me.optItemClass0.Location = New System.Drawing.Point(20, 22)
        Me.optItemClass0.Margin = New System.Windows.Forms.Padding(4)
        Me.optItemClass0.Name = "optItemClass0"
        Me.optItemClass0.Size = New System.Drawing.Size(55, 19)
        Me.optItemClass0.TabIndex = 0
        Me.optItemClass0.TabStop = True
        Me.optItemClass0.Text = "商品"
        Me.optItemClass0.UseVisualStyleBackColor = True
        '
        'optItemClass1
        '
        Me.optItemClass1.AutoSize = True
        Me.optItemClass1.Location = New System.Drawing.Point(229, 22)
        Me.optItemClass1.Margin = New System.Windows.Forms.Padding(4)
        Me.optItemClass1.Name = "optItemClass1"
        Me.optItemClass1.Size = New System.Drawing.Size(55, 19)
        Me.optItemClass1.TabIndex = 1
        Me.optItemClass1.TabStop = True
        Me.optItemClass1.Text = "加工"
        Me.optItemClass1.UseVisualStyleBackColor = True
        '
        'grpItemClass
        '
        Me.grpItemClass.Controls.Add(Me.optItemClass1)
        Me.grpItemClass.Controls.Add(Me.optItemClass0)
        Me.grpItemClass.Location = New System.Drawing.Point(6, 121)
        Me.grpItemClass.Margin = New System.Windows.Forms.Padding(4)
        Me.grpItemClass.Name = "grpItemClass"
        Me.grpItemClass.Padding = New System.Windows.Forms.Padding(4)
        Me.grpItemClass.Size = New System.Drawing.Size(420, 55)
        Me.grpItemClass.TabIndex = 4
        Me.grpItemClass.TabStop = False
        Me.grpItemClass.Text = "分類"
        '
        'grpGetItem
        '
        Me.grpGetItem.Controls.Add(Me.optGetItemShowCheck1)
        Me.grpGetItem.Controls.Add(Me.optGetItemShowCheck0)
        Me.grpGetItem.Location = New System.Drawing.Point(6, 242)
        Me.grpGetItem.Margin = New System.Windows.Forms.Padding(4)
        Me.grpGetItem.Name = "grpGetItem"
        Me.grpGetItem.Padding = New System.Windows.Forms.Padding(4)
        Me.grpGetItem.Size = New System.Drawing.Size(420, 50)
        Me.grpGetItem.TabIndex = 177
        Me.grpGetItem.TabStop = False
        Me.grpGetItem.Text = "購入商品表示"
        '
        'optGetItemShowCheck1
        '
        Me.optGetItemShowCheck1.AutoSize = True
        Me.optGetItemShowCheck1.Location = New System.Drawing.Point(223, 25)
        Me.optGetItemShowCheck1.Margin = New System.Windows.Forms.Padding(4)
        Me.optGetItemShowCheck1.Name = "optGetItemShowCheck1"
        Me.optGetItemShowCheck1.Size = New System.Drawing.Size(61, 19)
        Me.optGetItemShowCheck1.TabIndex = 1
        Me.optGetItemShowCheck1.TabStop = True
        Me.optGetItemShowCheck1.Text = "しない"
        Me.optGetItemShowCheck1.UseVisualStyleBackColor = True
        '
        'optGetItemShowCheck0
        '
        Me.optGetItemShowCheck0.AutoSize = True
        Me.optGetItemShowCheck0.Location = New System.Drawing.Point(16, 22)
        Me.optGetItemShowCheck0.Margin = New System.Windows.Forms.Padding(4)
        Me.optGetItemShowCheck0.Name = "optGetItemShowCheck0"
        Me.optGetItemShowCheck0.Size = New System.Drawing.Size(49, 19)
        Me.optGetItemShowCheck0.TabIndex = 0
        Me.optGetItemShowCheck0.TabStop = True
        Me.optGetItemShowCheck0.Text = "する"
        Me.optGetItemShowCheck0.UseVisualStyleBackColor = True
        '
        'lblItemIndex
        '
        Me.lblItemIndex.AutoSize = True
        Me.lblItemIndex.Location = New System.Drawing.Point(208, 46)
        Me.lblItemIndex.Name = "lblItemIndex"
        Me.lblItemIndex.Size = New System.Drawing.Size(82, 15)
        Me.lblItemIndex.TabIndex = 178
        Me.lblItemIndex.Text = "lblItemIndex"
        Me.lblItemIndex.Visible = False
        '
        'frmItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 298)
        Me.Controls.Add(Me.lblItemIndex)
        Me.Controls.Add(Me.grpGetItem)
        Me.Controls.Add(Me.lblEntryDate)
        Me.Controls.Add(Me.txtItemStckSerialNo)
        Me.Controls.Add(Me.txtItemName)
        Me.Controls.Add(Me.txtItemCode)
        Me.Controls.Add(Me.lblEntryMode)
        Me.Controls.Add(Me.cboItemUnit)
        Me.Controls.Add(Me.grpStockCheck)
        Me.Controls.Add(Me.grpItemClass)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品名登録"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.grpStockCheck.ResumeLayout(False)
        Me.grpStockCheck.PerformLayout()
        Me.grpItemClass.ResumeLayout(False)
        Me.grpItemClass.PerformLayout()
        Me.grpGetItem.ResumeLayout(False)
        Me.grpGetItem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEntryMode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboItemUnit As System.Windows.Forms.ComboBox
    Friend WithEvents txtItemCode As InputEx.InputEx
    Friend WithEvents txtItemName As InputEx.InputEx
    Friend WithEvents txtItemStckSerialNo As InputEx.InputEx
    Friend WithEvents lblEntryDate As System.Windows.Forms.Label
    Friend WithEvents optStockCheck0 As System.Windows.Forms.RadioButton
    Friend WithEvents optStockCheck1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpStockCheck As System.Windows.Forms.GroupBox
    Friend WithEvents optItemClass0 As System.Windows.Forms.RadioButton
    Friend WithEvents optItemClass1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpItemClass As System.Windows.Forms.GroupBox
    Friend WithEvents grpGetItem As System.Windows.Forms.GroupBox
    Friend WithEvents optGetItemShowCheck1 As System.Windows.Forms.RadioButton
    Friend WithEvents optGetItemShowCheck0 As System.Windows.Forms.RadioButton
    Friend WithEvents lblItemIndex As System.Windows.Forms.Label
End Class
