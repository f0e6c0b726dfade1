<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonthReport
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpReport = New System.Windows.Forms.GroupBox
        Me.optDayFinish = New System.Windows.Forms.RadioButton
        Me.optMoneyPay = New System.Windows.Forms.RadioButton
        Me.optStockFinish = New System.Windows.Forms.RadioButton
        Me.optSalesSlipList = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtStartDate = New InputEx.InputEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEndDate = New InputEx.InputEx
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdPreview = New System.Windows.Forms.Button
        Me.grpReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpReport
        '
        Me.grpReport.Controls.Add(Me.optDayFinish)
        Me.grpReport.Controls.Add(Me.optMoneyPay)
        Me.grpReport.Controls.Add(Me.optStockFinish)
        Me.grpReport.Controls.Add(Me.optSalesSlipList)
        Me.grpReport.Location = New System.Drawing.Point(12, 8)
        Me.grpReport.Name = "grpReport"
        Me.grpReport.Size = New System.Drawing.Size(396, 132)
        Me.grpReport.TabIndex = 0
        Me.grpReport.TabStop = False
        Me.grpReport.Text = "帳票"
        '
        'optDayFinish
        '
        Me.optDayFinish.AutoSize = True
        Me.optDayFinish.Checked = True
        Me.optDayFinish.Location = New System.Drawing.Point(20, 24)
        Me.optDayFinish.Name = "optDayFinish"
        Me.optDayFinish.TabIndex = 0
        Me.optDayFinish.TabStop = True
        Me.optDayFinish.Text = "日計表"
        '
        'optMoneyPay
        '
        Me.optMoneyPay.AutoSize = True
        Me.optMoneyPay.Location = New System.Drawing.Point(20, 50)
        Me.optMoneyPay.Name = "optMoneyPay"
        Me.optMoneyPay.TabIndex = 1
        Me.optMoneyPay.Text = "入出金日計表"
        '
        'optStockFinish
        '
        Me.optStockFinish.AutoSize = True
        Me.optStockFinish.Location = New System.Drawing.Point(20, 76)
        Me.optStockFinish.Name = "optStockFinish"
        Me.optStockFinish.TabIndex = 2
        Me.optStockFinish.Text = "在庫表"
        '
        'optSalesSlipList
        '
        Me.optSalesSlipList.AutoSize = True
        Me.optSalesSlipList.Location = New System.Drawing.Point(20, 102)
        Me.optSalesSlipList.Name = "optSalesSlipList"
        Me.optSalesSlipList.TabIndex = 3
        Me.optSalesSlipList.Text = "売上伝票一覧"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "期間"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtStartDate
        '
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.DATE_TEXT
        Me.txtStartDate.Location = New System.Drawing.Point(96, 152)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(130, 23)
        Me.txtStartDate.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(236, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "～"
        '
        'txtEndDate
        '
        Me.txtEndDate.inpExMode = InputEx.InputEx.eInputMode.DATE_TEXT
        Me.txtEndDate.Location = New System.Drawing.Point(266, 152)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(130, 23)
        Me.txtEndDate.TabIndex = 4
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(52, 192)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(150, 40)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdPreview
        '
        Me.cmdPreview.Location = New System.Drawing.Point(218, 192)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(150, 40)
        Me.cmdPreview.TabIndex = 6
        Me.cmdPreview.Text = "プレビュー"
        Me.cmdPreview.UseVisualStyleBackColor = True
        '
        'frmMonthReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 246)
        Me.Controls.Add(Me.grpReport)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdPreview)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMonthReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "月次帳票"
        Me.grpReport.ResumeLayout(False)
        Me.grpReport.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpReport As System.Windows.Forms.GroupBox
    Friend WithEvents optDayFinish As System.Windows.Forms.RadioButton
    Friend WithEvents optMoneyPay As System.Windows.Forms.RadioButton
    Friend WithEvents optStockFinish As System.Windows.Forms.RadioButton
    Friend WithEvents optSalesSlipList As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEndDate As InputEx.InputEx
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdPreview As System.Windows.Forms.Button
End Class
