<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintView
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintView))
        Me.cboPaperBin = New System.Windows.Forms.ComboBox
        Me.cboOrientation = New System.Windows.Forms.ComboBox
        Me.cboThickness = New System.Windows.Forms.ComboBox
        Me.cboPrintPaper = New System.Windows.Forms.ComboBox
        Me.cmdRefresh = New System.Windows.Forms.Button
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtPage = New System.Windows.Forms.TextBox
        Me.grpMargin = New System.Windows.Forms.GroupBox
        Me.pnlOutFrame = New System.Windows.Forms.Panel
        Me.nudLeftMargin = New System.Windows.Forms.NumericUpDown
        Me.nudRightMargin = New System.Windows.Forms.NumericUpDown
        Me.nudBottomMargin = New System.Windows.Forms.NumericUpDown
        Me.nudTopMargin = New System.Windows.Forms.NumericUpDown
        Me.pnlInFrame = New System.Windows.Forms.Panel
        Me.cboBasePaper = New System.Windows.Forms.ComboBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.optSelectPrint = New System.Windows.Forms.RadioButton
        Me.optAllPrint = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.grpPageSelect = New System.Windows.Forms.GroupBox
        Me.cboPrinterName = New System.Windows.Forms.ComboBox
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMargin.SuspendLayout()
        Me.pnlOutFrame.SuspendLayout()
        CType(Me.nudLeftMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRightMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBottomMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTopMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPageSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboPaperBin
        '
        Me.cboPaperBin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPaperBin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaperBin.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboPaperBin.FormattingEnabled = True
        Me.cboPaperBin.Location = New System.Drawing.Point(734, 240)
        Me.cboPaperBin.Name = "cboPaperBin"
        Me.cboPaperBin.Size = New System.Drawing.Size(137, 23)
        Me.cboPaperBin.TabIndex = 55
        '
        'cboOrientation
        '
        Me.cboOrientation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOrientation.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboOrientation.FormattingEnabled = True
        Me.cboOrientation.Location = New System.Drawing.Point(734, 214)
        Me.cboOrientation.Name = "cboOrientation"
        Me.cboOrientation.Size = New System.Drawing.Size(137, 23)
        Me.cboOrientation.TabIndex = 54
        '
        'cboThickness
        '
        Me.cboThickness.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboThickness.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThickness.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboThickness.FormattingEnabled = True
        Me.cboThickness.Location = New System.Drawing.Point(734, 266)
        Me.cboThickness.Name = "cboThickness"
        Me.cboThickness.Size = New System.Drawing.Size(137, 23)
        Me.cboThickness.TabIndex = 53
        '
        'cboPrintPaper
        '
        Me.cboPrintPaper.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPrintPaper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrintPaper.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboPrintPaper.FormattingEnabled = True
        Me.cboPrintPaper.Location = New System.Drawing.Point(734, 185)
        Me.cboPrintPaper.Name = "cboPrintPaper"
        Me.cboPrintPaper.Size = New System.Drawing.Size(137, 23)
        Me.cboPrintPaper.TabIndex = 52
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRefresh.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdRefresh.Location = New System.Drawing.Point(719, 472)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(102, 32)
        Me.cmdRefresh.TabIndex = 42
        Me.cmdRefresh.Text = "再表示"
        Me.cmdRefresh.UseVisualStyleBackColor = False
        '
        'BindingSource1
        '
        '
        'txtPage
        '
        Me.txtPage.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPage.Location = New System.Drawing.Point(33, 64)
        Me.txtPage.Name = "txtPage"
        Me.txtPage.Size = New System.Drawing.Size(170, 22)
        Me.txtPage.TabIndex = 4
        '
        'grpMargin
        '
        Me.grpMargin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMargin.Controls.Add(Me.pnlOutFrame)
        Me.grpMargin.Location = New System.Drawing.Point(653, 292)
        Me.grpMargin.Name = "grpMargin"
        Me.grpMargin.Size = New System.Drawing.Size(221, 174)
        Me.grpMargin.TabIndex = 56
        Me.grpMargin.TabStop = False
        Me.grpMargin.Text = "余白設定(単位：mm)"
        '
        'pnlOutFrame
        '
        Me.pnlOutFrame.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOutFrame.Controls.Add(Me.nudLeftMargin)
        Me.pnlOutFrame.Controls.Add(Me.nudRightMargin)
        Me.pnlOutFrame.Controls.Add(Me.nudBottomMargin)
        Me.pnlOutFrame.Controls.Add(Me.nudTopMargin)
        Me.pnlOutFrame.Controls.Add(Me.pnlInFrame)
        Me.pnlOutFrame.Location = New System.Drawing.Point(12, 18)
        Me.pnlOutFrame.Name = "pnlOutFrame"
        Me.pnlOutFrame.Size = New System.Drawing.Size(190, 150)
        Me.pnlOutFrame.TabIndex = 9
        '
        'nudLeftMargin
        '
        Me.nudLeftMargin.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudLeftMargin.Location = New System.Drawing.Point(3, 62)
        Me.nudLeftMargin.Name = "nudLeftMargin"
        Me.nudLeftMargin.Size = New System.Drawing.Size(44, 22)
        Me.nudLeftMargin.TabIndex = 10
        '
        'nudRightMargin
        '
        Me.nudRightMargin.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudRightMargin.Location = New System.Drawing.Point(138, 62)
        Me.nudRightMargin.Name = "nudRightMargin"
        Me.nudRightMargin.Size = New System.Drawing.Size(47, 22)
        Me.nudRightMargin.TabIndex = 11
        '
        'nudBottomMargin
        '
        Me.nudBottomMargin.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudBottomMargin.Location = New System.Drawing.Point(68, 124)
        Me.nudBottomMargin.Name = "nudBottomMargin"
        Me.nudBottomMargin.Size = New System.Drawing.Size(47, 22)
        Me.nudBottomMargin.TabIndex = 12
        '
        'nudTopMargin
        '
        Me.nudTopMargin.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudTopMargin.Location = New System.Drawing.Point(68, 3)
        Me.nudTopMargin.Name = "nudTopMargin"
        Me.nudTopMargin.Size = New System.Drawing.Size(47, 22)
        Me.nudTopMargin.TabIndex = 9
        '
        'pnlInFrame
        '
        Me.pnlInFrame.BackColor = System.Drawing.Color.White
        Me.pnlInFrame.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInFrame.Location = New System.Drawing.Point(53, 28)
        Me.pnlInFrame.Name = "pnlInFrame"
        Me.pnlInFrame.Size = New System.Drawing.Size(79, 90)
        Me.pnlInFrame.TabIndex = 7
        '
        'cboBasePaper
        '
        Me.cboBasePaper.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBasePaper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBasePaper.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboBasePaper.FormattingEnabled = True
        Me.cboBasePaper.Location = New System.Drawing.Point(734, 155)
        Me.cboBasePaper.Name = "cboBasePaper"
        Me.cboBasePaper.Size = New System.Drawing.Size(137, 23)
        Me.cboBasePaper.TabIndex = 51
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(149, 15)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(54, 43)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'optSelectPrint
        '
        Me.optSelectPrint.AutoSize = True
        Me.optSelectPrint.Location = New System.Drawing.Point(12, 43)
        Me.optSelectPrint.Name = "optSelectPrint"
        Me.optSelectPrint.Size = New System.Drawing.Size(117, 16)
        Me.optSelectPrint.TabIndex = 1
        Me.optSelectPrint.TabStop = True
        Me.optSelectPrint.Text = "ページ指定(ex.2-4)"
        Me.optSelectPrint.UseVisualStyleBackColor = True
        '
        'optAllPrint
        '
        Me.optAllPrint.AutoSize = True
        Me.optAllPrint.Checked = True
        Me.optAllPrint.Location = New System.Drawing.Point(13, 16)
        Me.optAllPrint.Name = "optAllPrint"
        Me.optAllPrint.Size = New System.Drawing.Size(76, 16)
        Me.optAllPrint.TabIndex = 0
        Me.optAllPrint.TabStop = True
        Me.optAllPrint.Text = "すべて印刷"
        Me.optAllPrint.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(653, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 23)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "給紙方法"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(653, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 23)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "用紙の向き"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(653, 266)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 23)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "用紙の厚み"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(653, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 23)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "基本サイズ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(653, 185)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 23)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "印刷サイズ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpPageSelect
        '
        Me.grpPageSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPageSelect.Controls.Add(Me.txtPage)
        Me.grpPageSelect.Controls.Add(Me.cmdPrint)
        Me.grpPageSelect.Controls.Add(Me.optSelectPrint)
        Me.grpPageSelect.Controls.Add(Me.optAllPrint)
        Me.grpPageSelect.Location = New System.Drawing.Point(661, 56)
        Me.grpPageSelect.Name = "grpPageSelect"
        Me.grpPageSelect.Size = New System.Drawing.Size(210, 93)
        Me.grpPageSelect.TabIndex = 45
        Me.grpPageSelect.TabStop = False
        Me.grpPageSelect.Text = "印刷範囲"
        '
        'cboPrinterName
        '
        Me.cboPrinterName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPrinterName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinterName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboPrinterName.FormattingEnabled = True
        Me.cboPrinterName.Location = New System.Drawing.Point(653, 12)
        Me.cboPrinterName.Name = "cboPrinterName"
        Me.cboPrinterName.Size = New System.Drawing.Size(224, 23)
        Me.cboPrinterName.TabIndex = 44
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(2, 2)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.ShowCloseButton = False
        Me.CrystalReportViewer1.ShowGroupTreeButton = False
        Me.CrystalReportViewer1.ShowPrintButton = False
        Me.CrystalReportViewer1.ShowRefreshButton = False
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(645, 502)
        Me.CrystalReportViewer1.TabIndex = 57
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'frmPrintView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 505)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.cboPaperBin)
        Me.Controls.Add(Me.cboOrientation)
        Me.Controls.Add(Me.cboThickness)
        Me.Controls.Add(Me.cboPrintPaper)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.grpMargin)
        Me.Controls.Add(Me.cboBasePaper)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.grpPageSelect)
        Me.Controls.Add(Me.cboPrinterName)
        Me.KeyPreview = True
        Me.Name = "frmPrintView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "印刷ビュー"
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMargin.ResumeLayout(False)
        Me.pnlOutFrame.ResumeLayout(False)
        CType(Me.nudLeftMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRightMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBottomMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTopMargin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPageSelect.ResumeLayout(False)
        Me.grpPageSelect.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboPaperBin As System.Windows.Forms.ComboBox
    Friend WithEvents cboOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents cboThickness As System.Windows.Forms.ComboBox
    Friend WithEvents cboPrintPaper As System.Windows.Forms.ComboBox
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents txtPage As System.Windows.Forms.TextBox
    Friend WithEvents grpMargin As System.Windows.Forms.GroupBox
    Friend WithEvents pnlOutFrame As System.Windows.Forms.Panel
    Friend WithEvents nudLeftMargin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRightMargin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudBottomMargin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTopMargin As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlInFrame As System.Windows.Forms.Panel
    Friend WithEvents cboBasePaper As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents optSelectPrint As System.Windows.Forms.RadioButton
    Friend WithEvents optAllPrint As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grpPageSelect As System.Windows.Forms.GroupBox
    Friend WithEvents cboPrinterName As System.Windows.Forms.ComboBox
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
