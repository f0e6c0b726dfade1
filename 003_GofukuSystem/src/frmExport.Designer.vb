<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExport))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.grpCodeRang = New System.Windows.Forms.GroupBox
        Me.txtEndCode = New InputEx.InputEx
        Me.txtStartCode = New InputEx.InputEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblUserName2 = New System.Windows.Forms.Label
        Me.lblUserName1 = New System.Windows.Forms.Label
        Me.grpDateRange = New System.Windows.Forms.GroupBox
        Me.txtEndDate = New InputEx.InputEx
        Me.txtStartDate = New InputEx.InputEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.grpSelect = New System.Windows.Forms.GroupBox
        Me.optSelect11 = New System.Windows.Forms.RadioButton
        Me.optSelect18 = New System.Windows.Forms.RadioButton
        Me.optSelect17 = New System.Windows.Forms.RadioButton
        Me.optSelect16 = New System.Windows.Forms.RadioButton
        Me.optSelect6 = New System.Windows.Forms.RadioButton
        Me.optSelect8 = New System.Windows.Forms.RadioButton
        Me.optSelect15 = New System.Windows.Forms.RadioButton
        Me.optSelect14 = New System.Windows.Forms.RadioButton
        Me.optSelect13 = New System.Windows.Forms.RadioButton
        Me.optSelect12 = New System.Windows.Forms.RadioButton
        Me.optSelect10 = New System.Windows.Forms.RadioButton
        Me.optSelect9 = New System.Windows.Forms.RadioButton
        Me.optSelect7 = New System.Windows.Forms.RadioButton
        Me.optSelect5 = New System.Windows.Forms.RadioButton
        Me.optSelect4 = New System.Windows.Forms.RadioButton
        Me.optSelect3 = New System.Windows.Forms.RadioButton
        Me.optSelect2 = New System.Windows.Forms.RadioButton
        Me.optSelect1 = New System.Windows.Forms.RadioButton
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.lblFilePath = New System.Windows.Forms.Label
        Me.lblUserCaption1 = New System.Windows.Forms.Label
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid
        Me.lblStatus = New System.Windows.Forms.Label
        Me.optSelect19 = New System.Windows.Forms.RadioButton
        Me.grpCodeRang.SuspendLayout()
        Me.grpDateRange.SuspendLayout()
        Me.grpSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdOK.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(533, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(97, 25)
        Me.cmdOK.TabIndex = 214
        Me.cmdOK.Text = "実行"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'grpCodeRang
        '
        Me.grpCodeRang.Controls.Add(Me.txtEndCode)
        Me.grpCodeRang.Controls.Add(Me.txtStartCode)
        Me.grpCodeRang.Controls.Add(Me.Label4)
        Me.grpCodeRang.Controls.Add(Me.lblUserName2)
        Me.grpCodeRang.Controls.Add(Me.lblUserName1)
        Me.grpCodeRang.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpCodeRang.Location = New System.Drawing.Point(350, 39)
        Me.grpCodeRang.Name = "grpCodeRang"
        Me.grpCodeRang.Size = New System.Drawing.Size(305, 135)
        Me.grpCodeRang.TabIndex = 213
        Me.grpCodeRang.TabStop = False
        Me.grpCodeRang.Text = "コード範囲"
        '
        'txtEndCode
        '
        Me.txtEndCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndCode.inpExButtonName = "cmdEndCode"
        Me.txtEndCode.inpExButtonSize = 5.0!
        Me.txtEndCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.UpperCase
        Me.txtEndCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtEndCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndCode.inpExMode = InputEx.InputEx.eInputMode.nosp
        Me.txtEndCode.inpExReadOnly = False
        Me.txtEndCode.inpExScrollBars = InputEx.InputEx.eScrollBars.eNotSpecified
        Me.txtEndCode.inpExSelectText = InputEx.InputEx.eSign.ePlus
        Me.txtEndCode.inpExTextChange = False
        Me.txtEndCode.inpExValue = ""
        Me.txtEndCode.Location = New System.Drawing.Point(15, 85)
        Me.txtEndCode.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtEndCode.Name = "txtEndCode"
        Me.txtEndCode.Size = New System.Drawing.Size(230, 23)
        Me.txtEndCode.TabIndex = 1
        '
        'txtStartCode
        '
        Me.txtStartCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStartCode.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartCode.inpExButtonName = "cmdStartCode"
        Me.txtStartCode.inpExButtonSize = 5.0!
        Me.txtStartCode.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.UpperCase
        Me.txtStartCode.inpExImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStartCode.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartCode.inpExLength = New Decimal(New Integer() {150, 0, 0, 65536})
        Me.txtStartCode.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartCode.inpExMode = InputEx.InputEx.eInputMode.nosp
        Me.txtStartCode.inpExReadOnly = False
        Me.txtStartCode.inpExScrollBars = InputEx.InputEx.eScrollBars.eNotSpecified
        Me.txtStartCode.inpExSelectText = InputEx.InputEx.eSign.ePlus
        Me.txtStartCode.inpExTextChange = False
        Me.txtStartCode.inpExValue = ""
        Me.txtStartCode.Location = New System.Drawing.Point(15, 21)
        Me.txtStartCode.Margin = New System.Windows.Forms.Padding(5)
        Me.txtStartCode.Name = "txtStartCode"
        Me.txtStartCode.Size = New System.Drawing.Size(230, 23)
        Me.txtStartCode.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(142, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 221
        Me.Label4.Text = "～"
        '
        'lblUserName2
        '
        Me.lblUserName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUserName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserName2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserName2.Location = New System.Drawing.Point(15, 114)
        Me.lblUserName2.Name = "lblUserName2"
        Me.lblUserName2.Size = New System.Drawing.Size(278, 18)
        Me.lblUserName2.TabIndex = 220
        Me.lblUserName2.Text = "lblUserName2"
        Me.lblUserName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserName1
        '
        Me.lblUserName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUserName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserName1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserName1.Location = New System.Drawing.Point(15, 49)
        Me.lblUserName1.Name = "lblUserName1"
        Me.lblUserName1.Size = New System.Drawing.Size(278, 18)
        Me.lblUserName1.TabIndex = 219
        Me.lblUserName1.Text = "lblUserName1"
        Me.lblUserName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpDateRange
        '
        Me.grpDateRange.Controls.Add(Me.txtEndDate)
        Me.grpDateRange.Controls.Add(Me.txtStartDate)
        Me.grpDateRange.Controls.Add(Me.Label6)
        Me.grpDateRange.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpDateRange.Location = New System.Drawing.Point(229, 39)
        Me.grpDateRange.Name = "grpDateRange"
        Me.grpDateRange.Size = New System.Drawing.Size(115, 135)
        Me.grpDateRange.TabIndex = 212
        Me.grpDateRange.TabStop = False
        Me.grpDateRange.Text = "日付範囲"
        '
        'txtEndDate
        '
        Me.txtEndDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtEndDate.inpExButtonName = "InpExButton"
        Me.txtEndDate.inpExButtonSize = 0.0!
        Me.txtEndDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.normal
        Me.txtEndDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtEndDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtEndDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtEndDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtEndDate.inpExMode = InputEx.InputEx.eInputMode.era_wn
        Me.txtEndDate.inpExReadOnly = False
        Me.txtEndDate.inpExScrollBars = InputEx.InputEx.eScrollBars.eNotSpecified
        Me.txtEndDate.inpExSelectText = InputEx.InputEx.eSign.eMinus
        Me.txtEndDate.inpExTextChange = False
        Me.txtEndDate.inpExValue = ""
        Me.txtEndDate.Location = New System.Drawing.Point(10, 66)
        Me.txtEndDate.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(88, 23)
        Me.txtEndDate.TabIndex = 1
        '
        'txtStartDate
        '
        Me.txtStartDate.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtStartDate.inpExButtonName = "InpExButton"
        Me.txtStartDate.inpExButtonSize = 0.0!
        Me.txtStartDate.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.normal
        Me.txtStartDate.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtStartDate.inpExInvalidCharacter = New Char(-1) {}
        Me.txtStartDate.inpExLength = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.txtStartDate.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtStartDate.inpExMode = InputEx.InputEx.eInputMode.era_wn
        Me.txtStartDate.inpExReadOnly = False
        Me.txtStartDate.inpExScrollBars = InputEx.InputEx.eScrollBars.eNotSpecified
        Me.txtStartDate.inpExSelectText = InputEx.InputEx.eSign.eMinus
        Me.txtStartDate.inpExTextChange = False
        Me.txtStartDate.inpExValue = ""
        Me.txtStartDate.Location = New System.Drawing.Point(10, 19)
        Me.txtStartDate.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(88, 23)
        Me.txtStartDate.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(52, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 15)
        Me.Label6.TabIndex = 222
        Me.Label6.Text = "～"
        '
        'grpSelect
        '
        Me.grpSelect.Controls.Add(Me.optSelect19)
        Me.grpSelect.Controls.Add(Me.optSelect11)
        Me.grpSelect.Controls.Add(Me.optSelect18)
        Me.grpSelect.Controls.Add(Me.optSelect17)
        Me.grpSelect.Controls.Add(Me.optSelect16)
        Me.grpSelect.Controls.Add(Me.optSelect6)
        Me.grpSelect.Controls.Add(Me.optSelect8)
        Me.grpSelect.Controls.Add(Me.optSelect15)
        Me.grpSelect.Controls.Add(Me.optSelect14)
        Me.grpSelect.Controls.Add(Me.optSelect13)
        Me.grpSelect.Controls.Add(Me.optSelect12)
        Me.grpSelect.Controls.Add(Me.optSelect10)
        Me.grpSelect.Controls.Add(Me.optSelect9)
        Me.grpSelect.Controls.Add(Me.optSelect7)
        Me.grpSelect.Controls.Add(Me.optSelect5)
        Me.grpSelect.Controls.Add(Me.optSelect4)
        Me.grpSelect.Controls.Add(Me.optSelect3)
        Me.grpSelect.Controls.Add(Me.optSelect2)
        Me.grpSelect.Controls.Add(Me.optSelect1)
        Me.grpSelect.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpSelect.Location = New System.Drawing.Point(15, 39)
        Me.grpSelect.Name = "grpSelect"
        Me.grpSelect.Size = New System.Drawing.Size(208, 516)
        Me.grpSelect.TabIndex = 211
        Me.grpSelect.TabStop = False
        Me.grpSelect.Text = "帳票選択"
        '
        'optSelect11
        '
        Me.optSelect11.AutoSize = True
        Me.optSelect11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect11.Location = New System.Drawing.Point(8, 280)
        Me.optSelect11.Name = "optSelect11"
        Me.optSelect11.Size = New System.Drawing.Size(160, 19)
        Me.optSelect11.TabIndex = 18
        Me.optSelect11.Text = "部門月別売上額一覧"
        Me.optSelect11.UseVisualStyleBackColor = True
        '
        'optSelect18
        '
        Me.optSelect18.AutoSize = True
        Me.optSelect18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect18.Location = New System.Drawing.Point(7, 355)
        Me.optSelect18.Name = "optSelect18"
        Me.optSelect18.Size = New System.Drawing.Size(100, 19)
        Me.optSelect18.TabIndex = 17
        Me.optSelect18.Text = "新規客名簿"
        Me.optSelect18.UseVisualStyleBackColor = True
        '
        'optSelect17
        '
        Me.optSelect17.AutoSize = True
        Me.optSelect17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect17.Location = New System.Drawing.Point(6, 456)
        Me.optSelect17.Name = "optSelect17"
        Me.optSelect17.Size = New System.Drawing.Size(115, 19)
        Me.optSelect17.TabIndex = 16
        Me.optSelect17.Text = "販売商品一覧"
        Me.optSelect17.UseVisualStyleBackColor = True
        '
        'optSelect16
        '
        Me.optSelect16.AutoSize = True
        Me.optSelect16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect16.Location = New System.Drawing.Point(6, 431)
        Me.optSelect16.Name = "optSelect16"
        Me.optSelect16.Size = New System.Drawing.Size(70, 19)
        Me.optSelect16.TabIndex = 15
        Me.optSelect16.Text = "商品名"
        Me.optSelect16.UseVisualStyleBackColor = True
        '
        'optSelect6
        '
        Me.optSelect6.AutoSize = True
        Me.optSelect6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect6.Location = New System.Drawing.Point(7, 151)
        Me.optSelect6.Name = "optSelect6"
        Me.optSelect6.Size = New System.Drawing.Size(157, 19)
        Me.optSelect6.TabIndex = 14
        Me.optSelect6.Text = "売上元帳（明細付き）"
        Me.optSelect6.UseVisualStyleBackColor = True
        '
        'optSelect8
        '
        Me.optSelect8.AutoSize = True
        Me.optSelect8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect8.Location = New System.Drawing.Point(7, 203)
        Me.optSelect8.Name = "optSelect8"
        Me.optSelect8.Size = New System.Drawing.Size(157, 19)
        Me.optSelect8.TabIndex = 13
        Me.optSelect8.Text = "仕入元帳（明細付き）"
        Me.optSelect8.UseVisualStyleBackColor = True
        '
        'optSelect15
        '
        Me.optSelect15.AutoSize = True
        Me.optSelect15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect15.Location = New System.Drawing.Point(5, 406)
        Me.optSelect15.Name = "optSelect15"
        Me.optSelect15.Size = New System.Drawing.Size(175, 19)
        Me.optSelect15.TabIndex = 12
        Me.optSelect15.Text = "仕入先月別仕入額一覧"
        Me.optSelect15.UseVisualStyleBackColor = True
        '
        'optSelect14
        '
        Me.optSelect14.AutoSize = True
        Me.optSelect14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect14.Location = New System.Drawing.Point(5, 380)
        Me.optSelect14.Name = "optSelect14"
        Me.optSelect14.Size = New System.Drawing.Size(160, 19)
        Me.optSelect14.TabIndex = 11
        Me.optSelect14.Text = "顧客月別売上額一覧"
        Me.optSelect14.UseVisualStyleBackColor = True
        '
        'optSelect13
        '
        Me.optSelect13.AutoSize = True
        Me.optSelect13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect13.Location = New System.Drawing.Point(8, 330)
        Me.optSelect13.Name = "optSelect13"
        Me.optSelect13.Size = New System.Drawing.Size(100, 19)
        Me.optSelect13.TabIndex = 10
        Me.optSelect13.Text = "仕入先名簿"
        Me.optSelect13.UseVisualStyleBackColor = True
        '
        'optSelect12
        '
        Me.optSelect12.AutoSize = True
        Me.optSelect12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect12.Location = New System.Drawing.Point(8, 304)
        Me.optSelect12.Name = "optSelect12"
        Me.optSelect12.Size = New System.Drawing.Size(100, 19)
        Me.optSelect12.TabIndex = 9
        Me.optSelect12.Text = "固定客名簿"
        Me.optSelect12.UseVisualStyleBackColor = True
        '
        'optSelect10
        '
        Me.optSelect10.AutoSize = True
        Me.optSelect10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect10.Location = New System.Drawing.Point(7, 255)
        Me.optSelect10.Name = "optSelect10"
        Me.optSelect10.Size = New System.Drawing.Size(70, 19)
        Me.optSelect10.TabIndex = 7
        Me.optSelect10.Text = "棚卸表"
        Me.optSelect10.UseVisualStyleBackColor = True
        '
        'optSelect9
        '
        Me.optSelect9.AutoSize = True
        Me.optSelect9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect9.Location = New System.Drawing.Point(7, 229)
        Me.optSelect9.Name = "optSelect9"
        Me.optSelect9.Size = New System.Drawing.Size(70, 19)
        Me.optSelect9.TabIndex = 6
        Me.optSelect9.Text = "在庫表"
        Me.optSelect9.UseVisualStyleBackColor = True
        '
        'optSelect7
        '
        Me.optSelect7.AutoSize = True
        Me.optSelect7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect7.Location = New System.Drawing.Point(7, 177)
        Me.optSelect7.Name = "optSelect7"
        Me.optSelect7.Size = New System.Drawing.Size(161, 19)
        Me.optSelect7.TabIndex = 5
        Me.optSelect7.Text = "仕入元帳（伝票単位）"
        Me.optSelect7.UseVisualStyleBackColor = True
        '
        'optSelect5
        '
        Me.optSelect5.AutoSize = True
        Me.optSelect5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect5.Location = New System.Drawing.Point(7, 125)
        Me.optSelect5.Name = "optSelect5"
        Me.optSelect5.Size = New System.Drawing.Size(161, 19)
        Me.optSelect5.TabIndex = 4
        Me.optSelect5.Text = "売上元帳（伝票単位）"
        Me.optSelect5.UseVisualStyleBackColor = True
        '
        'optSelect4
        '
        Me.optSelect4.AutoSize = True
        Me.optSelect4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect4.Location = New System.Drawing.Point(7, 99)
        Me.optSelect4.Name = "optSelect4"
        Me.optSelect4.Size = New System.Drawing.Size(185, 19)
        Me.optSelect4.TabIndex = 3
        Me.optSelect4.Text = "仕入伝票（商品明細なし）"
        Me.optSelect4.UseVisualStyleBackColor = True
        '
        'optSelect3
        '
        Me.optSelect3.AutoSize = True
        Me.optSelect3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect3.Location = New System.Drawing.Point(7, 73)
        Me.optSelect3.Name = "optSelect3"
        Me.optSelect3.Size = New System.Drawing.Size(187, 19)
        Me.optSelect3.TabIndex = 2
        Me.optSelect3.Text = "仕入伝票（商品明細付き）"
        Me.optSelect3.UseVisualStyleBackColor = True
        '
        'optSelect2
        '
        Me.optSelect2.AutoSize = True
        Me.optSelect2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect2.Location = New System.Drawing.Point(7, 47)
        Me.optSelect2.Name = "optSelect2"
        Me.optSelect2.Size = New System.Drawing.Size(185, 19)
        Me.optSelect2.TabIndex = 1
        Me.optSelect2.Text = "売上伝票（商品明細なし）"
        Me.optSelect2.UseVisualStyleBackColor = True
        '
        'optSelect1
        '
        Me.optSelect1.AutoSize = True
        Me.optSelect1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect1.Location = New System.Drawing.Point(7, 21)
        Me.optSelect1.Name = "optSelect1"
        Me.optSelect1.Size = New System.Drawing.Size(187, 19)
        Me.optSelect1.TabIndex = 0
        Me.optSelect1.Text = "売上伝票（商品明細付き）"
        Me.optSelect1.UseVisualStyleBackColor = True
        '
        'cmdSelect
        '
        Me.cmdSelect.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSelect.Image = CType(resources.GetObject("cmdSelect.Image"), System.Drawing.Image)
        Me.cmdSelect.Location = New System.Drawing.Point(480, 8)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(34, 19)
        Me.cmdSelect.TabIndex = 210
        Me.cmdSelect.UseVisualStyleBackColor = True
        '
        'lblFilePath
        '
        Me.lblFilePath.BackColor = System.Drawing.Color.White
        Me.lblFilePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFilePath.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilePath.Location = New System.Drawing.Point(70, 9)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(404, 19)
        Me.lblFilePath.TabIndex = 216
        Me.lblFilePath.Text = "lblFilePath"
        Me.lblFilePath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserCaption1
        '
        Me.lblUserCaption1.BackColor = System.Drawing.Color.Blue
        Me.lblUserCaption1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserCaption1.ForeColor = System.Drawing.Color.White
        Me.lblUserCaption1.Location = New System.Drawing.Point(12, 9)
        Me.lblUserCaption1.Name = "lblUserCaption1"
        Me.lblUserCaption1.Size = New System.Drawing.Size(59, 19)
        Me.lblUserCaption1.TabIndex = 215
        Me.lblUserCaption1.Text = "保存先"
        Me.lblUserCaption1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(230, 181)
        Me.ksgList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(425, 374)
        Me.ksgList.TabIndex = 217
        Me.ksgList.TopRow = 0
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.Location = New System.Drawing.Point(0, 558)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(673, 15)
        Me.lblStatus.TabIndex = 218
        Me.lblStatus.Text = "lblStatus"
        '
        'optSelect19
        '
        Me.optSelect19.AutoSize = True
        Me.optSelect19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSelect19.Location = New System.Drawing.Point(5, 481)
        Me.optSelect19.Name = "optSelect19"
        Me.optSelect19.Size = New System.Drawing.Size(145, 19)
        Me.optSelect19.TabIndex = 19
        Me.optSelect19.Text = "名簿検索結果一覧"
        Me.optSelect19.UseVisualStyleBackColor = True
        '
        'frmExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 573)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.ksgList)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.grpCodeRang)
        Me.Controls.Add(Me.grpDateRange)
        Me.Controls.Add(Me.grpSelect)
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.lblFilePath)
        Me.Controls.Add(Me.lblUserCaption1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ｴｸｽﾎﾟｰﾄ"
        Me.grpCodeRang.ResumeLayout(False)
        Me.grpCodeRang.PerformLayout()
        Me.grpDateRange.ResumeLayout(False)
        Me.grpDateRange.PerformLayout()
        Me.grpSelect.ResumeLayout(False)
        Me.grpSelect.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents grpCodeRang As System.Windows.Forms.GroupBox
    Friend WithEvents txtEndCode As InputEx.InputEx
    Friend WithEvents txtStartCode As InputEx.InputEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblUserName2 As System.Windows.Forms.Label
    Friend WithEvents lblUserName1 As System.Windows.Forms.Label
    Friend WithEvents grpDateRange As System.Windows.Forms.GroupBox
    Friend WithEvents txtEndDate As InputEx.InputEx
    Friend WithEvents txtStartDate As InputEx.InputEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grpSelect As System.Windows.Forms.GroupBox
    Friend WithEvents optSelect18 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect17 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect16 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect6 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect8 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect15 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect14 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect13 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect12 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect10 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect9 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect7 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect5 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect4 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect3 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect2 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelect1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents lblUserCaption1 As System.Windows.Forms.Label
    Friend WithEvents ksgList As EvrenexSolutions.KsGrid.KsGrid
    Friend WithEvents optSelect11 As System.Windows.Forms.RadioButton
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents optSelect19 As System.Windows.Forms.RadioButton
End Class
