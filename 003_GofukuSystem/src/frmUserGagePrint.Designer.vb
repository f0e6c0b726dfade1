Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserGagePrint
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
    Friend WithEvents chkGageComment As System.Windows.Forms.CheckBox

    'Windows フォーム デザイナーで必要です。
    Private components As IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkGageComment = New System.Windows.Forms.CheckBox
        Me.chkHouseMark = New System.Windows.Forms.CheckBox
        Me.lblUserCaption1 = New System.Windows.Forms.Label
        Me.cboGageName = New System.Windows.Forms.ComboBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chkGageComment
        '
        Me.chkGageComment.AutoSize = True
        Me.chkGageComment.Location = New System.Drawing.Point(4, 74)
        Me.chkGageComment.Name = "chkGageComment"
        Me.chkGageComment.Size = New System.Drawing.Size(163, 19)
        Me.chkGageComment.TabIndex = 215
        Me.chkGageComment.Text = "寸法の摘要を表示する"
        Me.chkGageComment.UseVisualStyleBackColor = True
        '
        'chkHouseMark
        '
        Me.chkHouseMark.AutoSize = True
        Me.chkHouseMark.Location = New System.Drawing.Point(4, 49)
        Me.chkHouseMark.Name = "chkHouseMark"
        Me.chkHouseMark.Size = New System.Drawing.Size(121, 19)
        Me.chkHouseMark.TabIndex = 213
        Me.chkHouseMark.Text = "家紋を表示する"
        Me.chkHouseMark.UseVisualStyleBackColor = True
        '
        'lblUserCaption1
        '
        Me.lblUserCaption1.BackColor = System.Drawing.Color.Blue
        Me.lblUserCaption1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserCaption1.ForeColor = System.Drawing.Color.White
        Me.lblUserCaption1.Location = New System.Drawing.Point(1, 9)
        Me.lblUserCaption1.Name = "lblUserCaption1"
        Me.lblUserCaption1.Size = New System.Drawing.Size(86, 23)
        Me.lblUserCaption1.TabIndex = 212
        Me.lblUserCaption1.Text = "印刷寸法欄"
        Me.lblUserCaption1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboGageName
        '
        Me.cboGageName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGageName.FormattingEnabled = True
        Me.cboGageName.Location = New System.Drawing.Point(84, 9)
        Me.cboGageName.Name = "cboGageName"
        Me.cboGageName.Size = New System.Drawing.Size(271, 23)
        Me.cboGageName.TabIndex = 216
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(135, 105)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 28)
        Me.cmdOK.TabIndex = 217
        Me.cmdOK.Text = "実行"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmUserGagePrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 145)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cboGageName)
        Me.Controls.Add(Me.chkGageComment)
        Me.Controls.Add(Me.chkHouseMark)
        Me.Controls.Add(Me.lblUserCaption1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserGagePrint"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkHouseMark As System.Windows.Forms.CheckBox
    Friend WithEvents lblUserCaption1 As System.Windows.Forms.Label
    Friend WithEvents cboGageName As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
