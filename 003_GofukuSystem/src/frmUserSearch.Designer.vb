Partial Class frmUserSearch
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserSearch))
        Me.lblSerchUserCount = New System.Windows.Forms.Label
        Me.lblAllUserCount = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cboJob = New System.Windows.Forms.ComboBox
        Me.cboRelation = New System.Windows.Forms.ComboBox
        Me.cboMenber = New System.Windows.Forms.ComboBox
        Me.txtCondition24 = New InputEx.InputEx
        Me.txtCondition23 = New InputEx.InputEx
        Me.txtCondition22 = New InputEx.InputEx
        Me.txtCondition21 = New InputEx.InputEx
        Me.txtCondition20 = New InputEx.InputEx
        Me.txtCondition34 = New InputEx.InputEx
        Me.txtCondition33 = New InputEx.InputEx
        Me.txtCondition32 = New InputEx.InputEx
        Me.txtCondition31 = New InputEx.InputEx
        Me.txtCondition30 = New InputEx.InputEx
        Me.txtCondition44 = New InputEx.InputEx
        Me.txtCondition54 = New InputEx.InputEx
        Me.txtCondition53 = New InputEx.InputEx
        Me.txtCondition43 = New InputEx.InputEx
        Me.txtCondition52 = New InputEx.InputEx
        Me.txtCondition51 = New InputEx.InputEx
        Me.txtCondition42 = New InputEx.InputEx
        Me.txtCondition50 = New InputEx.InputEx
        Me.txtCondition14 = New InputEx.InputEx
        Me.txtCondition41 = New InputEx.InputEx
        Me.txtCondition13 = New InputEx.InputEx
        Me.txtCondition12 = New InputEx.InputEx
        Me.txtCondition40 = New InputEx.InputEx
        Me.txtCondition11 = New InputEx.InputEx
        Me.txtCondition10 = New InputEx.InputEx
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ksgList = New EvrenexSolutions.KsGrid.KsGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmdDeleteLine = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdLineInsert = New System.Windows.Forms.ToolStripButton
        Me.cmdClear = New System.Windows.Forms.ToolStripButton
        Me.cmdSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton
        Me.cboSearchItem5 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.cboSearchItem4 = New System.Windows.Forms.ComboBox
        Me.cmdList = New System.Windows.Forms.ToolStripButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboSearchItem3 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboSearchItem2 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboSearchItem1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cboCheck = New System.Windows.Forms.ComboBox
        Me.cboMemberShip = New System.Windows.Forms.ComboBox
        Me.cboHouse = New System.Windows.Forms.ComboBox
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSerchUserCount
        '
        Me.lblSerchUserCount.BackColor = System.Drawing.Color.White
        Me.lblSerchUserCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSerchUserCount.ForeColor = System.Drawing.Color.Black
        Me.lblSerchUserCount.Location = New System.Drawing.Point(13, 140)
        Me.lblSerchUserCount.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblSerchUserCount.Name = "lblSerchUserCount"
        Me.lblSerchUserCount.Size = New System.Drawing.Size(176, 24)
        Me.lblSerchUserCount.TabIndex = 9
        Me.lblSerchUserCount.Text = "lblSerchUserCount"
        Me.lblSerchUserCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAllUserCount
        '
        Me.lblAllUserCount.BackColor = System.Drawing.Color.White
        Me.lblAllUserCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAllUserCount.ForeColor = System.Drawing.Color.Black
        Me.lblAllUserCount.Location = New System.Drawing.Point(13, 44)
        Me.lblAllUserCount.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblAllUserCount.Name = "lblAllUserCount"
        Me.lblAllUserCount.Size = New System.Drawing.Size(176, 24)
        Me.lblAllUserCount.TabIndex = 8
        Me.lblAllUserCount.Text = "lblAllUserCount"
        Me.lblAllUserCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Blue
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(13, 116)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(176, 24)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "抽出後の顧客数"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Blue
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(13, 20)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(176, 24)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "全顧客数"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboJob
        '
        Me.cboJob.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJob.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboJob.FormattingEnabled = True
        Me.cboJob.Location = New System.Drawing.Point(476, 495)
        Me.cboJob.Margin = New System.Windows.Forms.Padding(5)
        Me.cboJob.Name = "cboJob"
        Me.cboJob.Size = New System.Drawing.Size(128, 23)
        Me.cboJob.TabIndex = 128
        Me.cboJob.Visible = False
        '
        'cboRelation
        '
        Me.cboRelation.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboRelation.FormattingEnabled = True
        Me.cboRelation.Location = New System.Drawing.Point(345, 495)
        Me.cboRelation.Margin = New System.Windows.Forms.Padding(5)
        Me.cboRelation.Name = "cboRelation"
        Me.cboRelation.Size = New System.Drawing.Size(121, 23)
        Me.cboRelation.TabIndex = 127
        Me.cboRelation.Visible = False
        '
        'cboMenber
        '
        Me.cboMenber.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboMenber.FormattingEnabled = True
        Me.cboMenber.Location = New System.Drawing.Point(206, 495)
        Me.cboMenber.Margin = New System.Windows.Forms.Padding(5)
        Me.cboMenber.Name = "cboMenber"
        Me.cboMenber.Size = New System.Drawing.Size(129, 23)
        Me.cboMenber.TabIndex = 126
        Me.cboMenber.Visible = False
        '
        'txtCondition24
        '
        Me.txtCondition24.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition24.inpExButtonName = "InpExButton"
        Me.txtCondition24.inpExButtonSize = CType(0, Single)
        Me.txtCondition24.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition24.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition24.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition24.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition24.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition24.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition24.inpExReadOnly = False
        Me.txtCondition24.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition24.inpExTextChange = False
        Me.txtCondition24.inpExValue = "txtCondition24"
        Me.txtCondition24.Location = New System.Drawing.Point(853, 125)
        Me.txtCondition24.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition24.Name = "txtCondition24"
        Me.txtCondition24.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition24.TabIndex = 81
        '
        'txtCondition23
        '
        Me.txtCondition23.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition23.inpExButtonName = "InpExButton"
        Me.txtCondition23.inpExButtonSize = CType(0, Single)
        Me.txtCondition23.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition23.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition23.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition23.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition23.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition23.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition23.inpExReadOnly = False
        Me.txtCondition23.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition23.inpExTextChange = False
        Me.txtCondition23.inpExValue = "txtCondition23"
        Me.txtCondition23.Location = New System.Drawing.Point(683, 127)
        Me.txtCondition23.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition23.Name = "txtCondition23"
        Me.txtCondition23.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition23.TabIndex = 80
        '
        'txtCondition22
        '
        Me.txtCondition22.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition22.inpExButtonName = "InpExButton"
        Me.txtCondition22.inpExButtonSize = CType(0, Single)
        Me.txtCondition22.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition22.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition22.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition22.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition22.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition22.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition22.inpExReadOnly = False
        Me.txtCondition22.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition22.inpExTextChange = False
        Me.txtCondition22.inpExValue = "txtCondition22"
        Me.txtCondition22.Location = New System.Drawing.Point(523, 126)
        Me.txtCondition22.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition22.Name = "txtCondition22"
        Me.txtCondition22.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition22.TabIndex = 79
        '
        'txtCondition21
        '
        Me.txtCondition21.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition21.inpExButtonName = "InpExButton"
        Me.txtCondition21.inpExButtonSize = CType(0, Single)
        Me.txtCondition21.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition21.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition21.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition21.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition21.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition21.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition21.inpExReadOnly = False
        Me.txtCondition21.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition21.inpExTextChange = False
        Me.txtCondition21.inpExValue = "txtCondition21"
        Me.txtCondition21.Location = New System.Drawing.Point(354, 126)
        Me.txtCondition21.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition21.Name = "txtCondition21"
        Me.txtCondition21.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition21.TabIndex = 77
        '
        'txtCondition20
        '
        Me.txtCondition20.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition20.inpExButtonName = "InpExButton"
        Me.txtCondition20.inpExButtonSize = CType(0, Single)
        Me.txtCondition20.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition20.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition20.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition20.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition20.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition20.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition20.inpExReadOnly = False
        Me.txtCondition20.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition20.inpExTextChange = False
        Me.txtCondition20.inpExValue = "txtCondition20"
        Me.txtCondition20.Location = New System.Drawing.Point(185, 126)
        Me.txtCondition20.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition20.Name = "txtCondition20"
        Me.txtCondition20.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition20.TabIndex = 76
        '
        'txtCondition34
        '
        Me.txtCondition34.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition34.inpExButtonName = "InpExButton"
        Me.txtCondition34.inpExButtonSize = CType(0, Single)
        Me.txtCondition34.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition34.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition34.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition34.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition34.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition34.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition34.inpExReadOnly = False
        Me.txtCondition34.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition34.inpExTextChange = False
        Me.txtCondition34.inpExValue = "txtCondition34"
        Me.txtCondition34.Location = New System.Drawing.Point(853, 173)
        Me.txtCondition34.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition34.Name = "txtCondition34"
        Me.txtCondition34.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition34.TabIndex = 90
        '
        'txtCondition33
        '
        Me.txtCondition33.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition33.inpExButtonName = "InpExButton"
        Me.txtCondition33.inpExButtonSize = CType(0, Single)
        Me.txtCondition33.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition33.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition33.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition33.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition33.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition33.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition33.inpExReadOnly = False
        Me.txtCondition33.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition33.inpExTextChange = False
        Me.txtCondition33.inpExValue = "txtCondition33"
        Me.txtCondition33.Location = New System.Drawing.Point(683, 175)
        Me.txtCondition33.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition33.Name = "txtCondition33"
        Me.txtCondition33.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition33.TabIndex = 89
        '
        'txtCondition32
        '
        Me.txtCondition32.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition32.inpExButtonName = "InpExButton"
        Me.txtCondition32.inpExButtonSize = CType(0, Single)
        Me.txtCondition32.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition32.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition32.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition32.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition32.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition32.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition32.inpExReadOnly = False
        Me.txtCondition32.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition32.inpExTextChange = False
        Me.txtCondition32.inpExValue = "txtCondition32"
        Me.txtCondition32.Location = New System.Drawing.Point(523, 174)
        Me.txtCondition32.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition32.Name = "txtCondition32"
        Me.txtCondition32.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition32.TabIndex = 87
        '
        'txtCondition31
        '
        Me.txtCondition31.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition31.inpExButtonName = "InpExButton"
        Me.txtCondition31.inpExButtonSize = CType(0, Single)
        Me.txtCondition31.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition31.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition31.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition31.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition31.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition31.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition31.inpExReadOnly = False
        Me.txtCondition31.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition31.inpExTextChange = False
        Me.txtCondition31.inpExValue = "txtCondition31"
        Me.txtCondition31.Location = New System.Drawing.Point(354, 174)
        Me.txtCondition31.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition31.Name = "txtCondition31"
        Me.txtCondition31.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition31.TabIndex = 84
        '
        'txtCondition30
        '
        Me.txtCondition30.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition30.inpExButtonName = "InpExButton"
        Me.txtCondition30.inpExButtonSize = CType(0, Single)
        Me.txtCondition30.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition30.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition30.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition30.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition30.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition30.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition30.inpExReadOnly = False
        Me.txtCondition30.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition30.inpExTextChange = False
        Me.txtCondition30.inpExValue = "txtCondition30"
        Me.txtCondition30.Location = New System.Drawing.Point(185, 174)
        Me.txtCondition30.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition30.Name = "txtCondition30"
        Me.txtCondition30.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition30.TabIndex = 83
        '
        'txtCondition44
        '
        Me.txtCondition44.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition44.inpExButtonName = "InpExButton"
        Me.txtCondition44.inpExButtonSize = CType(0, Single)
        Me.txtCondition44.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition44.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition44.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition44.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition44.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition44.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition44.inpExReadOnly = False
        Me.txtCondition44.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition44.inpExTextChange = False
        Me.txtCondition44.inpExValue = "txtCondition44"
        Me.txtCondition44.Location = New System.Drawing.Point(853, 224)
        Me.txtCondition44.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition44.Name = "txtCondition44"
        Me.txtCondition44.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition44.TabIndex = 98
        '
        'txtCondition54
        '
        Me.txtCondition54.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition54.inpExButtonName = "InpExButton"
        Me.txtCondition54.inpExButtonSize = CType(0, Single)
        Me.txtCondition54.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition54.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition54.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition54.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition54.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition54.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition54.inpExReadOnly = False
        Me.txtCondition54.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition54.inpExTextChange = False
        Me.txtCondition54.inpExValue = "txtCondition54"
        Me.txtCondition54.Location = New System.Drawing.Point(853, 274)
        Me.txtCondition54.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition54.Name = "txtCondition54"
        Me.txtCondition54.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition54.TabIndex = 108
        '
        'txtCondition53
        '
        Me.txtCondition53.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition53.inpExButtonName = "InpExButton"
        Me.txtCondition53.inpExButtonSize = CType(0, Single)
        Me.txtCondition53.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition53.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition53.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition53.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition53.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition53.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition53.inpExReadOnly = False
        Me.txtCondition53.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition53.inpExTextChange = False
        Me.txtCondition53.inpExValue = "txtCondition53"
        Me.txtCondition53.Location = New System.Drawing.Point(683, 276)
        Me.txtCondition53.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition53.Name = "txtCondition53"
        Me.txtCondition53.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition53.TabIndex = 107
        '
        'txtCondition43
        '
        Me.txtCondition43.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition43.inpExButtonName = "InpExButton"
        Me.txtCondition43.inpExButtonSize = CType(0, Single)
        Me.txtCondition43.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition43.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition43.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition43.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition43.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition43.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition43.inpExReadOnly = False
        Me.txtCondition43.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition43.inpExTextChange = False
        Me.txtCondition43.inpExValue = "txtCondition43"
        Me.txtCondition43.Location = New System.Drawing.Point(683, 226)
        Me.txtCondition43.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition43.Name = "txtCondition43"
        Me.txtCondition43.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition43.TabIndex = 97
        '
        'txtCondition52
        '
        Me.txtCondition52.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition52.inpExButtonName = "InpExButton"
        Me.txtCondition52.inpExButtonSize = CType(0, Single)
        Me.txtCondition52.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition52.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition52.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition52.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition52.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition52.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition52.inpExReadOnly = False
        Me.txtCondition52.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition52.inpExTextChange = False
        Me.txtCondition52.inpExValue = "txtCondition52"
        Me.txtCondition52.Location = New System.Drawing.Point(523, 275)
        Me.txtCondition52.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition52.Name = "txtCondition52"
        Me.txtCondition52.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition52.TabIndex = 105
        '
        'txtCondition51
        '
        Me.txtCondition51.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition51.inpExButtonName = "InpExButton"
        Me.txtCondition51.inpExButtonSize = CType(0, Single)
        Me.txtCondition51.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition51.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition51.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition51.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition51.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition51.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition51.inpExReadOnly = False
        Me.txtCondition51.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition51.inpExTextChange = False
        Me.txtCondition51.inpExValue = "txtCondition51"
        Me.txtCondition51.Location = New System.Drawing.Point(354, 275)
        Me.txtCondition51.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition51.Name = "txtCondition51"
        Me.txtCondition51.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition51.TabIndex = 103
        '
        'txtCondition42
        '
        Me.txtCondition42.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition42.inpExButtonName = "InpExButton"
        Me.txtCondition42.inpExButtonSize = CType(0, Single)
        Me.txtCondition42.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition42.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition42.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition42.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition42.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition42.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition42.inpExReadOnly = False
        Me.txtCondition42.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition42.inpExTextChange = False
        Me.txtCondition42.inpExValue = "txtCondition42"
        Me.txtCondition42.Location = New System.Drawing.Point(523, 225)
        Me.txtCondition42.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition42.Name = "txtCondition42"
        Me.txtCondition42.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition42.TabIndex = 96
        '
        'txtCondition50
        '
        Me.txtCondition50.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition50.inpExButtonName = "InpExButton"
        Me.txtCondition50.inpExButtonSize = CType(0, Single)
        Me.txtCondition50.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition50.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition50.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition50.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition50.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition50.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition50.inpExReadOnly = False
        Me.txtCondition50.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition50.inpExTextChange = False
        Me.txtCondition50.inpExValue = "txtCondition50"
        Me.txtCondition50.Location = New System.Drawing.Point(185, 275)
        Me.txtCondition50.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition50.Name = "txtCondition50"
        Me.txtCondition50.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition50.TabIndex = 101
        '
        'txtCondition14
        '
        Me.txtCondition14.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition14.inpExButtonName = "InpExButton"
        Me.txtCondition14.inpExButtonSize = CType(0, Single)
        Me.txtCondition14.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition14.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition14.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition14.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition14.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition14.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition14.inpExReadOnly = False
        Me.txtCondition14.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition14.inpExTextChange = False
        Me.txtCondition14.inpExValue = "txtCondition14"
        Me.txtCondition14.Location = New System.Drawing.Point(853, 78)
        Me.txtCondition14.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtCondition14.Name = "txtCondition14"
        Me.txtCondition14.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition14.TabIndex = 72
        '
        'txtCondition41
        '
        Me.txtCondition41.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition41.inpExButtonName = "InpExButton"
        Me.txtCondition41.inpExButtonSize = CType(0, Single)
        Me.txtCondition41.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition41.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition41.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition41.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition41.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition41.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition41.inpExReadOnly = False
        Me.txtCondition41.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition41.inpExTextChange = False
        Me.txtCondition41.inpExValue = "txtCondition41"
        Me.txtCondition41.Location = New System.Drawing.Point(354, 225)
        Me.txtCondition41.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition41.Name = "txtCondition41"
        Me.txtCondition41.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition41.TabIndex = 94
        '
        'txtCondition13
        '
        Me.txtCondition13.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition13.inpExButtonName = "InpExButton"
        Me.txtCondition13.inpExButtonSize = CType(0, Single)
        Me.txtCondition13.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition13.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition13.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition13.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition13.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition13.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition13.inpExReadOnly = False
        Me.txtCondition13.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition13.inpExTextChange = False
        Me.txtCondition13.inpExValue = "txtCondition13"
        Me.txtCondition13.Location = New System.Drawing.Point(683, 79)
        Me.txtCondition13.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtCondition13.Name = "txtCondition13"
        Me.txtCondition13.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition13.TabIndex = 71
        '
        'txtCondition12
        '
        Me.txtCondition12.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition12.inpExButtonName = "InpExButton"
        Me.txtCondition12.inpExButtonSize = CType(0, Single)
        Me.txtCondition12.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition12.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition12.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition12.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition12.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition12.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition12.inpExReadOnly = False
        Me.txtCondition12.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition12.inpExTextChange = False
        Me.txtCondition12.inpExValue = "txtCondition12"
        Me.txtCondition12.Location = New System.Drawing.Point(523, 79)
        Me.txtCondition12.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtCondition12.Name = "txtCondition12"
        Me.txtCondition12.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition12.TabIndex = 70
        '
        'txtCondition40
        '
        Me.txtCondition40.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition40.inpExButtonName = "InpExButton"
        Me.txtCondition40.inpExButtonSize = CType(0, Single)
        Me.txtCondition40.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition40.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition40.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition40.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition40.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition40.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition40.inpExReadOnly = False
        Me.txtCondition40.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition40.inpExTextChange = False
        Me.txtCondition40.inpExValue = "txtCondition40"
        Me.txtCondition40.Location = New System.Drawing.Point(185, 225)
        Me.txtCondition40.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtCondition40.Name = "txtCondition40"
        Me.txtCondition40.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition40.TabIndex = 93
        '
        'txtCondition11
        '
        Me.txtCondition11.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition11.inpExButtonName = "InpExButton"
        Me.txtCondition11.inpExButtonSize = CType(0, Single)
        Me.txtCondition11.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition11.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition11.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition11.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition11.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition11.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition11.inpExReadOnly = False
        Me.txtCondition11.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition11.inpExTextChange = False
        Me.txtCondition11.inpExValue = "txtCondition11"
        Me.txtCondition11.Location = New System.Drawing.Point(354, 79)
        Me.txtCondition11.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtCondition11.Name = "txtCondition11"
        Me.txtCondition11.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition11.TabIndex = 69
        '
        'txtCondition10
        '
        Me.txtCondition10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition10.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCondition10.inpExButtonName = "InpExButton"
        Me.txtCondition10.inpExButtonSize = CType(0, Single)
        Me.txtCondition10.inpExCharacterCasing = CType(0, InputEx.InputEx.eCharacterCast)
        Me.txtCondition10.inpExImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtCondition10.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCondition10.inpExLength = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.txtCondition10.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCondition10.inpExMode = CType(6, InputEx.InputEx.eInputMode)
        Me.txtCondition10.inpExReadOnly = False
        Me.txtCondition10.inpExSelectText = CType(0, InputEx.InputEx.eSign)
        Me.txtCondition10.inpExTextChange = False
        Me.txtCondition10.inpExValue = "txtCondition10"
        Me.txtCondition10.Location = New System.Drawing.Point(185, 79)
        Me.txtCondition10.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtCondition10.Name = "txtCondition10"
        Me.txtCondition10.Size = New System.Drawing.Size(128, 23)
        Me.txtCondition10.TabIndex = 68
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ksgList)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(214, 311)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox2.Size = New System.Drawing.Size(767, 174)
        Me.GroupBox2.TabIndex = 109
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "保存検索条件"
        '
        'ksgList
        '
        Me.ksgList.Cols = 3
        Me.ksgList.DrawWithScrolling = True
        Me.ksgList.FixedCols = 0
        Me.ksgList.FixedRows = 0
        Me.ksgList.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ksgList.LeftCol = 0
        Me.ksgList.Location = New System.Drawing.Point(31, 20)
        Me.ksgList.Margin = New System.Windows.Forms.Padding(5)
        Me.ksgList.Name = "ksgList"
        Me.ksgList.Rows = 3
        Me.ksgList.Size = New System.Drawing.Size(726, 144)
        Me.ksgList.TabIndex = 3
        Me.ksgList.TopRow = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSerchUserCount)
        Me.GroupBox1.Controls.Add(Me.lblAllUserCount)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(1, 311)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox1.Size = New System.Drawing.Size(200, 174)
        Me.GroupBox1.TabIndex = 125
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "結果"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(820, 282)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 15)
        Me.Label24.TabIndex = 124
        Me.Label24.Text = "又は"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(654, 284)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 15)
        Me.Label25.TabIndex = 123
        Me.Label25.Text = "又は"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(489, 283)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 15)
        Me.Label26.TabIndex = 122
        Me.Label26.Text = "又は"
        '
        'cmdDeleteLine
        '
        Me.cmdDeleteLine.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdDeleteLine.Image = CType(resources.GetObject("cmdDeleteLine.Image"), System.Drawing.Image)
        Me.cmdDeleteLine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDeleteLine.Name = "cmdDeleteLine"
        Me.cmdDeleteLine.Size = New System.Drawing.Size(42, 31)
        Me.cmdDeleteLine.Text = "行削除"
        Me.cmdDeleteLine.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDeleteLine.ToolTipText = "行削除"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 34)
        '
        'cmdLineInsert
        '
        Me.cmdLineInsert.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdLineInsert.Image = CType(resources.GetObject("cmdLineInsert.Image"), System.Drawing.Image)
        Me.cmdLineInsert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLineInsert.Name = "cmdLineInsert"
        Me.cmdLineInsert.Size = New System.Drawing.Size(42, 31)
        Me.cmdLineInsert.Text = "行挿入"
        Me.cmdLineInsert.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdLineInsert.ToolTipText = "行挿入"
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdClear.Image = CType(resources.GetObject("cmdClear.Image"), System.Drawing.Image)
        Me.cmdClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(31, 31)
        Me.cmdClear.Text = "新規"
        Me.cmdClear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(31, 31)
        Me.cmdSave.Text = "保存"
        Me.cmdSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSave.ToolTipText = "条件の保存"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(319, 283)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 15)
        Me.Label27.TabIndex = 121
        Me.Label27.Text = "又は"
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(31, 31)
        Me.cmdSearch.Text = "抽出"
        Me.cmdSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cboSearchItem5
        '
        Me.cboSearchItem5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchItem5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSearchItem5.FormattingEnabled = True
        Me.cboSearchItem5.Location = New System.Drawing.Point(0, 275)
        Me.cboSearchItem5.Margin = New System.Windows.Forms.Padding(5)
        Me.cboSearchItem5.Name = "cboSearchItem5"
        Me.cboSearchItem5.Size = New System.Drawing.Size(172, 23)
        Me.cboSearchItem5.TabIndex = 99
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(88, 253)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 15)
        Me.Label18.TabIndex = 120
        Me.Label18.Text = "かつ"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(820, 227)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 15)
        Me.Label19.TabIndex = 119
        Me.Label19.Text = "又は"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(654, 234)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 15)
        Me.Label20.TabIndex = 118
        Me.Label20.Text = "又は"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(489, 233)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 15)
        Me.Label21.TabIndex = 117
        Me.Label21.Text = "又は"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(319, 233)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 15)
        Me.Label22.TabIndex = 116
        Me.Label22.Text = "又は"
        '
        'cboSearchItem4
        '
        Me.cboSearchItem4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchItem4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSearchItem4.FormattingEnabled = True
        Me.cboSearchItem4.Location = New System.Drawing.Point(0, 225)
        Me.cboSearchItem4.Margin = New System.Windows.Forms.Padding(5)
        Me.cboSearchItem4.Name = "cboSearchItem4"
        Me.cboSearchItem4.Size = New System.Drawing.Size(172, 23)
        Me.cboSearchItem4.TabIndex = 92
        '
        'cmdList
        '
        Me.cmdList.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.cmdList.Image = CType(resources.GetObject("cmdList.Image"), System.Drawing.Image)
        Me.cmdList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdList.Name = "cmdList"
        Me.cmdList.Size = New System.Drawing.Size(31, 31)
        Me.cmdList.Text = "一覧"
        Me.cmdList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(88, 202)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 15)
        Me.Label13.TabIndex = 115
        Me.Label13.Text = "かつ"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(820, 181)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 15)
        Me.Label14.TabIndex = 114
        Me.Label14.Text = "又は"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(654, 183)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 15)
        Me.Label15.TabIndex = 113
        Me.Label15.Text = "又は"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(489, 182)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 15)
        Me.Label16.TabIndex = 112
        Me.Label16.Text = "又は"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(319, 182)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 15)
        Me.Label17.TabIndex = 110
        Me.Label17.Text = "又は"
        '
        'cboSearchItem3
        '
        Me.cboSearchItem3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchItem3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSearchItem3.FormattingEnabled = True
        Me.cboSearchItem3.Location = New System.Drawing.Point(1, 174)
        Me.cboSearchItem3.Margin = New System.Windows.Forms.Padding(5)
        Me.cboSearchItem3.Name = "cboSearchItem3"
        Me.cboSearchItem3.Size = New System.Drawing.Size(172, 23)
        Me.cboSearchItem3.TabIndex = 82
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(88, 154)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 15)
        Me.Label8.TabIndex = 106
        Me.Label8.Text = "かつ"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(820, 133)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 15)
        Me.Label9.TabIndex = 104
        Me.Label9.Text = "又は"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(654, 135)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 15)
        Me.Label10.TabIndex = 102
        Me.Label10.Text = "又は"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(489, 134)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 15)
        Me.Label11.TabIndex = 100
        Me.Label11.Text = "又は"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(319, 134)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 15)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "又は"
        '
        'cboSearchItem2
        '
        Me.cboSearchItem2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchItem2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSearchItem2.FormattingEnabled = True
        Me.cboSearchItem2.Location = New System.Drawing.Point(1, 126)
        Me.cboSearchItem2.Margin = New System.Windows.Forms.Padding(5)
        Me.cboSearchItem2.Name = "cboSearchItem2"
        Me.cboSearchItem2.Size = New System.Drawing.Size(172, 23)
        Me.cboSearchItem2.TabIndex = 74
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(88, 106)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 15)
        Me.Label7.TabIndex = 91
        Me.Label7.Text = "かつ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(820, 85)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 15)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "又は"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(654, 88)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 15)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "又は"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(489, 86)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 15)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "又は"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(319, 86)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 15)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "又は"
        '
        'cboSearchItem1
        '
        Me.cboSearchItem1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchItem1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSearchItem1.FormattingEnabled = True
        Me.cboSearchItem1.Location = New System.Drawing.Point(1, 78)
        Me.cboSearchItem1.Margin = New System.Windows.Forms.Padding(5)
        Me.cboSearchItem1.Name = "cboSearchItem1"
        Me.cboSearchItem1.Size = New System.Drawing.Size(172, 23)
        Me.cboSearchItem1.TabIndex = 67
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Blue
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(183, 49)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(798, 24)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "条件内容"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 49)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 24)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "条件項目"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdClear, Me.cmdDeleteLine, Me.cmdLineInsert, Me.ToolStripSeparator2, Me.cmdSearch, Me.cmdSave, Me.ToolStripSeparator1, Me.cmdList})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(988, 34)
        Me.ToolStrip1.TabIndex = 111
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cboCheck
        '
        Me.cboCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCheck.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboCheck.FormattingEnabled = True
        Me.cboCheck.Location = New System.Drawing.Point(614, 495)
        Me.cboCheck.Margin = New System.Windows.Forms.Padding(5)
        Me.cboCheck.Name = "cboCheck"
        Me.cboCheck.Size = New System.Drawing.Size(104, 23)
        Me.cboCheck.TabIndex = 129
        Me.cboCheck.Visible = False
        '
        'cboMemberShip
        '
        Me.cboMemberShip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberShip.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboMemberShip.FormattingEnabled = True
        Me.cboMemberShip.Location = New System.Drawing.Point(730, 495)
        Me.cboMemberShip.Margin = New System.Windows.Forms.Padding(5)
        Me.cboMemberShip.Name = "cboMemberShip"
        Me.cboMemberShip.Size = New System.Drawing.Size(104, 23)
        Me.cboMemberShip.TabIndex = 130
        Me.cboMemberShip.Visible = False
        '
        'cboHouse
        '
        Me.cboHouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHouse.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboHouse.FormattingEnabled = True
        Me.cboHouse.Location = New System.Drawing.Point(844, 495)
        Me.cboHouse.Margin = New System.Windows.Forms.Padding(5)
        Me.cboHouse.Name = "cboHouse"
        Me.cboHouse.Size = New System.Drawing.Size(104, 23)
        Me.cboHouse.TabIndex = 131
        Me.cboHouse.Visible = False
        '
        'frmUserSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(988, 520)
        Me.Controls.Add(Me.cboHouse)
        Me.Controls.Add(Me.cboMemberShip)
        Me.Controls.Add(Me.cboCheck)
        Me.Controls.Add(Me.cboJob)
        Me.Controls.Add(Me.cboRelation)
        Me.Controls.Add(Me.cboMenber)
        Me.Controls.Add(Me.txtCondition24)
        Me.Controls.Add(Me.txtCondition23)
        Me.Controls.Add(Me.txtCondition22)
        Me.Controls.Add(Me.txtCondition21)
        Me.Controls.Add(Me.txtCondition20)
        Me.Controls.Add(Me.txtCondition34)
        Me.Controls.Add(Me.txtCondition33)
        Me.Controls.Add(Me.txtCondition32)
        Me.Controls.Add(Me.txtCondition31)
        Me.Controls.Add(Me.txtCondition30)
        Me.Controls.Add(Me.txtCondition44)
        Me.Controls.Add(Me.txtCondition54)
        Me.Controls.Add(Me.txtCondition53)
        Me.Controls.Add(Me.txtCondition43)
        Me.Controls.Add(Me.txtCondition52)
        Me.Controls.Add(Me.txtCondition51)
        Me.Controls.Add(Me.txtCondition42)
        Me.Controls.Add(Me.txtCondition50)
        Me.Controls.Add(Me.txtCondition14)
        Me.Controls.Add(Me.txtCondition41)
        Me.Controls.Add(Me.txtCondition13)
        Me.Controls.Add(Me.txtCondition12)
        Me.Controls.Add(Me.txtCondition40)
        Me.Controls.Add(Me.txtCondition11)
        Me.Controls.Add(Me.txtCondition10)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.cboSearchItem5)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cboSearchItem4)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cboSearchItem3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cboSearchItem2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboSearchItem1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmUserSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "顧客検索"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
