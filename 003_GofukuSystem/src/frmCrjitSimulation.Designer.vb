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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSalesFreeCode = New InputEx.InputEx()
        Me.lblSalesFreeName = New System.Windows.Forms.Label()
        Me.cboSkip = New System.Windows.Forms.ComboBox()
        Me.lblFee = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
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
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Blue
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(12, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 23)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "ローン料率"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Blue
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(12, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 23)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Skip"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(12, 215)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 23)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "手数料"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Blue
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(12, 244)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 23)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "手数料込総額"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'txtSalesFreeCode
        '
        Me.txtSalesFreeCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtSalesFreeCode.inpExButtonName = "cmdSalesFreeList"
        Me.txtSalesFreeCode.inpExButtonSize = 10
        Me.txtSalesFreeCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.なし
        Me.txtSalesFreeCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSalesFreeCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtSalesFreeCode.inpExLength = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtSalesFreeCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtSalesFreeCode.inpExMode = InputEx.InputEx.eInputMode.Number
        Me.txtSalesFreeCode.inpExReadOnly = False
        Me.txtSalesFreeCode.inpExSelectText = InputEx.InputEx.eSign.All
        Me.txtSalesFreeCode.inpExTextChange = False
        Me.txtSalesFreeCode.inpExValue = ""
        Me.txtSalesFreeCode.Location = New System.Drawing.Point(122, 157)
        Me.txtSalesFreeCode.Name = "txtSalesFreeCode"
        Me.txtSalesFreeCode.Size = New System.Drawing.Size(60, 23)
        Me.txtSalesFreeCode.TabIndex = 6
        '
        'lblSalesFreeName
        '
        Me.lblSalesFreeName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSalesFreeName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSalesFreeName.Location = New System.Drawing.Point(188, 157)
        Me.lblSalesFreeName.Name = "lblSalesFreeName"
        Me.lblSalesFreeName.Size = New System.Drawing.Size(208, 23)
        Me.lblSalesFreeName.TabIndex = 29
        Me.lblSalesFreeName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSkip
        '
        Me.cboSkip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSkip.Items.AddRange(New Object() {"Skip0", "Skip1", "Skip2", "Skip3", "Skip4", "Skip5", "Skip6"})
        Me.cboSkip.Location = New System.Drawing.Point(122, 186)
        Me.cboSkip.Name = "cboSkip"
        Me.cboSkip.Size = New System.Drawing.Size(80, 23)
        Me.cboSkip.TabIndex = 7
        '
        'lblFee
        '
        Me.lblFee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFee.Location = New System.Drawing.Point(122, 215)
        Me.lblFee.Name = "lblFee"
        Me.lblFee.Size = New System.Drawing.Size(100, 23)
        Me.lblFee.TabIndex = 30
        Me.lblFee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotal
        '
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotal.Location = New System.Drawing.Point(122, 244)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(100, 23)
        Me.lblTotal.TabIndex = 31
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.cmdCalc.Location = New System.Drawing.Point(300, 240)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(96, 29)
        Me.cmdCalc.TabIndex = 8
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
        Me.grdList.Location = New System.Drawing.Point(12, 278)
        Me.grdList.Name = "grdList"
        Me.grdList.ReadOnly = True
        Me.grdList.RowHeadersVisible = False
        Me.grdList.RowTemplate.Height = 21
        Me.grdList.Size = New System.Drawing.Size(384, 330)
        Me.grdList.TabIndex = 9
        '
        'frmCrjitSimulation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 620)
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
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtSalesFreeCode)
        Me.Controls.Add(Me.lblSalesFreeName)
        Me.Controls.Add(Me.cboSkip)
        Me.Controls.Add(Me.lblFee)
        Me.Controls.Add(Me.lblTotal)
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
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSalesFreeCode As InputEx.InputEx
    Friend WithEvents lblSalesFreeName As System.Windows.Forms.Label
    Friend WithEvents cboSkip As System.Windows.Forms.ComboBox
    Friend WithEvents lblFee As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
End Class
