<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnvironSetup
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgvEnviron = New System.Windows.Forms.DataGridView
        Me.colIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCaption = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgvEnviron, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvEnviron
        '
        Me.dgvEnviron.AllowUserToAddRows = False
        Me.dgvEnviron.AllowUserToDeleteRows = False
        Me.dgvEnviron.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIndex, Me.colCaption, Me.colValue})
        Me.dgvEnviron.Location = New System.Drawing.Point(12, 12)
        Me.dgvEnviron.Name = "dgvEnviron"
        Me.dgvEnviron.RowHeadersVisible = False
        Me.dgvEnviron.Size = New System.Drawing.Size(700, 420)
        Me.dgvEnviron.TabIndex = 0
        '
        'colIndex
        '
        Me.colIndex.HeaderText = "番号"
        Me.colIndex.Name = "colIndex"
        Me.colIndex.ReadOnly = True
        Me.colIndex.Width = 50
        '
        'colCaption
        '
        Me.colCaption.HeaderText = "項目"
        Me.colCaption.Name = "colCaption"
        Me.colCaption.ReadOnly = True
        Me.colCaption.Width = 330
        '
        'colValue
        '
        Me.colValue.HeaderText = "設定値"
        Me.colValue.Name = "colValue"
        Me.colValue.Width = 300
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(476, 442)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(115, 36)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "保存"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(597, 442)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(115, 36)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "キャンセル"
        '
        'frmEnvironSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 490)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.dgvEnviron)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnvironSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "環境設定"
        CType(Me.dgvEnviron, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvEnviron As System.Windows.Forms.DataGridView
    Friend WithEvents colIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCaption As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
