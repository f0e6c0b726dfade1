<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrjitSimulation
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtStartDate = New InputEx.InputEx()
        Me.txtCounter = New InputEx.InputEx()
        Me.txtBoonasAddPrice = New InputEx.InputEx()
        Me.txtPayTotal = New InputEx.InputEx()
        Me.cboBoonasMonth1 = New System.Windows.Forms.ComboBox()
        Me.cboBoonasMonth2 = New System.Windows.Forms.ComboBox()
        Me.cmdCalc = New System.Windows.Forms.Button()
        Me.grdList = New System.Windows.Forms.DataGridView()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 23)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "開始月"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Blue
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 23)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "支払回数"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Blue
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 23)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "ボーナス月"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Blue
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 23)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "ボーナス加算額"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Blue
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 23)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "支払総額"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtStartDate
        '
        Me.txtStartDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartDate.inpExButtonName = "InpExButton"
        Me.txtStartDate.inpExButtonSize = 0.0!
        Me.txtStartDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.なし
        Me.txtStartDate.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStartDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtStartDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.日付
        Me.txtStartDate.inpExReadOnly = False
        Me.txtStartDate.inpExSelectText = InputEx.InputEx.eSign.All
        Me.txtStartDate.inpExTextChange = False
        Me.txtStartDate.inpExValue = ""
        Me.txtStartDate.Location = New System.Drawing.Point(122, 12)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(100, 23)
        Me.txtStartDate.TabIndex = 0
        '
        'txtCounter
        '
        Me.txtCounter.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCounter.inpExButtonName = "InpExButton"
        Me.txtCounter.inpExButtonSize = 0.0!
        Me.txtCounter.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.なし
        Me.txtCounter.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCounter.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCounter.inpExLength = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtCounter.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCounter.inpExMode = InputEx.InputEx.eInputMode.Number
        Me.txtCounter.inpExReadOnly = False
        Me.txtCounter.inpExSelectText = InputEx.InputEx.eSign.All
        Me.txtCounter.inpExTextChange = False
        Me.txtCounter.inpExValue = ""
        Me.txtCounter.Location = New System.Drawing.Point(122, 41)
        Me.txtCounter.Name = "txtCounter"
        Me.txtCounter.Size = New System.Drawing.Size(50, 23)
        Me.txtCounter.TabIndex = 1
        Me.txtCounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBoonasAddPrice
        '
        Me.txtBoonasAddPrice.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtBoonasAddPrice.inpExButtonName = "InpExButton"
        Me.txtBoonasAddPrice.inpExButtonSize = 0.0!
        Me.txtBoonasAddPrice.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.なし
        Me.txtBoonasAddPrice.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBoonasAddPrice.inpExInvalidCharacter = New Char(-1) {}
        Me.txtBoonasAddPrice.inpExLength = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtBoonasAddPrice.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtBoonasAddPrice.inpExMode = InputEx.InputEx.eInputMode.Number
        Me.txtBoonasAddPrice.inpExReadOnly = False
        Me.txtBoonasAddPrice.inpExSelectText = InputEx.InputEx.eSign.All
        Me.txtBoonasAddPrice.inpExTextChange = False
        Me.txtBoonasAddPrice.inpExValue = ""
        Me.txtBoonasAddPrice.Location = New System.Drawing.Point(122, 99)
        Me.txtBoonasAddPrice.Name = "txtBoonasAddPrice"
        Me.txtBoonasAddPrice.Size = New System.Drawing.Size(100, 23)
        Me.txtBoonasAddPrice.TabIndex = 4
        Me.txtBoonasAddPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayTotal
        '
        Me.txtPayTotal.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtPayTotal.inpExButtonName = "InpExButton"
        Me.txtPayTotal.inpExButtonSize = 0.0!
        Me.txtPayTotal.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.なし
        Me.txtPayTotal.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayTotal.inpExInvalidCharacter = New Char(-1) {}
        Me.txtPayTotal.inpExLength = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtPayTotal.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtPayTotal.inpExMode = InputEx.InputEx.eInputMode.Number
        Me.txtPayTotal.inpExReadOnly = False
        Me.txtPayTotal.inpExSelectText = InputEx.InputEx.eSign.All
        Me.txtPayTotal.inpExTextChange = False
        Me.txtPayTotal.inpExValue = ""
        Me.txtPayTotal.Location = New System.Drawing.Point(122, 128)
        Me.txtPayTotal.Name = "txtPayTotal"
        Me.txtPayTotal.Size = New System.Drawing.Size(100, 23)
        Me.txtPayTotal.TabIndex = 5
        Me.txtPayTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboBoonasMonth1
        '
        Me.cboBoonasMonth1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoonasMonth1.Location = New System.Drawing.Point(122, 70)
        Me.cboBoonasMonth1.Name = "cboBoonasMonth1"
        Me.cboBoonasMonth1.Size = New System.Drawing.Size(70, 23)
        Me.cboBoonasMonth1.TabIndex = 2
        '
        'cboBoonasMonth2
        '
        Me.cboBoonasMonth2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoonasMonth2.Location = New System.Drawing.Point(198, 70)
        Me.cboBoonasMonth2.Name = "cboBoonasMonth2"
        Me.cboBoonasMonth2.Size = New System.Drawing.Size(70, 23)
        Me.cboBoonasMonth2.TabIndex = 3
        '
        'cmdCalc
        '
        Me.cmdCalc.Location = New System.Drawing.Point(300, 124)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(96, 29)
        Me.cmdCalc.TabIndex = 6
        Me.cmdCalc.Text = "計算"
        Me.cmdCalc.UseVisualStyleBackColor = True
        '
        'grdList
        '
        Me.grdList.AllowUserToAddRows = False
        Me.grdList.AllowUserToDeleteRows = False
        Me.grdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdList.Location = New System.Drawing.Point(12, 162)
        Me.grdList.Name = "grdList"
        Me.grdList.ReadOnly = True
        Me.grdList.RowHeadersVisible = False
        Me.grdList.RowTemplate.Height = 21
        Me.grdList.Size = New System.Drawing.Size(384, 330)
        Me.grdList.TabIndex = 7
        '
        'frmCrjitSimulation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 504)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.txtCounter)
        Me.Controls.Add(Me.txtBoonasAddPrice)
        Me.Controls.Add(Me.txtPayTotal)
        Me.Controls.Add(Me.cboBoonasMonth1)
        Me.Controls.Add(Me.cboBoonasMonth2)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.grdList)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmCrjitSimulation"
        Me.Text = "支払シュミレーション"
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents txtCounter As InputEx.InputEx
    Friend WithEvents txtBoonasAddPrice As InputEx.InputEx
    Friend WithEvents txtPayTotal As InputEx.InputEx
    Friend WithEvents cboBoonasMonth1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBoonasMonth2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCalc As System.Windows.Forms.Button
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
End Class
