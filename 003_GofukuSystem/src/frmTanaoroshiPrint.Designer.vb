<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTanaoroshiPrint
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblItemEndName = New System.Windows.Forms.Label()
        Me.lblItemStartName = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.chkExistence = New System.Windows.Forms.CheckBox()
        Me.txtItemStartCode = New InputEx.InputEx()
        Me.txtItemEndCode = New InputEx.InputEx()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Blue
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(4, 14)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 127)
        Me.Label7.TabIndex = 205
        Me.Label7.Text = "商品名"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(116, 69)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 15)
        Me.Label1.TabIndex = 208
        Me.Label1.Text = "～"
        '
        'lblItemEndName
        '
        Me.lblItemEndName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblItemEndName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblItemEndName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblItemEndName.Location = New System.Drawing.Point(71, 119)
        Me.lblItemEndName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblItemEndName.Name = "lblItemEndName"
        Me.lblItemEndName.Size = New System.Drawing.Size(370, 22)
        Me.lblItemEndName.TabIndex = 207
        Me.lblItemEndName.Text = "lblItemEndName"
        Me.lblItemEndName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblItemStartName
        '
        Me.lblItemStartName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblItemStartName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblItemStartName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblItemStartName.Location = New System.Drawing.Point(71, 42)
        Me.lblItemStartName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblItemStartName.Name = "lblItemStartName"
        Me.lblItemStartName.Size = New System.Drawing.Size(370, 22)
        Me.lblItemStartName.TabIndex = 206
        Me.lblItemStartName.Text = "lblItemStartName"
        Me.lblItemStartName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(157, 206)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(131, 34)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "完了"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'chkExistence
        '
        Me.chkExistence.AutoSize = True
        Me.chkExistence.Checked = True
        Me.chkExistence.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExistence.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkExistence.Location = New System.Drawing.Point(7, 162)
        Me.chkExistence.Margin = New System.Windows.Forms.Padding(4)
        Me.chkExistence.Name = "chkExistence"
        Me.chkExistence.Size = New System.Drawing.Size(209, 19)
        Me.chkExistence.TabIndex = 2
        Me.chkExistence.Text = "在庫数量のあるものを印刷する"
        Me.chkExistence.UseVisualStyleBackColor = True
        '
        'txtItemStartCode
        '
        Me.txtItemStartCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtItemStartCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtItemStartCode.inpExButtonName = "cmdItemStartCode"
        Me.txtItemStartCode.inpExButtonSize = 10.0!
        Me.txtItemStartCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Upper
        Me.txtItemStartCode.inpExInvalidCharacter = New Char() {Global.Microsoft.VisualBasic.ChrW(92), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.txtItemStartCode.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtItemStartCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtItemStartCode.inpExMode = InputEx.InputEx.eInputMode.NumberText
        Me.txtItemStartCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtItemStartCode.inpExTextChange = False
        Me.txtItemStartCode.inpExValue = ""
        Me.txtItemStartCode.Location = New System.Drawing.Point(71, 14)
        Me.txtItemStartCode.Margin = New System.Windows.Forms.Padding(5)
        Me.txtItemStartCode.Name = "txtItemStartCode"
        Me.txtItemStartCode.Size = New System.Drawing.Size(160, 23)
        Me.txtItemStartCode.TabIndex = 0
        '
        'txtItemEndCode
        '
        Me.txtItemEndCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtItemEndCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtItemEndCode.inpExButtonName = "cmdItemEndCode"
        Me.txtItemEndCode.inpExButtonSize = 10.0!
        Me.txtItemEndCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Upper
        Me.txtItemEndCode.inpExInvalidCharacter = New Char() {Global.Microsoft.VisualBasic.ChrW(92), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.txtItemEndCode.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtItemEndCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtItemEndCode.inpExMode = InputEx.InputEx.eInputMode.NumberText
        Me.txtItemEndCode.inpExSelectText = InputEx.InputEx.eSign.None
        Me.txtItemEndCode.inpExTextChange = False
        Me.txtItemEndCode.inpExValue = ""
        Me.txtItemEndCode.Location = New System.Drawing.Point(71, 89)
        Me.txtItemEndCode.Margin = New System.Windows.Forms.Padding(5)
        Me.txtItemEndCode.Name = "txtItemEndCode"
        Me.txtItemEndCode.Size = New System.Drawing.Size(160, 23)
        Me.txtItemEndCode.TabIndex = 1
        '
        'frmAnInventoryPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 248)
        Me.Controls.Add(Me.txtItemEndCode)
        Me.Controls.Add(Me.txtItemStartCode)
        Me.Controls.Add(Me.chkExistence)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblItemEndName)
        Me.Controls.Add(Me.lblItemStartName)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAnInventoryPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "棚卸表印刷"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblItemEndName As System.Windows.Forms.Label
    Friend WithEvents lblItemStartName As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents chkExistence As System.Windows.Forms.CheckBox
    Friend WithEvents txtItemStartCode As InputEx.InputEx
    Friend WithEvents txtItemEndCode As InputEx.InputEx
End Class
