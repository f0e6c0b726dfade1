<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSlipClass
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
        Me.ksgMoney = New EvrenexSolutions.KsGrid.KsGrid
        Me.ksgPay = New EvrenexSolutions.KsGrid.KsGrid
        Me.SuspendLayout()
        '
        'ksgMoney
        '
        Me.ksgMoney.Cols = 3
        Me.ksgMoney.DrawWithScrolling = True
        Me.ksgMoney.FixedCols = 0
        Me.ksgMoney.FixedRows = 0
        Me.ksgMoney.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgMoney.LeftCol = 0
        Me.ksgMoney.Location = New System.Drawing.Point(-4, 1)
        Me.ksgMoney.Margin = New System.Windows.Forms.Padding(4)
        Me.ksgMoney.Name = "ksgMoney"
        Me.ksgMoney.Rows = 3
        Me.ksgMoney.Size = New System.Drawing.Size(340, 331)
        Me.ksgMoney.TabIndex = 1
        Me.ksgMoney.TopRow = 0
        '
        'ksgPay
        '
        Me.ksgPay.Cols = 3
        Me.ksgPay.DrawWithScrolling = True
        Me.ksgPay.FixedCols = 0
        Me.ksgPay.FixedRows = 0
        Me.ksgPay.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgPay.LeftCol = 0
        Me.ksgPay.Location = New System.Drawing.Point(357, 1)
        Me.ksgPay.Margin = New System.Windows.Forms.Padding(4)
        Me.ksgPay.Name = "ksgPay"
        Me.ksgPay.Rows = 3
        Me.ksgPay.Size = New System.Drawing.Size(340, 331)
        Me.ksgPay.TabIndex = 2
        Me.ksgPay.TopRow = 0
        '
        'frmSlipClass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 340)
        Me.Controls.Add(Me.ksgPay)
        Me.Controls.Add(Me.ksgMoney)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSlipClass"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "入金・支払伝票区分"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ksgMoney As EvrenexSolutions.KsGrid.KsGrid
    Friend WithEvents ksgPay As EvrenexSolutions.KsGrid.KsGrid
End Class
