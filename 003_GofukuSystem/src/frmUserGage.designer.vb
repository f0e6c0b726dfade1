Partial Class frmUserGage
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserGage))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtGage75 = New System.Windows.Forms.TextBox()
        Me.txtGage74 = New System.Windows.Forms.TextBox()
        Me.txtGage73 = New System.Windows.Forms.TextBox()
        Me.txtGage72 = New System.Windows.Forms.TextBox()
        Me.txtGage71 = New System.Windows.Forms.TextBox()
        Me.txtGage70 = New System.Windows.Forms.TextBox()
        Me.txtGage69 = New System.Windows.Forms.TextBox()
        Me.txtGage68 = New System.Windows.Forms.TextBox()
        Me.txtGage67 = New System.Windows.Forms.TextBox()
        Me.txtGage66 = New System.Windows.Forms.TextBox()
        Me.txtGage65 = New System.Windows.Forms.TextBox()
        Me.txtGage64 = New System.Windows.Forms.TextBox()
        Me.txtGage63 = New System.Windows.Forms.TextBox()
        Me.txtGage62 = New System.Windows.Forms.TextBox()
        Me.txtGage61 = New System.Windows.Forms.TextBox()
        Me.lblName75 = New System.Windows.Forms.Label()
        Me.lblName74 = New System.Windows.Forms.Label()
        Me.lblName73 = New System.Windows.Forms.Label()
        Me.lblName72 = New System.Windows.Forms.Label()
        Me.lblName71 = New System.Windows.Forms.Label()
        Me.lblName70 = New System.Windows.Forms.Label()
        Me.lblName69 = New System.Windows.Forms.Label()
        Me.lblName68 = New System.Windows.Forms.Label()
        Me.lblName67 = New System.Windows.Forms.Label()
        Me.lblName66 = New System.Windows.Forms.Label()
        Me.lblName65 = New System.Windows.Forms.Label()
        Me.lblName64 = New System.Windows.Forms.Label()
        Me.lblName63 = New System.Windows.Forms.Label()
        Me.lblName62 = New System.Windows.Forms.Label()
        Me.lblName61 = New System.Windows.Forms.Label()
        Me.lblCaption4 = New System.Windows.Forms.Label()
        Me.cboClass75 = New System.Windows.Forms.ComboBox()
        Me.cboClass74 = New System.Windows.Forms.ComboBox()
        Me.cboClass73 = New System.Windows.Forms.ComboBox()
        Me.cboClass72 = New System.Windows.Forms.ComboBox()
        Me.cboClass71 = New System.Windows.Forms.ComboBox()
        Me.cboClass70 = New System.Windows.Forms.ComboBox()
        Me.cboClass69 = New System.Windows.Forms.ComboBox()
        Me.cboClass68 = New System.Windows.Forms.ComboBox()
        Me.cboClass67 = New System.Windows.Forms.ComboBox()
        Me.cboClass66 = New System.Windows.Forms.ComboBox()
        Me.cboClass65 = New System.Windows.Forms.ComboBox()
        Me.cboClass64 = New System.Windows.Forms.ComboBox()
        Me.cboClass63 = New System.Windows.Forms.ComboBox()
        Me.cboClass62 = New System.Windows.Forms.ComboBox()
        Me.cboClass61 = New System.Windows.Forms.ComboBox()
        Me.cboClass35 = New System.Windows.Forms.ComboBox()
        Me.cboClass34 = New System.Windows.Forms.ComboBox()
        Me.cboClass33 = New System.Windows.Forms.ComboBox()
        Me.cboClass32 = New System.Windows.Forms.ComboBox()
        Me.cboClass31 = New System.Windows.Forms.ComboBox()
        Me.cboClass30 = New System.Windows.Forms.ComboBox()
        Me.cboClass29 = New System.Windows.Forms.ComboBox()
        Me.cboClass28 = New System.Windows.Forms.ComboBox()
        Me.cboClass27 = New System.Windows.Forms.ComboBox()
        Me.cboClass26 = New System.Windows.Forms.ComboBox()
        Me.cboClass25 = New System.Windows.Forms.ComboBox()
        Me.cboClass24 = New System.Windows.Forms.ComboBox()
        Me.cboClass23 = New System.Windows.Forms.ComboBox()
        Me.cboClass22 = New System.Windows.Forms.ComboBox()
        Me.cboClass21 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtGage35 = New System.Windows.Forms.TextBox()
        Me.txtGage34 = New System.Windows.Forms.TextBox()
        Me.txtGage33 = New System.Windows.Forms.TextBox()
        Me.txtGage32 = New System.Windows.Forms.TextBox()
        Me.txtGage31 = New System.Windows.Forms.TextBox()
        Me.txtGage30 = New System.Windows.Forms.TextBox()
        Me.txtGage29 = New System.Windows.Forms.TextBox()
        Me.txtGage28 = New System.Windows.Forms.TextBox()
        Me.txtGage27 = New System.Windows.Forms.TextBox()
        Me.txtGage26 = New System.Windows.Forms.TextBox()
        Me.txtGage25 = New System.Windows.Forms.TextBox()
        Me.txtGage24 = New System.Windows.Forms.TextBox()
        Me.txtGage23 = New System.Windows.Forms.TextBox()
        Me.txtGage22 = New System.Windows.Forms.TextBox()
        Me.txtGage21 = New System.Windows.Forms.TextBox()
        Me.lblName35 = New System.Windows.Forms.Label()
        Me.lblName34 = New System.Windows.Forms.Label()
        Me.lblName33 = New System.Windows.Forms.Label()
        Me.lblName32 = New System.Windows.Forms.Label()
        Me.lblName31 = New System.Windows.Forms.Label()
        Me.lblName30 = New System.Windows.Forms.Label()
        Me.lblName29 = New System.Windows.Forms.Label()
        Me.lblName28 = New System.Windows.Forms.Label()
        Me.lblName27 = New System.Windows.Forms.Label()
        Me.lblName26 = New System.Windows.Forms.Label()
        Me.lblName25 = New System.Windows.Forms.Label()
        Me.lblName24 = New System.Windows.Forms.Label()
        Me.lblName23 = New System.Windows.Forms.Label()
        Me.lblName22 = New System.Windows.Forms.Label()
        Me.lblName21 = New System.Windows.Forms.Label()
        Me.lblCaption2 = New System.Windows.Forms.Label()
        Me.cboClass1 = New System.Windows.Forms.ComboBox()
        Me.cboClass2 = New System.Windows.Forms.ComboBox()
        Me.cboClass3 = New System.Windows.Forms.ComboBox()
        Me.cboClass4 = New System.Windows.Forms.ComboBox()
        Me.cboClass5 = New System.Windows.Forms.ComboBox()
        Me.cboClass6 = New System.Windows.Forms.ComboBox()
        Me.cboClass7 = New System.Windows.Forms.ComboBox()
        Me.cboClass8 = New System.Windows.Forms.ComboBox()
        Me.cboClass9 = New System.Windows.Forms.ComboBox()
        Me.cboClass10 = New System.Windows.Forms.ComboBox()
        Me.cboClass11 = New System.Windows.Forms.ComboBox()
        Me.cboClass12 = New System.Windows.Forms.ComboBox()
        Me.cboClass13 = New System.Windows.Forms.ComboBox()
        Me.cboClass14 = New System.Windows.Forms.ComboBox()
        Me.cboClass15 = New System.Windows.Forms.ComboBox()
        Me.lblCaption1 = New System.Windows.Forms.Label()
        Me.lblName1 = New System.Windows.Forms.Label()
        Me.txtGage1 = New System.Windows.Forms.TextBox()
        Me.lblName2 = New System.Windows.Forms.Label()
        Me.lblName3 = New System.Windows.Forms.Label()
        Me.lblName4 = New System.Windows.Forms.Label()
        Me.lblName5 = New System.Windows.Forms.Label()
        Me.lblName6 = New System.Windows.Forms.Label()
        Me.lblName7 = New System.Windows.Forms.Label()
        Me.lblName8 = New System.Windows.Forms.Label()
        Me.lblName9 = New System.Windows.Forms.Label()
        Me.lblName10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtGage15 = New System.Windows.Forms.TextBox()
        Me.txtGage14 = New System.Windows.Forms.TextBox()
        Me.txtGage13 = New System.Windows.Forms.TextBox()
        Me.txtGage12 = New System.Windows.Forms.TextBox()
        Me.txtGage11 = New System.Windows.Forms.TextBox()
        Me.txtGage10 = New System.Windows.Forms.TextBox()
        Me.txtGage9 = New System.Windows.Forms.TextBox()
        Me.txtGage8 = New System.Windows.Forms.TextBox()
        Me.txtGage7 = New System.Windows.Forms.TextBox()
        Me.txtGage6 = New System.Windows.Forms.TextBox()
        Me.txtGage5 = New System.Windows.Forms.TextBox()
        Me.txtGage4 = New System.Windows.Forms.TextBox()
        Me.txtGage3 = New System.Windows.Forms.TextBox()
        Me.txtGage2 = New System.Windows.Forms.TextBox()
        Me.lblName15 = New System.Windows.Forms.Label()
        Me.lblName14 = New System.Windows.Forms.Label()
        Me.lblName13 = New System.Windows.Forms.Label()
        Me.lblName12 = New System.Windows.Forms.Label()
        Me.lblName11 = New System.Windows.Forms.Label()
        Me.cboClass41 = New System.Windows.Forms.ComboBox()
        Me.cboClass42 = New System.Windows.Forms.ComboBox()
        Me.cboClass43 = New System.Windows.Forms.ComboBox()
        Me.cboClass44 = New System.Windows.Forms.ComboBox()
        Me.cboClass45 = New System.Windows.Forms.ComboBox()
        Me.cboClass46 = New System.Windows.Forms.ComboBox()
        Me.cboClass47 = New System.Windows.Forms.ComboBox()
        Me.cboClass48 = New System.Windows.Forms.ComboBox()
        Me.cboClass49 = New System.Windows.Forms.ComboBox()
        Me.cboClass50 = New System.Windows.Forms.ComboBox()
        Me.cboClass51 = New System.Windows.Forms.ComboBox()
        Me.cboClass52 = New System.Windows.Forms.ComboBox()
        Me.cboClass53 = New System.Windows.Forms.ComboBox()
        Me.cboClass54 = New System.Windows.Forms.ComboBox()
        Me.cboClass55 = New System.Windows.Forms.ComboBox()
        Me.lblCaption3 = New System.Windows.Forms.Label()
        Me.lblName41 = New System.Windows.Forms.Label()
        Me.lblName42 = New System.Windows.Forms.Label()
        Me.lblName43 = New System.Windows.Forms.Label()
        Me.lblName44 = New System.Windows.Forms.Label()
        Me.lblName45 = New System.Windows.Forms.Label()
        Me.lblName46 = New System.Windows.Forms.Label()
        Me.lblName47 = New System.Windows.Forms.Label()
        Me.lblName48 = New System.Windows.Forms.Label()
        Me.lblName49 = New System.Windows.Forms.Label()
        Me.lblName50 = New System.Windows.Forms.Label()
        Me.lblName51 = New System.Windows.Forms.Label()
        Me.lblName52 = New System.Windows.Forms.Label()
        Me.lblName53 = New System.Windows.Forms.Label()
        Me.lblName54 = New System.Windows.Forms.Label()
        Me.lblName55 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtGage55 = New System.Windows.Forms.TextBox()
        Me.txtGage54 = New System.Windows.Forms.TextBox()
        Me.txtGage53 = New System.Windows.Forms.TextBox()
        Me.txtGage52 = New System.Windows.Forms.TextBox()
        Me.txtGage51 = New System.Windows.Forms.TextBox()
        Me.txtGage50 = New System.Windows.Forms.TextBox()
        Me.txtGage49 = New System.Windows.Forms.TextBox()
        Me.txtGage48 = New System.Windows.Forms.TextBox()
        Me.txtGage47 = New System.Windows.Forms.TextBox()
        Me.txtGage46 = New System.Windows.Forms.TextBox()
        Me.txtGage45 = New System.Windows.Forms.TextBox()
        Me.txtGage44 = New System.Windows.Forms.TextBox()
        Me.txtGage43 = New System.Windows.Forms.TextBox()
        Me.txtGage42 = New System.Windows.Forms.TextBox()
        Me.txtGage41 = New System.Windows.Forms.TextBox()
        Me.txtGageComment = New InputEx.InputEx()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdPrinter = New System.Windows.Forms.ToolStripButton()
        Me.cmdPrivew = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtGage75)
        Me.GroupBox4.Controls.Add(Me.txtGage74)
        Me.GroupBox4.Controls.Add(Me.txtGage73)
        Me.GroupBox4.Controls.Add(Me.txtGage72)
        Me.GroupBox4.Controls.Add(Me.txtGage71)
        Me.GroupBox4.Controls.Add(Me.txtGage70)
        Me.GroupBox4.Controls.Add(Me.txtGage69)
        Me.GroupBox4.Controls.Add(Me.txtGage68)
        Me.GroupBox4.Controls.Add(Me.txtGage67)
        Me.GroupBox4.Controls.Add(Me.txtGage66)
        Me.GroupBox4.Controls.Add(Me.txtGage65)
        Me.GroupBox4.Controls.Add(Me.txtGage64)
        Me.GroupBox4.Controls.Add(Me.txtGage63)
        Me.GroupBox4.Controls.Add(Me.txtGage62)
        Me.GroupBox4.Controls.Add(Me.txtGage61)
        Me.GroupBox4.Controls.Add(Me.lblName75)
        Me.GroupBox4.Controls.Add(Me.lblName74)
        Me.GroupBox4.Controls.Add(Me.lblName73)
        Me.GroupBox4.Controls.Add(Me.lblName72)
        Me.GroupBox4.Controls.Add(Me.lblName71)
        Me.GroupBox4.Controls.Add(Me.lblName70)
        Me.GroupBox4.Controls.Add(Me.lblName69)
        Me.GroupBox4.Controls.Add(Me.lblName68)
        Me.GroupBox4.Controls.Add(Me.lblName67)
        Me.GroupBox4.Controls.Add(Me.lblName66)
        Me.GroupBox4.Controls.Add(Me.lblName65)
        Me.GroupBox4.Controls.Add(Me.lblName64)
        Me.GroupBox4.Controls.Add(Me.lblName63)
        Me.GroupBox4.Controls.Add(Me.lblName62)
        Me.GroupBox4.Controls.Add(Me.lblName61)
        Me.GroupBox4.Controls.Add(Me.lblCaption4)
        Me.GroupBox4.Controls.Add(Me.cboClass75)
        Me.GroupBox4.Controls.Add(Me.cboClass74)
        Me.GroupBox4.Controls.Add(Me.cboClass73)
        Me.GroupBox4.Controls.Add(Me.cboClass72)
        Me.GroupBox4.Controls.Add(Me.cboClass71)
        Me.GroupBox4.Controls.Add(Me.cboClass70)
        Me.GroupBox4.Controls.Add(Me.cboClass69)
        Me.GroupBox4.Controls.Add(Me.cboClass68)
        Me.GroupBox4.Controls.Add(Me.cboClass67)
        Me.GroupBox4.Controls.Add(Me.cboClass66)
        Me.GroupBox4.Controls.Add(Me.cboClass65)
        Me.GroupBox4.Controls.Add(Me.cboClass64)
        Me.GroupBox4.Controls.Add(Me.cboClass63)
        Me.GroupBox4.Controls.Add(Me.cboClass62)
        Me.GroupBox4.Controls.Add(Me.cboClass61)
        Me.GroupBox4.Location = New System.Drawing.Point(920, 29)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(298, 504)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'txtGage75
        '
        Me.txtGage75.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage75.Location = New System.Drawing.Point(216, 468)
        Me.txtGage75.MaxLength = 6
        Me.txtGage75.Name = "txtGage75"
        Me.txtGage75.Size = New System.Drawing.Size(73, 22)
        Me.txtGage75.TabIndex = 45
        Me.txtGage75.Text = "txtGage75"
        Me.txtGage75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage74
        '
        Me.txtGage74.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage74.Location = New System.Drawing.Point(216, 437)
        Me.txtGage74.MaxLength = 6
        Me.txtGage74.Name = "txtGage74"
        Me.txtGage74.Size = New System.Drawing.Size(73, 22)
        Me.txtGage74.TabIndex = 42
        Me.txtGage74.Text = "txtGage74"
        Me.txtGage74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage73
        '
        Me.txtGage73.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage73.Location = New System.Drawing.Point(216, 407)
        Me.txtGage73.MaxLength = 6
        Me.txtGage73.Name = "txtGage73"
        Me.txtGage73.Size = New System.Drawing.Size(73, 22)
        Me.txtGage73.TabIndex = 39
        Me.txtGage73.Text = "txtGage73"
        Me.txtGage73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage72
        '
        Me.txtGage72.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage72.Location = New System.Drawing.Point(216, 379)
        Me.txtGage72.MaxLength = 6
        Me.txtGage72.Name = "txtGage72"
        Me.txtGage72.Size = New System.Drawing.Size(73, 22)
        Me.txtGage72.TabIndex = 36
        Me.txtGage72.Text = "txtGage72"
        Me.txtGage72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage71
        '
        Me.txtGage71.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage71.Location = New System.Drawing.Point(216, 348)
        Me.txtGage71.MaxLength = 6
        Me.txtGage71.Name = "txtGage71"
        Me.txtGage71.Size = New System.Drawing.Size(73, 22)
        Me.txtGage71.TabIndex = 33
        Me.txtGage71.Text = "txtGage71"
        Me.txtGage71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage70
        '
        Me.txtGage70.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage70.Location = New System.Drawing.Point(216, 318)
        Me.txtGage70.MaxLength = 6
        Me.txtGage70.Name = "txtGage70"
        Me.txtGage70.Size = New System.Drawing.Size(73, 22)
        Me.txtGage70.TabIndex = 30
        Me.txtGage70.Text = "txtGage70"
        Me.txtGage70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage69
        '
        Me.txtGage69.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage69.Location = New System.Drawing.Point(216, 288)
        Me.txtGage69.MaxLength = 6
        Me.txtGage69.Name = "txtGage69"
        Me.txtGage69.Size = New System.Drawing.Size(73, 22)
        Me.txtGage69.TabIndex = 27
        Me.txtGage69.Text = "txtGage69"
        Me.txtGage69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage68
        '
        Me.txtGage68.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage68.Location = New System.Drawing.Point(216, 258)
        Me.txtGage68.MaxLength = 6
        Me.txtGage68.Name = "txtGage68"
        Me.txtGage68.Size = New System.Drawing.Size(73, 22)
        Me.txtGage68.TabIndex = 24
        Me.txtGage68.Text = "txtGage68"
        Me.txtGage68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage67
        '
        Me.txtGage67.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage67.Location = New System.Drawing.Point(216, 228)
        Me.txtGage67.MaxLength = 6
        Me.txtGage67.Name = "txtGage67"
        Me.txtGage67.Size = New System.Drawing.Size(73, 22)
        Me.txtGage67.TabIndex = 21
        Me.txtGage67.Text = "txtGage67"
        Me.txtGage67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage66
        '
        Me.txtGage66.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage66.Location = New System.Drawing.Point(216, 198)
        Me.txtGage66.MaxLength = 6
        Me.txtGage66.Name = "txtGage66"
        Me.txtGage66.Size = New System.Drawing.Size(73, 22)
        Me.txtGage66.TabIndex = 18
        Me.txtGage66.Text = "txtGage66"
        Me.txtGage66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage65
        '
        Me.txtGage65.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage65.Location = New System.Drawing.Point(216, 168)
        Me.txtGage65.MaxLength = 6
        Me.txtGage65.Name = "txtGage65"
        Me.txtGage65.Size = New System.Drawing.Size(73, 22)
        Me.txtGage65.TabIndex = 15
        Me.txtGage65.Text = "txtGage65"
        Me.txtGage65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage64
        '
        Me.txtGage64.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage64.Location = New System.Drawing.Point(216, 138)
        Me.txtGage64.MaxLength = 6
        Me.txtGage64.Name = "txtGage64"
        Me.txtGage64.Size = New System.Drawing.Size(73, 22)
        Me.txtGage64.TabIndex = 12
        Me.txtGage64.Text = "txtGage64"
        Me.txtGage64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage63
        '
        Me.txtGage63.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage63.Location = New System.Drawing.Point(216, 108)
        Me.txtGage63.MaxLength = 6
        Me.txtGage63.Name = "txtGage63"
        Me.txtGage63.Size = New System.Drawing.Size(73, 22)
        Me.txtGage63.TabIndex = 9
        Me.txtGage63.Text = "txtGage63"
        Me.txtGage63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage62
        '
        Me.txtGage62.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage62.Location = New System.Drawing.Point(216, 79)
        Me.txtGage62.MaxLength = 6
        Me.txtGage62.Name = "txtGage62"
        Me.txtGage62.Size = New System.Drawing.Size(73, 22)
        Me.txtGage62.TabIndex = 6
        Me.txtGage62.Text = "txtGage62"
        Me.txtGage62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage61
        '
        Me.txtGage61.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage61.Location = New System.Drawing.Point(216, 50)
        Me.txtGage61.MaxLength = 6
        Me.txtGage61.Name = "txtGage61"
        Me.txtGage61.Size = New System.Drawing.Size(73, 22)
        Me.txtGage61.TabIndex = 3
        Me.txtGage61.Text = "txtGage61"
        Me.txtGage61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblName75
        '
        Me.lblName75.Location = New System.Drawing.Point(6, 472)
        Me.lblName75.Name = "lblName75"
        Me.lblName75.Size = New System.Drawing.Size(121, 18)
        Me.lblName75.TabIndex = 43
        Me.lblName75.Text = "lblName75"
        '
        'lblName74
        '
        Me.lblName74.Location = New System.Drawing.Point(6, 442)
        Me.lblName74.Name = "lblName74"
        Me.lblName74.Size = New System.Drawing.Size(121, 18)
        Me.lblName74.TabIndex = 40
        Me.lblName74.Text = "lblName74"
        '
        'lblName73
        '
        Me.lblName73.Location = New System.Drawing.Point(6, 412)
        Me.lblName73.Name = "lblName73"
        Me.lblName73.Size = New System.Drawing.Size(121, 18)
        Me.lblName73.TabIndex = 37
        Me.lblName73.Text = "lblName73"
        '
        'lblName72
        '
        Me.lblName72.Location = New System.Drawing.Point(6, 382)
        Me.lblName72.Name = "lblName72"
        Me.lblName72.Size = New System.Drawing.Size(121, 18)
        Me.lblName72.TabIndex = 34
        Me.lblName72.Text = "lblName72"
        '
        'lblName71
        '
        Me.lblName71.Location = New System.Drawing.Point(6, 352)
        Me.lblName71.Name = "lblName71"
        Me.lblName71.Size = New System.Drawing.Size(121, 18)
        Me.lblName71.TabIndex = 31
        Me.lblName71.Text = "lblName71"
        '
        'lblName70
        '
        Me.lblName70.Location = New System.Drawing.Point(6, 322)
        Me.lblName70.Name = "lblName70"
        Me.lblName70.Size = New System.Drawing.Size(121, 18)
        Me.lblName70.TabIndex = 28
        Me.lblName70.Text = "lblName70"
        '
        'lblName69
        '
        Me.lblName69.Location = New System.Drawing.Point(6, 292)
        Me.lblName69.Name = "lblName69"
        Me.lblName69.Size = New System.Drawing.Size(121, 18)
        Me.lblName69.TabIndex = 25
        Me.lblName69.Text = "lblName69"
        '
        'lblName68
        '
        Me.lblName68.Location = New System.Drawing.Point(6, 262)
        Me.lblName68.Name = "lblName68"
        Me.lblName68.Size = New System.Drawing.Size(121, 18)
        Me.lblName68.TabIndex = 22
        Me.lblName68.Text = "lblName68"
        '
        'lblName67
        '
        Me.lblName67.Location = New System.Drawing.Point(6, 232)
        Me.lblName67.Name = "lblName67"
        Me.lblName67.Size = New System.Drawing.Size(121, 18)
        Me.lblName67.TabIndex = 19
        Me.lblName67.Text = "lblName67"
        '
        'lblName66
        '
        Me.lblName66.Location = New System.Drawing.Point(6, 202)
        Me.lblName66.Name = "lblName66"
        Me.lblName66.Size = New System.Drawing.Size(121, 18)
        Me.lblName66.TabIndex = 16
        Me.lblName66.Text = "lblName66"
        '
        'lblName65
        '
        Me.lblName65.Location = New System.Drawing.Point(6, 172)
        Me.lblName65.Name = "lblName65"
        Me.lblName65.Size = New System.Drawing.Size(121, 18)
        Me.lblName65.TabIndex = 13
        Me.lblName65.Text = "lblName65"
        '
        'lblName64
        '
        Me.lblName64.Location = New System.Drawing.Point(6, 142)
        Me.lblName64.Name = "lblName64"
        Me.lblName64.Size = New System.Drawing.Size(121, 18)
        Me.lblName64.TabIndex = 10
        Me.lblName64.Text = "lblName64"
        '
        'lblName63
        '
        Me.lblName63.Location = New System.Drawing.Point(6, 112)
        Me.lblName63.Name = "lblName63"
        Me.lblName63.Size = New System.Drawing.Size(121, 18)
        Me.lblName63.TabIndex = 7
        Me.lblName63.Text = "lblName63"
        '
        'lblName62
        '
        Me.lblName62.Location = New System.Drawing.Point(6, 82)
        Me.lblName62.Name = "lblName62"
        Me.lblName62.Size = New System.Drawing.Size(121, 18)
        Me.lblName62.TabIndex = 4
        Me.lblName62.Text = "lblName62"
        '
        'lblName61
        '
        Me.lblName61.Location = New System.Drawing.Point(6, 52)
        Me.lblName61.Name = "lblName61"
        Me.lblName61.Size = New System.Drawing.Size(121, 18)
        Me.lblName61.TabIndex = 1
        Me.lblName61.Text = "lblName61"
        '
        'lblCaption4
        '
        Me.lblCaption4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCaption4.Location = New System.Drawing.Point(8, 18)
        Me.lblCaption4.Name = "lblCaption4"
        Me.lblCaption4.Size = New System.Drawing.Size(281, 23)
        Me.lblCaption4.TabIndex = 0
        Me.lblCaption4.Text = "lblCaption4"
        Me.lblCaption4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboClass75
        '
        Me.cboClass75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass75.FormattingEnabled = True
        Me.cboClass75.Location = New System.Drawing.Point(133, 469)
        Me.cboClass75.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass75.Name = "cboClass75"
        Me.cboClass75.Size = New System.Drawing.Size(76, 23)
        Me.cboClass75.TabIndex = 44
        '
        'cboClass74
        '
        Me.cboClass74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass74.FormattingEnabled = True
        Me.cboClass74.Location = New System.Drawing.Point(133, 439)
        Me.cboClass74.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass74.Name = "cboClass74"
        Me.cboClass74.Size = New System.Drawing.Size(76, 23)
        Me.cboClass74.TabIndex = 41
        '
        'cboClass73
        '
        Me.cboClass73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass73.FormattingEnabled = True
        Me.cboClass73.Location = New System.Drawing.Point(133, 409)
        Me.cboClass73.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass73.Name = "cboClass73"
        Me.cboClass73.Size = New System.Drawing.Size(76, 23)
        Me.cboClass73.TabIndex = 38
        '
        'cboClass72
        '
        Me.cboClass72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass72.FormattingEnabled = True
        Me.cboClass72.Location = New System.Drawing.Point(133, 379)
        Me.cboClass72.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass72.Name = "cboClass72"
        Me.cboClass72.Size = New System.Drawing.Size(76, 23)
        Me.cboClass72.TabIndex = 35
        '
        'cboClass71
        '
        Me.cboClass71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass71.FormattingEnabled = True
        Me.cboClass71.Location = New System.Drawing.Point(133, 349)
        Me.cboClass71.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass71.Name = "cboClass71"
        Me.cboClass71.Size = New System.Drawing.Size(76, 23)
        Me.cboClass71.TabIndex = 32
        '
        'cboClass70
        '
        Me.cboClass70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass70.FormattingEnabled = True
        Me.cboClass70.Location = New System.Drawing.Point(133, 319)
        Me.cboClass70.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass70.Name = "cboClass70"
        Me.cboClass70.Size = New System.Drawing.Size(76, 23)
        Me.cboClass70.TabIndex = 29
        '
        'cboClass69
        '
        Me.cboClass69.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass69.FormattingEnabled = True
        Me.cboClass69.Location = New System.Drawing.Point(133, 289)
        Me.cboClass69.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass69.Name = "cboClass69"
        Me.cboClass69.Size = New System.Drawing.Size(76, 23)
        Me.cboClass69.TabIndex = 26
        '
        'cboClass68
        '
        Me.cboClass68.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass68.FormattingEnabled = True
        Me.cboClass68.Location = New System.Drawing.Point(133, 259)
        Me.cboClass68.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass68.Name = "cboClass68"
        Me.cboClass68.Size = New System.Drawing.Size(76, 23)
        Me.cboClass68.TabIndex = 23
        '
        'cboClass67
        '
        Me.cboClass67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass67.FormattingEnabled = True
        Me.cboClass67.Location = New System.Drawing.Point(133, 229)
        Me.cboClass67.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass67.Name = "cboClass67"
        Me.cboClass67.Size = New System.Drawing.Size(76, 23)
        Me.cboClass67.TabIndex = 20
        '
        'cboClass66
        '
        Me.cboClass66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass66.FormattingEnabled = True
        Me.cboClass66.Location = New System.Drawing.Point(133, 199)
        Me.cboClass66.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass66.Name = "cboClass66"
        Me.cboClass66.Size = New System.Drawing.Size(76, 23)
        Me.cboClass66.TabIndex = 17
        '
        'cboClass65
        '
        Me.cboClass65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass65.FormattingEnabled = True
        Me.cboClass65.Location = New System.Drawing.Point(133, 169)
        Me.cboClass65.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass65.Name = "cboClass65"
        Me.cboClass65.Size = New System.Drawing.Size(76, 23)
        Me.cboClass65.TabIndex = 14
        '
        'cboClass64
        '
        Me.cboClass64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass64.FormattingEnabled = True
        Me.cboClass64.Location = New System.Drawing.Point(133, 139)
        Me.cboClass64.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass64.Name = "cboClass64"
        Me.cboClass64.Size = New System.Drawing.Size(76, 23)
        Me.cboClass64.TabIndex = 11
        '
        'cboClass63
        '
        Me.cboClass63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass63.FormattingEnabled = True
        Me.cboClass63.Location = New System.Drawing.Point(133, 109)
        Me.cboClass63.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass63.Name = "cboClass63"
        Me.cboClass63.Size = New System.Drawing.Size(76, 23)
        Me.cboClass63.TabIndex = 8
        '
        'cboClass62
        '
        Me.cboClass62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass62.FormattingEnabled = True
        Me.cboClass62.Location = New System.Drawing.Point(133, 79)
        Me.cboClass62.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass62.Name = "cboClass62"
        Me.cboClass62.Size = New System.Drawing.Size(76, 23)
        Me.cboClass62.TabIndex = 5
        '
        'cboClass61
        '
        Me.cboClass61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass61.FormattingEnabled = True
        Me.cboClass61.Location = New System.Drawing.Point(133, 49)
        Me.cboClass61.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass61.Name = "cboClass61"
        Me.cboClass61.Size = New System.Drawing.Size(76, 23)
        Me.cboClass61.TabIndex = 2
        '
        'cboClass35
        '
        Me.cboClass35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass35.FormattingEnabled = True
        Me.cboClass35.Location = New System.Drawing.Point(133, 469)
        Me.cboClass35.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass35.Name = "cboClass35"
        Me.cboClass35.Size = New System.Drawing.Size(76, 23)
        Me.cboClass35.TabIndex = 44
        '
        'cboClass34
        '
        Me.cboClass34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass34.FormattingEnabled = True
        Me.cboClass34.Location = New System.Drawing.Point(133, 439)
        Me.cboClass34.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass34.Name = "cboClass34"
        Me.cboClass34.Size = New System.Drawing.Size(76, 23)
        Me.cboClass34.TabIndex = 41
        '
        'cboClass33
        '
        Me.cboClass33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass33.FormattingEnabled = True
        Me.cboClass33.Location = New System.Drawing.Point(133, 409)
        Me.cboClass33.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass33.Name = "cboClass33"
        Me.cboClass33.Size = New System.Drawing.Size(76, 23)
        Me.cboClass33.TabIndex = 38
        '
        'cboClass32
        '
        Me.cboClass32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass32.FormattingEnabled = True
        Me.cboClass32.Location = New System.Drawing.Point(133, 379)
        Me.cboClass32.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass32.Name = "cboClass32"
        Me.cboClass32.Size = New System.Drawing.Size(76, 23)
        Me.cboClass32.TabIndex = 35
        '
        'cboClass31
        '
        Me.cboClass31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass31.FormattingEnabled = True
        Me.cboClass31.Location = New System.Drawing.Point(133, 349)
        Me.cboClass31.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass31.Name = "cboClass31"
        Me.cboClass31.Size = New System.Drawing.Size(76, 23)
        Me.cboClass31.TabIndex = 32
        '
        'cboClass30
        '
        Me.cboClass30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass30.FormattingEnabled = True
        Me.cboClass30.Location = New System.Drawing.Point(133, 319)
        Me.cboClass30.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass30.Name = "cboClass30"
        Me.cboClass30.Size = New System.Drawing.Size(76, 23)
        Me.cboClass30.TabIndex = 29
        '
        'cboClass29
        '
        Me.cboClass29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass29.FormattingEnabled = True
        Me.cboClass29.Location = New System.Drawing.Point(133, 289)
        Me.cboClass29.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass29.Name = "cboClass29"
        Me.cboClass29.Size = New System.Drawing.Size(76, 23)
        Me.cboClass29.TabIndex = 26
        '
        'cboClass28
        '
        Me.cboClass28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass28.FormattingEnabled = True
        Me.cboClass28.Location = New System.Drawing.Point(133, 259)
        Me.cboClass28.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass28.Name = "cboClass28"
        Me.cboClass28.Size = New System.Drawing.Size(76, 23)
        Me.cboClass28.TabIndex = 23
        '
        'cboClass27
        '
        Me.cboClass27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass27.FormattingEnabled = True
        Me.cboClass27.Location = New System.Drawing.Point(133, 229)
        Me.cboClass27.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass27.Name = "cboClass27"
        Me.cboClass27.Size = New System.Drawing.Size(76, 23)
        Me.cboClass27.TabIndex = 20
        '
        'cboClass26
        '
        Me.cboClass26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass26.FormattingEnabled = True
        Me.cboClass26.Location = New System.Drawing.Point(133, 199)
        Me.cboClass26.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass26.Name = "cboClass26"
        Me.cboClass26.Size = New System.Drawing.Size(76, 23)
        Me.cboClass26.TabIndex = 17
        '
        'cboClass25
        '
        Me.cboClass25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass25.FormattingEnabled = True
        Me.cboClass25.Location = New System.Drawing.Point(133, 169)
        Me.cboClass25.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass25.Name = "cboClass25"
        Me.cboClass25.Size = New System.Drawing.Size(76, 23)
        Me.cboClass25.TabIndex = 14
        '
        'cboClass24
        '
        Me.cboClass24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass24.FormattingEnabled = True
        Me.cboClass24.Location = New System.Drawing.Point(133, 139)
        Me.cboClass24.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass24.Name = "cboClass24"
        Me.cboClass24.Size = New System.Drawing.Size(76, 23)
        Me.cboClass24.TabIndex = 11
        '
        'cboClass23
        '
        Me.cboClass23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass23.FormattingEnabled = True
        Me.cboClass23.Location = New System.Drawing.Point(133, 109)
        Me.cboClass23.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass23.Name = "cboClass23"
        Me.cboClass23.Size = New System.Drawing.Size(76, 23)
        Me.cboClass23.TabIndex = 8
        '
        'cboClass22
        '
        Me.cboClass22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass22.FormattingEnabled = True
        Me.cboClass22.Location = New System.Drawing.Point(133, 79)
        Me.cboClass22.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass22.Name = "cboClass22"
        Me.cboClass22.Size = New System.Drawing.Size(76, 23)
        Me.cboClass22.TabIndex = 5
        '
        'cboClass21
        '
        Me.cboClass21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass21.FormattingEnabled = True
        Me.cboClass21.Location = New System.Drawing.Point(133, 49)
        Me.cboClass21.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass21.Name = "cboClass21"
        Me.cboClass21.Size = New System.Drawing.Size(76, 23)
        Me.cboClass21.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtGage35)
        Me.GroupBox2.Controls.Add(Me.txtGage34)
        Me.GroupBox2.Controls.Add(Me.txtGage33)
        Me.GroupBox2.Controls.Add(Me.txtGage32)
        Me.GroupBox2.Controls.Add(Me.txtGage31)
        Me.GroupBox2.Controls.Add(Me.txtGage30)
        Me.GroupBox2.Controls.Add(Me.txtGage29)
        Me.GroupBox2.Controls.Add(Me.txtGage28)
        Me.GroupBox2.Controls.Add(Me.txtGage27)
        Me.GroupBox2.Controls.Add(Me.txtGage26)
        Me.GroupBox2.Controls.Add(Me.txtGage25)
        Me.GroupBox2.Controls.Add(Me.txtGage24)
        Me.GroupBox2.Controls.Add(Me.txtGage23)
        Me.GroupBox2.Controls.Add(Me.txtGage22)
        Me.GroupBox2.Controls.Add(Me.txtGage21)
        Me.GroupBox2.Controls.Add(Me.lblName35)
        Me.GroupBox2.Controls.Add(Me.lblName34)
        Me.GroupBox2.Controls.Add(Me.lblName33)
        Me.GroupBox2.Controls.Add(Me.lblName32)
        Me.GroupBox2.Controls.Add(Me.lblName31)
        Me.GroupBox2.Controls.Add(Me.lblName30)
        Me.GroupBox2.Controls.Add(Me.lblName29)
        Me.GroupBox2.Controls.Add(Me.lblName28)
        Me.GroupBox2.Controls.Add(Me.lblName27)
        Me.GroupBox2.Controls.Add(Me.lblName26)
        Me.GroupBox2.Controls.Add(Me.lblName25)
        Me.GroupBox2.Controls.Add(Me.lblName24)
        Me.GroupBox2.Controls.Add(Me.lblName23)
        Me.GroupBox2.Controls.Add(Me.lblName22)
        Me.GroupBox2.Controls.Add(Me.lblName21)
        Me.GroupBox2.Controls.Add(Me.lblCaption2)
        Me.GroupBox2.Controls.Add(Me.cboClass35)
        Me.GroupBox2.Controls.Add(Me.cboClass34)
        Me.GroupBox2.Controls.Add(Me.cboClass33)
        Me.GroupBox2.Controls.Add(Me.cboClass32)
        Me.GroupBox2.Controls.Add(Me.cboClass31)
        Me.GroupBox2.Controls.Add(Me.cboClass30)
        Me.GroupBox2.Controls.Add(Me.cboClass29)
        Me.GroupBox2.Controls.Add(Me.cboClass28)
        Me.GroupBox2.Controls.Add(Me.cboClass27)
        Me.GroupBox2.Controls.Add(Me.cboClass26)
        Me.GroupBox2.Controls.Add(Me.cboClass25)
        Me.GroupBox2.Controls.Add(Me.cboClass24)
        Me.GroupBox2.Controls.Add(Me.cboClass23)
        Me.GroupBox2.Controls.Add(Me.cboClass22)
        Me.GroupBox2.Controls.Add(Me.cboClass21)
        Me.GroupBox2.Location = New System.Drawing.Point(307, 29)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(299, 504)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'txtGage35
        '
        Me.txtGage35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage35.Location = New System.Drawing.Point(216, 468)
        Me.txtGage35.MaxLength = 6
        Me.txtGage35.Name = "txtGage35"
        Me.txtGage35.Size = New System.Drawing.Size(73, 22)
        Me.txtGage35.TabIndex = 45
        Me.txtGage35.Text = "txtGage35"
        Me.txtGage35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage34
        '
        Me.txtGage34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage34.Location = New System.Drawing.Point(216, 441)
        Me.txtGage34.MaxLength = 6
        Me.txtGage34.Name = "txtGage34"
        Me.txtGage34.Size = New System.Drawing.Size(73, 22)
        Me.txtGage34.TabIndex = 42
        Me.txtGage34.Text = "txtGage34"
        Me.txtGage34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage33
        '
        Me.txtGage33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage33.Location = New System.Drawing.Point(216, 411)
        Me.txtGage33.MaxLength = 6
        Me.txtGage33.Name = "txtGage33"
        Me.txtGage33.Size = New System.Drawing.Size(73, 22)
        Me.txtGage33.TabIndex = 39
        Me.txtGage33.Text = "txtGage33"
        Me.txtGage33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage32
        '
        Me.txtGage32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage32.Location = New System.Drawing.Point(216, 378)
        Me.txtGage32.MaxLength = 6
        Me.txtGage32.Name = "txtGage32"
        Me.txtGage32.Size = New System.Drawing.Size(73, 22)
        Me.txtGage32.TabIndex = 36
        Me.txtGage32.Text = "txtGage32"
        Me.txtGage32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage31
        '
        Me.txtGage31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage31.Location = New System.Drawing.Point(216, 347)
        Me.txtGage31.MaxLength = 6
        Me.txtGage31.Name = "txtGage31"
        Me.txtGage31.Size = New System.Drawing.Size(73, 22)
        Me.txtGage31.TabIndex = 33
        Me.txtGage31.Text = "txtGage31"
        Me.txtGage31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage30
        '
        Me.txtGage30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage30.Location = New System.Drawing.Point(216, 317)
        Me.txtGage30.MaxLength = 6
        Me.txtGage30.Name = "txtGage30"
        Me.txtGage30.Size = New System.Drawing.Size(73, 22)
        Me.txtGage30.TabIndex = 30
        Me.txtGage30.Text = "txtGage30"
        Me.txtGage30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage29
        '
        Me.txtGage29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage29.Location = New System.Drawing.Point(216, 287)
        Me.txtGage29.MaxLength = 6
        Me.txtGage29.Name = "txtGage29"
        Me.txtGage29.Size = New System.Drawing.Size(73, 22)
        Me.txtGage29.TabIndex = 27
        Me.txtGage29.Text = "txtGage29"
        Me.txtGage29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage28
        '
        Me.txtGage28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage28.Location = New System.Drawing.Point(216, 257)
        Me.txtGage28.MaxLength = 6
        Me.txtGage28.Name = "txtGage28"
        Me.txtGage28.Size = New System.Drawing.Size(73, 22)
        Me.txtGage28.TabIndex = 24
        Me.txtGage28.Text = "txtGage28"
        Me.txtGage28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage27
        '
        Me.txtGage27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage27.Location = New System.Drawing.Point(216, 227)
        Me.txtGage27.MaxLength = 6
        Me.txtGage27.Name = "txtGage27"
        Me.txtGage27.Size = New System.Drawing.Size(73, 22)
        Me.txtGage27.TabIndex = 21
        Me.txtGage27.Text = "txtGage27"
        Me.txtGage27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage26
        '
        Me.txtGage26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage26.Location = New System.Drawing.Point(216, 197)
        Me.txtGage26.MaxLength = 6
        Me.txtGage26.Name = "txtGage26"
        Me.txtGage26.Size = New System.Drawing.Size(73, 22)
        Me.txtGage26.TabIndex = 18
        Me.txtGage26.Text = "txtGage26"
        Me.txtGage26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage25
        '
        Me.txtGage25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage25.Location = New System.Drawing.Point(216, 167)
        Me.txtGage25.MaxLength = 6
        Me.txtGage25.Name = "txtGage25"
        Me.txtGage25.Size = New System.Drawing.Size(73, 22)
        Me.txtGage25.TabIndex = 15
        Me.txtGage25.Text = "txtGage25"
        Me.txtGage25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage24
        '
        Me.txtGage24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage24.Location = New System.Drawing.Point(216, 137)
        Me.txtGage24.MaxLength = 6
        Me.txtGage24.Name = "txtGage24"
        Me.txtGage24.Size = New System.Drawing.Size(73, 22)
        Me.txtGage24.TabIndex = 12
        Me.txtGage24.Text = "txtGage24"
        Me.txtGage24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage23
        '
        Me.txtGage23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage23.Location = New System.Drawing.Point(216, 107)
        Me.txtGage23.MaxLength = 6
        Me.txtGage23.Name = "txtGage23"
        Me.txtGage23.Size = New System.Drawing.Size(73, 22)
        Me.txtGage23.TabIndex = 9
        Me.txtGage23.Text = "txtGage23"
        Me.txtGage23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage22
        '
        Me.txtGage22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage22.Location = New System.Drawing.Point(216, 78)
        Me.txtGage22.MaxLength = 6
        Me.txtGage22.Name = "txtGage22"
        Me.txtGage22.Size = New System.Drawing.Size(73, 22)
        Me.txtGage22.TabIndex = 6
        Me.txtGage22.Text = "txtGage22"
        Me.txtGage22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage21
        '
        Me.txtGage21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage21.Location = New System.Drawing.Point(216, 48)
        Me.txtGage21.MaxLength = 6
        Me.txtGage21.Name = "txtGage21"
        Me.txtGage21.Size = New System.Drawing.Size(73, 22)
        Me.txtGage21.TabIndex = 3
        Me.txtGage21.Text = "txtGage21"
        Me.txtGage21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblName35
        '
        Me.lblName35.Location = New System.Drawing.Point(6, 472)
        Me.lblName35.Name = "lblName35"
        Me.lblName35.Size = New System.Drawing.Size(121, 18)
        Me.lblName35.TabIndex = 43
        Me.lblName35.Text = "lblName35"
        '
        'lblName34
        '
        Me.lblName34.Location = New System.Drawing.Point(6, 442)
        Me.lblName34.Name = "lblName34"
        Me.lblName34.Size = New System.Drawing.Size(121, 18)
        Me.lblName34.TabIndex = 40
        Me.lblName34.Text = "lblName34"
        '
        'lblName33
        '
        Me.lblName33.Location = New System.Drawing.Point(6, 412)
        Me.lblName33.Name = "lblName33"
        Me.lblName33.Size = New System.Drawing.Size(121, 18)
        Me.lblName33.TabIndex = 37
        Me.lblName33.Text = "lblName33"
        '
        'lblName32
        '
        Me.lblName32.Location = New System.Drawing.Point(6, 382)
        Me.lblName32.Name = "lblName32"
        Me.lblName32.Size = New System.Drawing.Size(121, 18)
        Me.lblName32.TabIndex = 34
        Me.lblName32.Text = "lblName32"
        '
        'lblName31
        '
        Me.lblName31.Location = New System.Drawing.Point(6, 352)
        Me.lblName31.Name = "lblName31"
        Me.lblName31.Size = New System.Drawing.Size(121, 18)
        Me.lblName31.TabIndex = 31
        Me.lblName31.Text = "lblName31"
        '
        'lblName30
        '
        Me.lblName30.Location = New System.Drawing.Point(6, 322)
        Me.lblName30.Name = "lblName30"
        Me.lblName30.Size = New System.Drawing.Size(121, 18)
        Me.lblName30.TabIndex = 28
        Me.lblName30.Text = "lblName30"
        '
        'lblName29
        '
        Me.lblName29.Location = New System.Drawing.Point(6, 292)
        Me.lblName29.Name = "lblName29"
        Me.lblName29.Size = New System.Drawing.Size(121, 18)
        Me.lblName29.TabIndex = 25
        Me.lblName29.Text = "lblName29"
        '
        'lblName28
        '
        Me.lblName28.Location = New System.Drawing.Point(6, 262)
        Me.lblName28.Name = "lblName28"
        Me.lblName28.Size = New System.Drawing.Size(121, 18)
        Me.lblName28.TabIndex = 22
        Me.lblName28.Text = "lblName28"
        '
        'lblName27
        '
        Me.lblName27.Location = New System.Drawing.Point(6, 232)
        Me.lblName27.Name = "lblName27"
        Me.lblName27.Size = New System.Drawing.Size(121, 18)
        Me.lblName27.TabIndex = 19
        Me.lblName27.Text = "lblName27"
        '
        'lblName26
        '
        Me.lblName26.Location = New System.Drawing.Point(6, 202)
        Me.lblName26.Name = "lblName26"
        Me.lblName26.Size = New System.Drawing.Size(121, 18)
        Me.lblName26.TabIndex = 16
        Me.lblName26.Text = "lblName26"
        '
        'lblName25
        '
        Me.lblName25.Location = New System.Drawing.Point(6, 172)
        Me.lblName25.Name = "lblName25"
        Me.lblName25.Size = New System.Drawing.Size(121, 18)
        Me.lblName25.TabIndex = 13
        Me.lblName25.Text = "lblName25"
        '
        'lblName24
        '
        Me.lblName24.Location = New System.Drawing.Point(6, 142)
        Me.lblName24.Name = "lblName24"
        Me.lblName24.Size = New System.Drawing.Size(121, 18)
        Me.lblName24.TabIndex = 10
        Me.lblName24.Text = "lblName24"
        '
        'lblName23
        '
        Me.lblName23.Location = New System.Drawing.Point(6, 112)
        Me.lblName23.Name = "lblName23"
        Me.lblName23.Size = New System.Drawing.Size(121, 18)
        Me.lblName23.TabIndex = 7
        Me.lblName23.Text = "lblName23"
        '
        'lblName22
        '
        Me.lblName22.Location = New System.Drawing.Point(6, 82)
        Me.lblName22.Name = "lblName22"
        Me.lblName22.Size = New System.Drawing.Size(121, 18)
        Me.lblName22.TabIndex = 4
        Me.lblName22.Text = "lblName22"
        '
        'lblName21
        '
        Me.lblName21.Location = New System.Drawing.Point(6, 52)
        Me.lblName21.Name = "lblName21"
        Me.lblName21.Size = New System.Drawing.Size(121, 18)
        Me.lblName21.TabIndex = 1
        Me.lblName21.Text = "lblName21"
        '
        'lblCaption2
        '
        Me.lblCaption2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCaption2.Location = New System.Drawing.Point(7, 18)
        Me.lblCaption2.Name = "lblCaption2"
        Me.lblCaption2.Size = New System.Drawing.Size(282, 23)
        Me.lblCaption2.TabIndex = 0
        Me.lblCaption2.Text = "lblCaption2"
        Me.lblCaption2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboClass1
        '
        Me.cboClass1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass1.FormattingEnabled = True
        Me.cboClass1.Location = New System.Drawing.Point(133, 49)
        Me.cboClass1.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass1.Name = "cboClass1"
        Me.cboClass1.Size = New System.Drawing.Size(76, 23)
        Me.cboClass1.TabIndex = 2
        '
        'cboClass2
        '
        Me.cboClass2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass2.FormattingEnabled = True
        Me.cboClass2.Location = New System.Drawing.Point(134, 79)
        Me.cboClass2.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass2.Name = "cboClass2"
        Me.cboClass2.Size = New System.Drawing.Size(76, 23)
        Me.cboClass2.TabIndex = 5
        '
        'cboClass3
        '
        Me.cboClass3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass3.FormattingEnabled = True
        Me.cboClass3.Location = New System.Drawing.Point(134, 109)
        Me.cboClass3.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass3.Name = "cboClass3"
        Me.cboClass3.Size = New System.Drawing.Size(76, 23)
        Me.cboClass3.TabIndex = 8
        '
        'cboClass4
        '
        Me.cboClass4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass4.FormattingEnabled = True
        Me.cboClass4.Location = New System.Drawing.Point(133, 139)
        Me.cboClass4.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass4.Name = "cboClass4"
        Me.cboClass4.Size = New System.Drawing.Size(76, 23)
        Me.cboClass4.TabIndex = 11
        '
        'cboClass5
        '
        Me.cboClass5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass5.FormattingEnabled = True
        Me.cboClass5.Location = New System.Drawing.Point(133, 169)
        Me.cboClass5.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass5.Name = "cboClass5"
        Me.cboClass5.Size = New System.Drawing.Size(76, 23)
        Me.cboClass5.TabIndex = 14
        '
        'cboClass6
        '
        Me.cboClass6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass6.FormattingEnabled = True
        Me.cboClass6.Location = New System.Drawing.Point(134, 199)
        Me.cboClass6.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass6.Name = "cboClass6"
        Me.cboClass6.Size = New System.Drawing.Size(76, 23)
        Me.cboClass6.TabIndex = 17
        '
        'cboClass7
        '
        Me.cboClass7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass7.FormattingEnabled = True
        Me.cboClass7.Location = New System.Drawing.Point(134, 229)
        Me.cboClass7.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass7.Name = "cboClass7"
        Me.cboClass7.Size = New System.Drawing.Size(76, 23)
        Me.cboClass7.TabIndex = 20
        '
        'cboClass8
        '
        Me.cboClass8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass8.FormattingEnabled = True
        Me.cboClass8.Location = New System.Drawing.Point(134, 259)
        Me.cboClass8.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass8.Name = "cboClass8"
        Me.cboClass8.Size = New System.Drawing.Size(76, 23)
        Me.cboClass8.TabIndex = 23
        '
        'cboClass9
        '
        Me.cboClass9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass9.FormattingEnabled = True
        Me.cboClass9.Location = New System.Drawing.Point(134, 289)
        Me.cboClass9.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass9.Name = "cboClass9"
        Me.cboClass9.Size = New System.Drawing.Size(76, 23)
        Me.cboClass9.TabIndex = 26
        '
        'cboClass10
        '
        Me.cboClass10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass10.FormattingEnabled = True
        Me.cboClass10.Location = New System.Drawing.Point(134, 319)
        Me.cboClass10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass10.Name = "cboClass10"
        Me.cboClass10.Size = New System.Drawing.Size(76, 23)
        Me.cboClass10.TabIndex = 29
        '
        'cboClass11
        '
        Me.cboClass11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass11.FormattingEnabled = True
        Me.cboClass11.Location = New System.Drawing.Point(134, 349)
        Me.cboClass11.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass11.Name = "cboClass11"
        Me.cboClass11.Size = New System.Drawing.Size(76, 23)
        Me.cboClass11.TabIndex = 32
        '
        'cboClass12
        '
        Me.cboClass12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass12.FormattingEnabled = True
        Me.cboClass12.Location = New System.Drawing.Point(134, 379)
        Me.cboClass12.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass12.Name = "cboClass12"
        Me.cboClass12.Size = New System.Drawing.Size(76, 23)
        Me.cboClass12.TabIndex = 35
        '
        'cboClass13
        '
        Me.cboClass13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass13.FormattingEnabled = True
        Me.cboClass13.Location = New System.Drawing.Point(134, 409)
        Me.cboClass13.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass13.Name = "cboClass13"
        Me.cboClass13.Size = New System.Drawing.Size(76, 23)
        Me.cboClass13.TabIndex = 38
        '
        'cboClass14
        '
        Me.cboClass14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass14.FormattingEnabled = True
        Me.cboClass14.Location = New System.Drawing.Point(134, 439)
        Me.cboClass14.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass14.Name = "cboClass14"
        Me.cboClass14.Size = New System.Drawing.Size(76, 23)
        Me.cboClass14.TabIndex = 41
        '
        'cboClass15
        '
        Me.cboClass15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass15.FormattingEnabled = True
        Me.cboClass15.Location = New System.Drawing.Point(133, 469)
        Me.cboClass15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass15.Name = "cboClass15"
        Me.cboClass15.Size = New System.Drawing.Size(76, 23)
        Me.cboClass15.TabIndex = 44
        '
        'lblCaption1
        '
        Me.lblCaption1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCaption1.Location = New System.Drawing.Point(7, 18)
        Me.lblCaption1.Name = "lblCaption1"
        Me.lblCaption1.Size = New System.Drawing.Size(282, 23)
        Me.lblCaption1.TabIndex = 0
        Me.lblCaption1.Text = "lblCaption1"
        Me.lblCaption1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName1
        '
        Me.lblName1.Location = New System.Drawing.Point(6, 52)
        Me.lblName1.Name = "lblName1"
        Me.lblName1.Size = New System.Drawing.Size(121, 18)
        Me.lblName1.TabIndex = 1
        Me.lblName1.Text = "lblName1"
        '
        'txtGage1
        '
        Me.txtGage1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage1.Location = New System.Drawing.Point(216, 50)
        Me.txtGage1.MaxLength = 6
        Me.txtGage1.Name = "txtGage1"
        Me.txtGage1.Size = New System.Drawing.Size(73, 22)
        Me.txtGage1.TabIndex = 3
        Me.txtGage1.Text = "txtGage1"
        Me.txtGage1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblName2
        '
        Me.lblName2.Location = New System.Drawing.Point(6, 82)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(121, 18)
        Me.lblName2.TabIndex = 4
        Me.lblName2.Text = "lblName2"
        '
        'lblName3
        '
        Me.lblName3.Location = New System.Drawing.Point(6, 112)
        Me.lblName3.Name = "lblName3"
        Me.lblName3.Size = New System.Drawing.Size(121, 18)
        Me.lblName3.TabIndex = 7
        Me.lblName3.Text = "lblName3"
        '
        'lblName4
        '
        Me.lblName4.Location = New System.Drawing.Point(6, 142)
        Me.lblName4.Name = "lblName4"
        Me.lblName4.Size = New System.Drawing.Size(121, 18)
        Me.lblName4.TabIndex = 10
        Me.lblName4.Text = "lblName4"
        '
        'lblName5
        '
        Me.lblName5.Location = New System.Drawing.Point(6, 172)
        Me.lblName5.Name = "lblName5"
        Me.lblName5.Size = New System.Drawing.Size(121, 18)
        Me.lblName5.TabIndex = 13
        Me.lblName5.Text = "lblName5"
        '
        'lblName6
        '
        Me.lblName6.Location = New System.Drawing.Point(6, 202)
        Me.lblName6.Name = "lblName6"
        Me.lblName6.Size = New System.Drawing.Size(121, 18)
        Me.lblName6.TabIndex = 16
        Me.lblName6.Text = "lblName6"
        '
        'lblName7
        '
        Me.lblName7.Location = New System.Drawing.Point(6, 232)
        Me.lblName7.Name = "lblName7"
        Me.lblName7.Size = New System.Drawing.Size(121, 18)
        Me.lblName7.TabIndex = 19
        Me.lblName7.Text = "lblName7"
        '
        'lblName8
        '
        Me.lblName8.Location = New System.Drawing.Point(6, 262)
        Me.lblName8.Name = "lblName8"
        Me.lblName8.Size = New System.Drawing.Size(121, 18)
        Me.lblName8.TabIndex = 22
        Me.lblName8.Text = "lblName8"
        '
        'lblName9
        '
        Me.lblName9.Location = New System.Drawing.Point(6, 292)
        Me.lblName9.Name = "lblName9"
        Me.lblName9.Size = New System.Drawing.Size(121, 18)
        Me.lblName9.TabIndex = 25
        Me.lblName9.Text = "lblName9"
        '
        'lblName10
        '
        Me.lblName10.Location = New System.Drawing.Point(6, 322)
        Me.lblName10.Name = "lblName10"
        Me.lblName10.Size = New System.Drawing.Size(121, 18)
        Me.lblName10.TabIndex = 28
        Me.lblName10.Text = "lblName10"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtGage15)
        Me.GroupBox1.Controls.Add(Me.txtGage14)
        Me.GroupBox1.Controls.Add(Me.txtGage13)
        Me.GroupBox1.Controls.Add(Me.txtGage12)
        Me.GroupBox1.Controls.Add(Me.txtGage11)
        Me.GroupBox1.Controls.Add(Me.txtGage10)
        Me.GroupBox1.Controls.Add(Me.txtGage9)
        Me.GroupBox1.Controls.Add(Me.txtGage8)
        Me.GroupBox1.Controls.Add(Me.txtGage7)
        Me.GroupBox1.Controls.Add(Me.txtGage6)
        Me.GroupBox1.Controls.Add(Me.txtGage5)
        Me.GroupBox1.Controls.Add(Me.txtGage4)
        Me.GroupBox1.Controls.Add(Me.txtGage3)
        Me.GroupBox1.Controls.Add(Me.txtGage2)
        Me.GroupBox1.Controls.Add(Me.lblName15)
        Me.GroupBox1.Controls.Add(Me.lblName14)
        Me.GroupBox1.Controls.Add(Me.lblName13)
        Me.GroupBox1.Controls.Add(Me.lblName12)
        Me.GroupBox1.Controls.Add(Me.lblName11)
        Me.GroupBox1.Controls.Add(Me.lblName10)
        Me.GroupBox1.Controls.Add(Me.lblName9)
        Me.GroupBox1.Controls.Add(Me.lblName8)
        Me.GroupBox1.Controls.Add(Me.lblName7)
        Me.GroupBox1.Controls.Add(Me.lblName6)
        Me.GroupBox1.Controls.Add(Me.lblName5)
        Me.GroupBox1.Controls.Add(Me.lblName4)
        Me.GroupBox1.Controls.Add(Me.lblName3)
        Me.GroupBox1.Controls.Add(Me.lblName2)
        Me.GroupBox1.Controls.Add(Me.txtGage1)
        Me.GroupBox1.Controls.Add(Me.lblName1)
        Me.GroupBox1.Controls.Add(Me.lblCaption1)
        Me.GroupBox1.Controls.Add(Me.cboClass15)
        Me.GroupBox1.Controls.Add(Me.cboClass14)
        Me.GroupBox1.Controls.Add(Me.cboClass13)
        Me.GroupBox1.Controls.Add(Me.cboClass12)
        Me.GroupBox1.Controls.Add(Me.cboClass11)
        Me.GroupBox1.Controls.Add(Me.cboClass10)
        Me.GroupBox1.Controls.Add(Me.cboClass9)
        Me.GroupBox1.Controls.Add(Me.cboClass8)
        Me.GroupBox1.Controls.Add(Me.cboClass7)
        Me.GroupBox1.Controls.Add(Me.cboClass6)
        Me.GroupBox1.Controls.Add(Me.cboClass5)
        Me.GroupBox1.Controls.Add(Me.cboClass4)
        Me.GroupBox1.Controls.Add(Me.cboClass3)
        Me.GroupBox1.Controls.Add(Me.cboClass2)
        Me.GroupBox1.Controls.Add(Me.cboClass1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 29)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(299, 504)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtGage15
        '
        Me.txtGage15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage15.Location = New System.Drawing.Point(216, 471)
        Me.txtGage15.MaxLength = 6
        Me.txtGage15.Name = "txtGage15"
        Me.txtGage15.Size = New System.Drawing.Size(73, 22)
        Me.txtGage15.TabIndex = 45
        Me.txtGage15.Text = "txtGage15"
        Me.txtGage15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage14
        '
        Me.txtGage14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage14.Location = New System.Drawing.Point(216, 441)
        Me.txtGage14.MaxLength = 6
        Me.txtGage14.Name = "txtGage14"
        Me.txtGage14.Size = New System.Drawing.Size(73, 22)
        Me.txtGage14.TabIndex = 42
        Me.txtGage14.Text = "txtGage14"
        Me.txtGage14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage13
        '
        Me.txtGage13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage13.Location = New System.Drawing.Point(216, 411)
        Me.txtGage13.MaxLength = 6
        Me.txtGage13.Name = "txtGage13"
        Me.txtGage13.Size = New System.Drawing.Size(73, 22)
        Me.txtGage13.TabIndex = 39
        Me.txtGage13.Text = "txtGage13"
        Me.txtGage13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage12
        '
        Me.txtGage12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage12.Location = New System.Drawing.Point(217, 381)
        Me.txtGage12.MaxLength = 6
        Me.txtGage12.Name = "txtGage12"
        Me.txtGage12.Size = New System.Drawing.Size(73, 22)
        Me.txtGage12.TabIndex = 36
        Me.txtGage12.Text = "txtGage12"
        Me.txtGage12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage11
        '
        Me.txtGage11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage11.Location = New System.Drawing.Point(217, 351)
        Me.txtGage11.MaxLength = 6
        Me.txtGage11.Name = "txtGage11"
        Me.txtGage11.Size = New System.Drawing.Size(73, 22)
        Me.txtGage11.TabIndex = 33
        Me.txtGage11.Text = "txtGage11"
        Me.txtGage11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage10
        '
        Me.txtGage10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage10.Location = New System.Drawing.Point(217, 321)
        Me.txtGage10.MaxLength = 6
        Me.txtGage10.Name = "txtGage10"
        Me.txtGage10.Size = New System.Drawing.Size(73, 22)
        Me.txtGage10.TabIndex = 30
        Me.txtGage10.Text = "txtGage10"
        Me.txtGage10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage9
        '
        Me.txtGage9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage9.Location = New System.Drawing.Point(217, 291)
        Me.txtGage9.MaxLength = 6
        Me.txtGage9.Name = "txtGage9"
        Me.txtGage9.Size = New System.Drawing.Size(73, 22)
        Me.txtGage9.TabIndex = 27
        Me.txtGage9.Text = "txtGage9"
        Me.txtGage9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage8
        '
        Me.txtGage8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage8.Location = New System.Drawing.Point(217, 261)
        Me.txtGage8.MaxLength = 6
        Me.txtGage8.Name = "txtGage8"
        Me.txtGage8.Size = New System.Drawing.Size(73, 22)
        Me.txtGage8.TabIndex = 24
        Me.txtGage8.Text = "txtGage8"
        Me.txtGage8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage7
        '
        Me.txtGage7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage7.Location = New System.Drawing.Point(217, 231)
        Me.txtGage7.MaxLength = 6
        Me.txtGage7.Name = "txtGage7"
        Me.txtGage7.Size = New System.Drawing.Size(73, 22)
        Me.txtGage7.TabIndex = 21
        Me.txtGage7.Text = "txtGage7"
        Me.txtGage7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage6
        '
        Me.txtGage6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage6.Location = New System.Drawing.Point(217, 201)
        Me.txtGage6.MaxLength = 6
        Me.txtGage6.Name = "txtGage6"
        Me.txtGage6.Size = New System.Drawing.Size(73, 22)
        Me.txtGage6.TabIndex = 18
        Me.txtGage6.Text = "txtGage6"
        Me.txtGage6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage5
        '
        Me.txtGage5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage5.Location = New System.Drawing.Point(217, 171)
        Me.txtGage5.MaxLength = 6
        Me.txtGage5.Name = "txtGage5"
        Me.txtGage5.Size = New System.Drawing.Size(73, 22)
        Me.txtGage5.TabIndex = 15
        Me.txtGage5.Text = "txtGage5"
        Me.txtGage5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage4
        '
        Me.txtGage4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage4.Location = New System.Drawing.Point(217, 141)
        Me.txtGage4.MaxLength = 6
        Me.txtGage4.Name = "txtGage4"
        Me.txtGage4.Size = New System.Drawing.Size(73, 22)
        Me.txtGage4.TabIndex = 12
        Me.txtGage4.Text = "txtGage4"
        Me.txtGage4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage3
        '
        Me.txtGage3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage3.Location = New System.Drawing.Point(217, 111)
        Me.txtGage3.MaxLength = 6
        Me.txtGage3.Name = "txtGage3"
        Me.txtGage3.Size = New System.Drawing.Size(73, 22)
        Me.txtGage3.TabIndex = 9
        Me.txtGage3.Text = "txtGage3"
        Me.txtGage3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage2
        '
        Me.txtGage2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage2.Location = New System.Drawing.Point(217, 81)
        Me.txtGage2.MaxLength = 6
        Me.txtGage2.Name = "txtGage2"
        Me.txtGage2.Size = New System.Drawing.Size(73, 22)
        Me.txtGage2.TabIndex = 6
        Me.txtGage2.Text = "txtGage2"
        Me.txtGage2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblName15
        '
        Me.lblName15.Location = New System.Drawing.Point(6, 472)
        Me.lblName15.Name = "lblName15"
        Me.lblName15.Size = New System.Drawing.Size(121, 18)
        Me.lblName15.TabIndex = 43
        Me.lblName15.Text = "lblName15"
        '
        'lblName14
        '
        Me.lblName14.Location = New System.Drawing.Point(6, 442)
        Me.lblName14.Name = "lblName14"
        Me.lblName14.Size = New System.Drawing.Size(121, 18)
        Me.lblName14.TabIndex = 40
        Me.lblName14.Text = "lblName14"
        '
        'lblName13
        '
        Me.lblName13.Location = New System.Drawing.Point(6, 412)
        Me.lblName13.Name = "lblName13"
        Me.lblName13.Size = New System.Drawing.Size(121, 18)
        Me.lblName13.TabIndex = 37
        Me.lblName13.Text = "lblName13"
        '
        'lblName12
        '
        Me.lblName12.Location = New System.Drawing.Point(6, 382)
        Me.lblName12.Name = "lblName12"
        Me.lblName12.Size = New System.Drawing.Size(121, 18)
        Me.lblName12.TabIndex = 34
        Me.lblName12.Text = "lblName12"
        '
        'lblName11
        '
        Me.lblName11.Location = New System.Drawing.Point(6, 352)
        Me.lblName11.Name = "lblName11"
        Me.lblName11.Size = New System.Drawing.Size(121, 18)
        Me.lblName11.TabIndex = 31
        Me.lblName11.Text = "lblName11"
        '
        'cboClass41
        '
        Me.cboClass41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass41.FormattingEnabled = True
        Me.cboClass41.Location = New System.Drawing.Point(133, 49)
        Me.cboClass41.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass41.Name = "cboClass41"
        Me.cboClass41.Size = New System.Drawing.Size(76, 23)
        Me.cboClass41.TabIndex = 2
        '
        'cboClass42
        '
        Me.cboClass42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass42.FormattingEnabled = True
        Me.cboClass42.Location = New System.Drawing.Point(133, 79)
        Me.cboClass42.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass42.Name = "cboClass42"
        Me.cboClass42.Size = New System.Drawing.Size(76, 23)
        Me.cboClass42.TabIndex = 5
        '
        'cboClass43
        '
        Me.cboClass43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass43.FormattingEnabled = True
        Me.cboClass43.Location = New System.Drawing.Point(133, 109)
        Me.cboClass43.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass43.Name = "cboClass43"
        Me.cboClass43.Size = New System.Drawing.Size(76, 23)
        Me.cboClass43.TabIndex = 8
        '
        'cboClass44
        '
        Me.cboClass44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass44.FormattingEnabled = True
        Me.cboClass44.Location = New System.Drawing.Point(133, 139)
        Me.cboClass44.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass44.Name = "cboClass44"
        Me.cboClass44.Size = New System.Drawing.Size(76, 23)
        Me.cboClass44.TabIndex = 11
        '
        'cboClass45
        '
        Me.cboClass45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass45.FormattingEnabled = True
        Me.cboClass45.Location = New System.Drawing.Point(133, 169)
        Me.cboClass45.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass45.Name = "cboClass45"
        Me.cboClass45.Size = New System.Drawing.Size(76, 23)
        Me.cboClass45.TabIndex = 14
        '
        'cboClass46
        '
        Me.cboClass46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass46.FormattingEnabled = True
        Me.cboClass46.Location = New System.Drawing.Point(133, 199)
        Me.cboClass46.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass46.Name = "cboClass46"
        Me.cboClass46.Size = New System.Drawing.Size(76, 23)
        Me.cboClass46.TabIndex = 17
        '
        'cboClass47
        '
        Me.cboClass47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass47.FormattingEnabled = True
        Me.cboClass47.Location = New System.Drawing.Point(133, 229)
        Me.cboClass47.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass47.Name = "cboClass47"
        Me.cboClass47.Size = New System.Drawing.Size(76, 23)
        Me.cboClass47.TabIndex = 20
        '
        'cboClass48
        '
        Me.cboClass48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass48.FormattingEnabled = True
        Me.cboClass48.Location = New System.Drawing.Point(133, 259)
        Me.cboClass48.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass48.Name = "cboClass48"
        Me.cboClass48.Size = New System.Drawing.Size(76, 23)
        Me.cboClass48.TabIndex = 23
        '
        'cboClass49
        '
        Me.cboClass49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass49.FormattingEnabled = True
        Me.cboClass49.Location = New System.Drawing.Point(133, 289)
        Me.cboClass49.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass49.Name = "cboClass49"
        Me.cboClass49.Size = New System.Drawing.Size(76, 23)
        Me.cboClass49.TabIndex = 26
        '
        'cboClass50
        '
        Me.cboClass50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass50.FormattingEnabled = True
        Me.cboClass50.Location = New System.Drawing.Point(133, 319)
        Me.cboClass50.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass50.Name = "cboClass50"
        Me.cboClass50.Size = New System.Drawing.Size(76, 23)
        Me.cboClass50.TabIndex = 29
        '
        'cboClass51
        '
        Me.cboClass51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass51.FormattingEnabled = True
        Me.cboClass51.Location = New System.Drawing.Point(133, 349)
        Me.cboClass51.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass51.Name = "cboClass51"
        Me.cboClass51.Size = New System.Drawing.Size(76, 23)
        Me.cboClass51.TabIndex = 32
        '
        'cboClass52
        '
        Me.cboClass52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass52.FormattingEnabled = True
        Me.cboClass52.Location = New System.Drawing.Point(133, 379)
        Me.cboClass52.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass52.Name = "cboClass52"
        Me.cboClass52.Size = New System.Drawing.Size(76, 23)
        Me.cboClass52.TabIndex = 35
        '
        'cboClass53
        '
        Me.cboClass53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass53.FormattingEnabled = True
        Me.cboClass53.Location = New System.Drawing.Point(133, 409)
        Me.cboClass53.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass53.Name = "cboClass53"
        Me.cboClass53.Size = New System.Drawing.Size(76, 23)
        Me.cboClass53.TabIndex = 38
        '
        'cboClass54
        '
        Me.cboClass54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass54.FormattingEnabled = True
        Me.cboClass54.Location = New System.Drawing.Point(133, 439)
        Me.cboClass54.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass54.Name = "cboClass54"
        Me.cboClass54.Size = New System.Drawing.Size(76, 23)
        Me.cboClass54.TabIndex = 41
        '
        'cboClass55
        '
        Me.cboClass55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass55.FormattingEnabled = True
        Me.cboClass55.Location = New System.Drawing.Point(133, 469)
        Me.cboClass55.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass55.Name = "cboClass55"
        Me.cboClass55.Size = New System.Drawing.Size(76, 23)
        Me.cboClass55.TabIndex = 44
        '
        'lblCaption3
        '
        Me.lblCaption3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCaption3.Location = New System.Drawing.Point(8, 18)
        Me.lblCaption3.Name = "lblCaption3"
        Me.lblCaption3.Size = New System.Drawing.Size(281, 23)
        Me.lblCaption3.TabIndex = 0
        Me.lblCaption3.Text = "lblCaption3"
        Me.lblCaption3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName41
        '
        Me.lblName41.Location = New System.Drawing.Point(6, 52)
        Me.lblName41.Name = "lblName41"
        Me.lblName41.Size = New System.Drawing.Size(121, 18)
        Me.lblName41.TabIndex = 1
        Me.lblName41.Text = "lblName41"
        '
        'lblName42
        '
        Me.lblName42.Location = New System.Drawing.Point(6, 82)
        Me.lblName42.Name = "lblName42"
        Me.lblName42.Size = New System.Drawing.Size(121, 18)
        Me.lblName42.TabIndex = 4
        Me.lblName42.Text = "lblName42"
        '
        'lblName43
        '
        Me.lblName43.Location = New System.Drawing.Point(6, 112)
        Me.lblName43.Name = "lblName43"
        Me.lblName43.Size = New System.Drawing.Size(121, 18)
        Me.lblName43.TabIndex = 7
        Me.lblName43.Text = "lblName43"
        '
        'lblName44
        '
        Me.lblName44.Location = New System.Drawing.Point(6, 142)
        Me.lblName44.Name = "lblName44"
        Me.lblName44.Size = New System.Drawing.Size(121, 18)
        Me.lblName44.TabIndex = 10
        Me.lblName44.Text = "lblName44"
        '
        'lblName45
        '
        Me.lblName45.Location = New System.Drawing.Point(6, 172)
        Me.lblName45.Name = "lblName45"
        Me.lblName45.Size = New System.Drawing.Size(121, 18)
        Me.lblName45.TabIndex = 13
        Me.lblName45.Text = "lblName45"
        '
        'lblName46
        '
        Me.lblName46.Location = New System.Drawing.Point(6, 202)
        Me.lblName46.Name = "lblName46"
        Me.lblName46.Size = New System.Drawing.Size(121, 18)
        Me.lblName46.TabIndex = 16
        Me.lblName46.Text = "lblName46"
        '
        'lblName47
        '
        Me.lblName47.Location = New System.Drawing.Point(6, 232)
        Me.lblName47.Name = "lblName47"
        Me.lblName47.Size = New System.Drawing.Size(121, 18)
        Me.lblName47.TabIndex = 19
        Me.lblName47.Text = "lblName47"
        '
        'lblName48
        '
        Me.lblName48.Location = New System.Drawing.Point(6, 262)
        Me.lblName48.Name = "lblName48"
        Me.lblName48.Size = New System.Drawing.Size(121, 18)
        Me.lblName48.TabIndex = 22
        Me.lblName48.Text = "lblName48"
        '
        'lblName49
        '
        Me.lblName49.Location = New System.Drawing.Point(6, 292)
        Me.lblName49.Name = "lblName49"
        Me.lblName49.Size = New System.Drawing.Size(121, 18)
        Me.lblName49.TabIndex = 25
        Me.lblName49.Text = "lblName49"
        '
        'lblName50
        '
        Me.lblName50.Location = New System.Drawing.Point(6, 322)
        Me.lblName50.Name = "lblName50"
        Me.lblName50.Size = New System.Drawing.Size(121, 18)
        Me.lblName50.TabIndex = 28
        Me.lblName50.Text = "lblName50"
        '
        'lblName51
        '
        Me.lblName51.Location = New System.Drawing.Point(6, 352)
        Me.lblName51.Name = "lblName51"
        Me.lblName51.Size = New System.Drawing.Size(121, 18)
        Me.lblName51.TabIndex = 31
        Me.lblName51.Text = "lblName51"
        '
        'lblName52
        '
        Me.lblName52.Location = New System.Drawing.Point(6, 382)
        Me.lblName52.Name = "lblName52"
        Me.lblName52.Size = New System.Drawing.Size(121, 18)
        Me.lblName52.TabIndex = 34
        Me.lblName52.Text = "lblName52"
        '
        'lblName53
        '
        Me.lblName53.Location = New System.Drawing.Point(6, 412)
        Me.lblName53.Name = "lblName53"
        Me.lblName53.Size = New System.Drawing.Size(121, 18)
        Me.lblName53.TabIndex = 37
        Me.lblName53.Text = "lblName53"
        '
        'lblName54
        '
        Me.lblName54.Location = New System.Drawing.Point(6, 442)
        Me.lblName54.Name = "lblName54"
        Me.lblName54.Size = New System.Drawing.Size(121, 18)
        Me.lblName54.TabIndex = 40
        Me.lblName54.Text = "lblName54"
        '
        'lblName55
        '
        Me.lblName55.Location = New System.Drawing.Point(6, 472)
        Me.lblName55.Name = "lblName55"
        Me.lblName55.Size = New System.Drawing.Size(121, 18)
        Me.lblName55.TabIndex = 43
        Me.lblName55.Text = "lblName55"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtGage55)
        Me.GroupBox3.Controls.Add(Me.txtGage54)
        Me.GroupBox3.Controls.Add(Me.txtGage53)
        Me.GroupBox3.Controls.Add(Me.txtGage52)
        Me.GroupBox3.Controls.Add(Me.txtGage51)
        Me.GroupBox3.Controls.Add(Me.txtGage50)
        Me.GroupBox3.Controls.Add(Me.txtGage49)
        Me.GroupBox3.Controls.Add(Me.txtGage48)
        Me.GroupBox3.Controls.Add(Me.txtGage47)
        Me.GroupBox3.Controls.Add(Me.txtGage46)
        Me.GroupBox3.Controls.Add(Me.txtGage45)
        Me.GroupBox3.Controls.Add(Me.txtGage44)
        Me.GroupBox3.Controls.Add(Me.txtGage43)
        Me.GroupBox3.Controls.Add(Me.txtGage42)
        Me.GroupBox3.Controls.Add(Me.txtGage41)
        Me.GroupBox3.Controls.Add(Me.lblName55)
        Me.GroupBox3.Controls.Add(Me.lblName54)
        Me.GroupBox3.Controls.Add(Me.lblName53)
        Me.GroupBox3.Controls.Add(Me.lblName52)
        Me.GroupBox3.Controls.Add(Me.lblName51)
        Me.GroupBox3.Controls.Add(Me.lblName50)
        Me.GroupBox3.Controls.Add(Me.lblName49)
        Me.GroupBox3.Controls.Add(Me.lblName48)
        Me.GroupBox3.Controls.Add(Me.lblName47)
        Me.GroupBox3.Controls.Add(Me.lblName46)
        Me.GroupBox3.Controls.Add(Me.lblName45)
        Me.GroupBox3.Controls.Add(Me.lblName44)
        Me.GroupBox3.Controls.Add(Me.lblName43)
        Me.GroupBox3.Controls.Add(Me.lblName42)
        Me.GroupBox3.Controls.Add(Me.lblName41)
        Me.GroupBox3.Controls.Add(Me.lblCaption3)
        Me.GroupBox3.Controls.Add(Me.cboClass55)
        Me.GroupBox3.Controls.Add(Me.cboClass54)
        Me.GroupBox3.Controls.Add(Me.cboClass53)
        Me.GroupBox3.Controls.Add(Me.cboClass52)
        Me.GroupBox3.Controls.Add(Me.cboClass51)
        Me.GroupBox3.Controls.Add(Me.cboClass50)
        Me.GroupBox3.Controls.Add(Me.cboClass49)
        Me.GroupBox3.Controls.Add(Me.cboClass48)
        Me.GroupBox3.Controls.Add(Me.cboClass47)
        Me.GroupBox3.Controls.Add(Me.cboClass46)
        Me.GroupBox3.Controls.Add(Me.cboClass45)
        Me.GroupBox3.Controls.Add(Me.cboClass44)
        Me.GroupBox3.Controls.Add(Me.cboClass43)
        Me.GroupBox3.Controls.Add(Me.cboClass42)
        Me.GroupBox3.Controls.Add(Me.cboClass41)
        Me.GroupBox3.Location = New System.Drawing.Point(614, 29)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(298, 504)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'txtGage55
        '
        Me.txtGage55.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage55.Location = New System.Drawing.Point(216, 468)
        Me.txtGage55.MaxLength = 6
        Me.txtGage55.Name = "txtGage55"
        Me.txtGage55.Size = New System.Drawing.Size(73, 22)
        Me.txtGage55.TabIndex = 45
        Me.txtGage55.Text = "txtGage55"
        Me.txtGage55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage54
        '
        Me.txtGage54.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage54.Location = New System.Drawing.Point(216, 437)
        Me.txtGage54.MaxLength = 6
        Me.txtGage54.Name = "txtGage54"
        Me.txtGage54.Size = New System.Drawing.Size(73, 22)
        Me.txtGage54.TabIndex = 42
        Me.txtGage54.Text = "txtGage54"
        Me.txtGage54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage53
        '
        Me.txtGage53.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage53.Location = New System.Drawing.Point(216, 407)
        Me.txtGage53.MaxLength = 6
        Me.txtGage53.Name = "txtGage53"
        Me.txtGage53.Size = New System.Drawing.Size(73, 22)
        Me.txtGage53.TabIndex = 39
        Me.txtGage53.Text = "txtGage53"
        Me.txtGage53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage52
        '
        Me.txtGage52.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage52.Location = New System.Drawing.Point(216, 379)
        Me.txtGage52.MaxLength = 6
        Me.txtGage52.Name = "txtGage52"
        Me.txtGage52.Size = New System.Drawing.Size(73, 22)
        Me.txtGage52.TabIndex = 36
        Me.txtGage52.Text = "txtGage52"
        Me.txtGage52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage51
        '
        Me.txtGage51.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage51.Location = New System.Drawing.Point(216, 348)
        Me.txtGage51.MaxLength = 6
        Me.txtGage51.Name = "txtGage51"
        Me.txtGage51.Size = New System.Drawing.Size(73, 22)
        Me.txtGage51.TabIndex = 33
        Me.txtGage51.Text = "txtGage51"
        Me.txtGage51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage50
        '
        Me.txtGage50.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage50.Location = New System.Drawing.Point(216, 318)
        Me.txtGage50.MaxLength = 6
        Me.txtGage50.Name = "txtGage50"
        Me.txtGage50.Size = New System.Drawing.Size(73, 22)
        Me.txtGage50.TabIndex = 30
        Me.txtGage50.Text = "txtGage50"
        Me.txtGage50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage49
        '
        Me.txtGage49.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage49.Location = New System.Drawing.Point(216, 288)
        Me.txtGage49.MaxLength = 6
        Me.txtGage49.Name = "txtGage49"
        Me.txtGage49.Size = New System.Drawing.Size(73, 22)
        Me.txtGage49.TabIndex = 27
        Me.txtGage49.Text = "txtGage49"
        Me.txtGage49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage48
        '
        Me.txtGage48.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage48.Location = New System.Drawing.Point(216, 258)
        Me.txtGage48.MaxLength = 6
        Me.txtGage48.Name = "txtGage48"
        Me.txtGage48.Size = New System.Drawing.Size(73, 22)
        Me.txtGage48.TabIndex = 24
        Me.txtGage48.Text = "txtGage48"
        Me.txtGage48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage47
        '
        Me.txtGage47.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage47.Location = New System.Drawing.Point(216, 228)
        Me.txtGage47.MaxLength = 6
        Me.txtGage47.Name = "txtGage47"
        Me.txtGage47.Size = New System.Drawing.Size(73, 22)
        Me.txtGage47.TabIndex = 21
        Me.txtGage47.Text = "txtGage47"
        Me.txtGage47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage46
        '
        Me.txtGage46.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage46.Location = New System.Drawing.Point(216, 198)
        Me.txtGage46.MaxLength = 6
        Me.txtGage46.Name = "txtGage46"
        Me.txtGage46.Size = New System.Drawing.Size(73, 22)
        Me.txtGage46.TabIndex = 18
        Me.txtGage46.Text = "txtGage46"
        Me.txtGage46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage45
        '
        Me.txtGage45.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage45.Location = New System.Drawing.Point(216, 168)
        Me.txtGage45.MaxLength = 6
        Me.txtGage45.Name = "txtGage45"
        Me.txtGage45.Size = New System.Drawing.Size(73, 22)
        Me.txtGage45.TabIndex = 15
        Me.txtGage45.Text = "txtGage45"
        Me.txtGage45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage44
        '
        Me.txtGage44.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage44.Location = New System.Drawing.Point(216, 138)
        Me.txtGage44.MaxLength = 6
        Me.txtGage44.Name = "txtGage44"
        Me.txtGage44.Size = New System.Drawing.Size(73, 22)
        Me.txtGage44.TabIndex = 12
        Me.txtGage44.Text = "txtGage44"
        Me.txtGage44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage43
        '
        Me.txtGage43.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage43.Location = New System.Drawing.Point(216, 108)
        Me.txtGage43.MaxLength = 6
        Me.txtGage43.Name = "txtGage43"
        Me.txtGage43.Size = New System.Drawing.Size(73, 22)
        Me.txtGage43.TabIndex = 9
        Me.txtGage43.Text = "txtGage43"
        Me.txtGage43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage42
        '
        Me.txtGage42.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage42.Location = New System.Drawing.Point(216, 79)
        Me.txtGage42.MaxLength = 6
        Me.txtGage42.Name = "txtGage42"
        Me.txtGage42.Size = New System.Drawing.Size(73, 22)
        Me.txtGage42.TabIndex = 6
        Me.txtGage42.Text = "txtGage42"
        Me.txtGage42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGage41
        '
        Me.txtGage41.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGage41.Location = New System.Drawing.Point(216, 50)
        Me.txtGage41.MaxLength = 6
        Me.txtGage41.Name = "txtGage41"
        Me.txtGage41.Size = New System.Drawing.Size(73, 22)
        Me.txtGage41.TabIndex = 3
        Me.txtGage41.Text = "txtGage41"
        Me.txtGage41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGageComment
        '
        Me.txtGageComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageComment.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageComment.inpExButtonName = "InpExButton"
        Me.txtGageComment.inpExButtonSize = CType(0, Single)
        Me.txtGageComment.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.なし
        Me.txtGageComment.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageComment.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageComment.inpExLength = New Decimal(New Integer() {1000, 0, 0, 65536})
        Me.txtGageComment.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageComment.inpExMode = InputEx.InputEx.eInputMode.自由入力Ex
        Me.txtGageComment.inpExReadOnly = False
        Me.txtGageComment.inpExScrollBars = InputEx.InputEx.eScrollBars.なし
        Me.txtGageComment.inpExSelectText = InputEx.InputEx.eSign.なし
        Me.txtGageComment.inpExTextChange = False
        Me.txtGageComment.inpExValue = "txtGageComment"
        Me.txtGageComment.Location = New System.Drawing.Point(1, 535)
        Me.txtGageComment.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGageComment.Name = "txtGageComment"
        Me.txtGageComment.Size = New System.Drawing.Size(1216, 26)
        Me.txtGageComment.TabIndex = 4
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdPrinter, Me.cmdPrivew})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1218, 34)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.Image = CType(resources.GetObject("cmdPrinter.Image"), System.Drawing.Image)
        Me.cmdPrinter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Size = New System.Drawing.Size(31, 31)
        Me.cmdPrinter.Text = "印刷"
        Me.cmdPrinter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrinter.ToolTipText = "印刷します"
        '
        'cmdPrivew
        '
        Me.cmdPrivew.Image = CType(resources.GetObject("cmdPrivew.Image"), System.Drawing.Image)
        Me.cmdPrivew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrivew.Name = "cmdPrivew"
        Me.cmdPrivew.Size = New System.Drawing.Size(49, 31)
        Me.cmdPrivew.Text = "プレビュー"
        Me.cmdPrivew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrivew.ToolTipText = "印刷イメージを表示します"
        '
        'frmUserGage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1218, 568)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.txtGageComment)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserGage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmUserGage"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
