Partial Class frmGageSetup
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。    
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtGageName15 = New InputEx.InputEx
        Me.txtGageName14 = New InputEx.InputEx
        Me.txtGageName13 = New InputEx.InputEx
        Me.txtGageName12 = New InputEx.InputEx
        Me.txtGageName11 = New InputEx.InputEx
        Me.txtGageName10 = New InputEx.InputEx
        Me.txtGageName9 = New InputEx.InputEx
        Me.txtGageName8 = New InputEx.InputEx
        Me.txtGageName7 = New InputEx.InputEx
        Me.txtGageName6 = New InputEx.InputEx
        Me.txtGageName5 = New InputEx.InputEx
        Me.txtGageName4 = New InputEx.InputEx
        Me.txtGageName3 = New InputEx.InputEx
        Me.txtGageName2 = New InputEx.InputEx
        Me.txtCaption1 = New InputEx.InputEx
        Me.txtGageName1 = New InputEx.InputEx
        Me.cboInput15 = New System.Windows.Forms.ComboBox
        Me.cboClass15 = New System.Windows.Forms.ComboBox
        Me.cboInput14 = New System.Windows.Forms.ComboBox
        Me.cboClass14 = New System.Windows.Forms.ComboBox
        Me.cboInput13 = New System.Windows.Forms.ComboBox
        Me.cboClass13 = New System.Windows.Forms.ComboBox
        Me.cboInput12 = New System.Windows.Forms.ComboBox
        Me.cboClass12 = New System.Windows.Forms.ComboBox
        Me.cboInput11 = New System.Windows.Forms.ComboBox
        Me.cboClass11 = New System.Windows.Forms.ComboBox
        Me.cboInput10 = New System.Windows.Forms.ComboBox
        Me.cboClass10 = New System.Windows.Forms.ComboBox
        Me.cboInput9 = New System.Windows.Forms.ComboBox
        Me.cboClass9 = New System.Windows.Forms.ComboBox
        Me.cboInput8 = New System.Windows.Forms.ComboBox
        Me.cboClass8 = New System.Windows.Forms.ComboBox
        Me.cboInput7 = New System.Windows.Forms.ComboBox
        Me.cboClass7 = New System.Windows.Forms.ComboBox
        Me.cboInput6 = New System.Windows.Forms.ComboBox
        Me.cboClass6 = New System.Windows.Forms.ComboBox
        Me.cboInput5 = New System.Windows.Forms.ComboBox
        Me.cboClass5 = New System.Windows.Forms.ComboBox
        Me.cboInput4 = New System.Windows.Forms.ComboBox
        Me.cboClass4 = New System.Windows.Forms.ComboBox
        Me.cboInput3 = New System.Windows.Forms.ComboBox
        Me.cboClass3 = New System.Windows.Forms.ComboBox
        Me.cboInput2 = New System.Windows.Forms.ComboBox
        Me.cboClass2 = New System.Windows.Forms.ComboBox
        Me.cboInput1 = New System.Windows.Forms.ComboBox
        Me.cboClass1 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtGageName35 = New InputEx.InputEx
        Me.txtGageName34 = New InputEx.InputEx
        Me.txtGageName33 = New InputEx.InputEx
        Me.txtGageName32 = New InputEx.InputEx
        Me.txtGageName31 = New InputEx.InputEx
        Me.txtGageName30 = New InputEx.InputEx
        Me.txtGageName29 = New InputEx.InputEx
        Me.txtGageName28 = New InputEx.InputEx
        Me.txtGageName27 = New InputEx.InputEx
        Me.txtGageName26 = New InputEx.InputEx
        Me.txtGageName25 = New InputEx.InputEx
        Me.txtGageName24 = New InputEx.InputEx
        Me.txtGageName23 = New InputEx.InputEx
        Me.txtGageName22 = New InputEx.InputEx
        Me.txtGageName21 = New InputEx.InputEx
        Me.txtCaption2 = New InputEx.InputEx
        Me.cboInput35 = New System.Windows.Forms.ComboBox
        Me.cboClass35 = New System.Windows.Forms.ComboBox
        Me.cboInput34 = New System.Windows.Forms.ComboBox
        Me.cboClass34 = New System.Windows.Forms.ComboBox
        Me.cboInput33 = New System.Windows.Forms.ComboBox
        Me.cboClass33 = New System.Windows.Forms.ComboBox
        Me.cboInput32 = New System.Windows.Forms.ComboBox
        Me.cboClass32 = New System.Windows.Forms.ComboBox
        Me.cboInput31 = New System.Windows.Forms.ComboBox
        Me.cboClass31 = New System.Windows.Forms.ComboBox
        Me.cboInput30 = New System.Windows.Forms.ComboBox
        Me.cboClass30 = New System.Windows.Forms.ComboBox
        Me.cboInput29 = New System.Windows.Forms.ComboBox
        Me.cboClass29 = New System.Windows.Forms.ComboBox
        Me.cboInput28 = New System.Windows.Forms.ComboBox
        Me.cboClass28 = New System.Windows.Forms.ComboBox
        Me.cboInput27 = New System.Windows.Forms.ComboBox
        Me.cboClass27 = New System.Windows.Forms.ComboBox
        Me.cboInput26 = New System.Windows.Forms.ComboBox
        Me.cboClass26 = New System.Windows.Forms.ComboBox
        Me.cboInput25 = New System.Windows.Forms.ComboBox
        Me.cboClass25 = New System.Windows.Forms.ComboBox
        Me.cboInput24 = New System.Windows.Forms.ComboBox
        Me.cboClass24 = New System.Windows.Forms.ComboBox
        Me.cboInput23 = New System.Windows.Forms.ComboBox
        Me.cboClass23 = New System.Windows.Forms.ComboBox
        Me.cboInput22 = New System.Windows.Forms.ComboBox
        Me.cboClass22 = New System.Windows.Forms.ComboBox
        Me.cboInput21 = New System.Windows.Forms.ComboBox
        Me.cboClass21 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtGageName55 = New InputEx.InputEx
        Me.txtGageName54 = New InputEx.InputEx
        Me.txtGageName53 = New InputEx.InputEx
        Me.txtGageName52 = New InputEx.InputEx
        Me.txtGageName51 = New InputEx.InputEx
        Me.txtGageName50 = New InputEx.InputEx
        Me.txtGageName49 = New InputEx.InputEx
        Me.txtGageName48 = New InputEx.InputEx
        Me.txtGageName47 = New InputEx.InputEx
        Me.txtGageName46 = New InputEx.InputEx
        Me.txtGageName45 = New InputEx.InputEx
        Me.txtGageName44 = New InputEx.InputEx
        Me.txtGageName43 = New InputEx.InputEx
        Me.txtGageName42 = New InputEx.InputEx
        Me.txtGageName41 = New InputEx.InputEx
        Me.txtCaption3 = New InputEx.InputEx
        Me.cboInput55 = New System.Windows.Forms.ComboBox
        Me.cboClass55 = New System.Windows.Forms.ComboBox
        Me.cboInput54 = New System.Windows.Forms.ComboBox
        Me.cboClass54 = New System.Windows.Forms.ComboBox
        Me.cboInput53 = New System.Windows.Forms.ComboBox
        Me.cboClass53 = New System.Windows.Forms.ComboBox
        Me.cboInput52 = New System.Windows.Forms.ComboBox
        Me.cboClass52 = New System.Windows.Forms.ComboBox
        Me.cboInput51 = New System.Windows.Forms.ComboBox
        Me.cboClass51 = New System.Windows.Forms.ComboBox
        Me.cboInput50 = New System.Windows.Forms.ComboBox
        Me.cboClass50 = New System.Windows.Forms.ComboBox
        Me.cboInput49 = New System.Windows.Forms.ComboBox
        Me.cboClass49 = New System.Windows.Forms.ComboBox
        Me.cboInput48 = New System.Windows.Forms.ComboBox
        Me.cboClass48 = New System.Windows.Forms.ComboBox
        Me.cboInput47 = New System.Windows.Forms.ComboBox
        Me.cboClass47 = New System.Windows.Forms.ComboBox
        Me.cboInput46 = New System.Windows.Forms.ComboBox
        Me.cboClass46 = New System.Windows.Forms.ComboBox
        Me.cboInput45 = New System.Windows.Forms.ComboBox
        Me.cboClass45 = New System.Windows.Forms.ComboBox
        Me.cboInput44 = New System.Windows.Forms.ComboBox
        Me.cboClass44 = New System.Windows.Forms.ComboBox
        Me.cboInput43 = New System.Windows.Forms.ComboBox
        Me.cboClass43 = New System.Windows.Forms.ComboBox
        Me.cboInput42 = New System.Windows.Forms.ComboBox
        Me.cboClass42 = New System.Windows.Forms.ComboBox
        Me.cboInput41 = New System.Windows.Forms.ComboBox
        Me.cboClass41 = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtGageName75 = New InputEx.InputEx
        Me.txtGageName74 = New InputEx.InputEx
        Me.txtGageName73 = New InputEx.InputEx
        Me.txtGageName72 = New InputEx.InputEx
        Me.txtGageName71 = New InputEx.InputEx
        Me.txtGageName70 = New InputEx.InputEx
        Me.txtGageName69 = New InputEx.InputEx
        Me.txtGageName68 = New InputEx.InputEx
        Me.txtGageName67 = New InputEx.InputEx
        Me.txtGageName66 = New InputEx.InputEx
        Me.txtGageName65 = New InputEx.InputEx
        Me.txtGageName64 = New InputEx.InputEx
        Me.txtGageName63 = New InputEx.InputEx
        Me.txtGageName62 = New InputEx.InputEx
        Me.txtGageName61 = New InputEx.InputEx
        Me.txtCaption4 = New InputEx.InputEx
        Me.cboInput75 = New System.Windows.Forms.ComboBox
        Me.cboClass75 = New System.Windows.Forms.ComboBox
        Me.cboInput74 = New System.Windows.Forms.ComboBox
        Me.cboClass74 = New System.Windows.Forms.ComboBox
        Me.cboInput73 = New System.Windows.Forms.ComboBox
        Me.cboClass73 = New System.Windows.Forms.ComboBox
        Me.cboInput72 = New System.Windows.Forms.ComboBox
        Me.cboClass72 = New System.Windows.Forms.ComboBox
        Me.cboInput71 = New System.Windows.Forms.ComboBox
        Me.cboClass71 = New System.Windows.Forms.ComboBox
        Me.cboInput70 = New System.Windows.Forms.ComboBox
        Me.cboClass70 = New System.Windows.Forms.ComboBox
        Me.cboInput69 = New System.Windows.Forms.ComboBox
        Me.cboClass69 = New System.Windows.Forms.ComboBox
        Me.cboInput68 = New System.Windows.Forms.ComboBox
        Me.cboClass68 = New System.Windows.Forms.ComboBox
        Me.cboInput67 = New System.Windows.Forms.ComboBox
        Me.cboClass67 = New System.Windows.Forms.ComboBox
        Me.cboInput66 = New System.Windows.Forms.ComboBox
        Me.cboClass66 = New System.Windows.Forms.ComboBox
        Me.cboInput65 = New System.Windows.Forms.ComboBox
        Me.cboClass65 = New System.Windows.Forms.ComboBox
        Me.cboInput64 = New System.Windows.Forms.ComboBox
        Me.cboClass64 = New System.Windows.Forms.ComboBox
        Me.cboInput63 = New System.Windows.Forms.ComboBox
        Me.cboClass63 = New System.Windows.Forms.ComboBox
        Me.cboInput62 = New System.Windows.Forms.ComboBox
        Me.cboClass62 = New System.Windows.Forms.ComboBox
        Me.cboInput61 = New System.Windows.Forms.ComboBox
        Me.cboClass61 = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtGageName15)
        Me.GroupBox1.Controls.Add(Me.txtGageName14)
        Me.GroupBox1.Controls.Add(Me.txtGageName13)
        Me.GroupBox1.Controls.Add(Me.txtGageName12)
        Me.GroupBox1.Controls.Add(Me.txtGageName11)
        Me.GroupBox1.Controls.Add(Me.txtGageName10)
        Me.GroupBox1.Controls.Add(Me.txtGageName9)
        Me.GroupBox1.Controls.Add(Me.txtGageName8)
        Me.GroupBox1.Controls.Add(Me.txtGageName7)
        Me.GroupBox1.Controls.Add(Me.txtGageName6)
        Me.GroupBox1.Controls.Add(Me.txtGageName5)
        Me.GroupBox1.Controls.Add(Me.txtGageName4)
        Me.GroupBox1.Controls.Add(Me.txtGageName3)
        Me.GroupBox1.Controls.Add(Me.txtGageName2)
        Me.GroupBox1.Controls.Add(Me.txtCaption1)
        Me.GroupBox1.Controls.Add(Me.txtGageName1)
        Me.GroupBox1.Controls.Add(Me.cboInput15)
        Me.GroupBox1.Controls.Add(Me.cboClass15)
        Me.GroupBox1.Controls.Add(Me.cboInput14)
        Me.GroupBox1.Controls.Add(Me.cboClass14)
        Me.GroupBox1.Controls.Add(Me.cboInput13)
        Me.GroupBox1.Controls.Add(Me.cboClass13)
        Me.GroupBox1.Controls.Add(Me.cboInput12)
        Me.GroupBox1.Controls.Add(Me.cboClass12)
        Me.GroupBox1.Controls.Add(Me.cboInput11)
        Me.GroupBox1.Controls.Add(Me.cboClass11)
        Me.GroupBox1.Controls.Add(Me.cboInput10)
        Me.GroupBox1.Controls.Add(Me.cboClass10)
        Me.GroupBox1.Controls.Add(Me.cboInput9)
        Me.GroupBox1.Controls.Add(Me.cboClass9)
        Me.GroupBox1.Controls.Add(Me.cboInput8)
        Me.GroupBox1.Controls.Add(Me.cboClass8)
        Me.GroupBox1.Controls.Add(Me.cboInput7)
        Me.GroupBox1.Controls.Add(Me.cboClass7)
        Me.GroupBox1.Controls.Add(Me.cboInput6)
        Me.GroupBox1.Controls.Add(Me.cboClass6)
        Me.GroupBox1.Controls.Add(Me.cboInput5)
        Me.GroupBox1.Controls.Add(Me.cboClass5)
        Me.GroupBox1.Controls.Add(Me.cboInput4)
        Me.GroupBox1.Controls.Add(Me.cboClass4)
        Me.GroupBox1.Controls.Add(Me.cboInput3)
        Me.GroupBox1.Controls.Add(Me.cboClass3)
        Me.GroupBox1.Controls.Add(Me.cboInput2)
        Me.GroupBox1.Controls.Add(Me.cboClass2)
        Me.GroupBox1.Controls.Add(Me.cboInput1)
        Me.GroupBox1.Controls.Add(Me.cboClass1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(294, 521)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtGageName15
        '
        Me.txtGageName15.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName15.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName15.inpExButtonName = "InpExButton"
        Me.txtGageName15.inpExButtonSize = 0.0!
        Me.txtGageName15.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName15.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName15.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName15.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName15.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName15.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName15.inpExReadOnly = False
        Me.txtGageName15.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName15.inpExTextChange = False
        Me.txtGageName15.inpExValue = "GageName15"
        Me.txtGageName15.Location = New System.Drawing.Point(9, 486)
        Me.txtGageName15.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtGageName15.Name = "txtGageName15"
        Me.txtGageName15.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName15.TabIndex = 43
        '
        'txtGageName14
        '
        Me.txtGageName14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName14.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName14.inpExButtonName = "InpExButton"
        Me.txtGageName14.inpExButtonSize = 0.0!
        Me.txtGageName14.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName14.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName14.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName14.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName14.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName14.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName14.inpExReadOnly = False
        Me.txtGageName14.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName14.inpExTextChange = False
        Me.txtGageName14.inpExValue = "GageName14"
        Me.txtGageName14.Location = New System.Drawing.Point(9, 454)
        Me.txtGageName14.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtGageName14.Name = "txtGageName14"
        Me.txtGageName14.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName14.TabIndex = 40
        '
        'txtGageName13
        '
        Me.txtGageName13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName13.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName13.inpExButtonName = "InpExButton"
        Me.txtGageName13.inpExButtonSize = 0.0!
        Me.txtGageName13.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName13.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName13.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName13.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName13.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName13.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName13.inpExReadOnly = False
        Me.txtGageName13.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName13.inpExTextChange = False
        Me.txtGageName13.inpExValue = "GageName13"
        Me.txtGageName13.Location = New System.Drawing.Point(9, 422)
        Me.txtGageName13.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtGageName13.Name = "txtGageName13"
        Me.txtGageName13.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName13.TabIndex = 37
        '
        'txtGageName12
        '
        Me.txtGageName12.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName12.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName12.inpExButtonName = "InpExButton"
        Me.txtGageName12.inpExButtonSize = 0.0!
        Me.txtGageName12.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName12.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName12.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName12.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName12.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName12.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName12.inpExReadOnly = False
        Me.txtGageName12.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName12.inpExTextChange = False
        Me.txtGageName12.inpExValue = "GageName12"
        Me.txtGageName12.Location = New System.Drawing.Point(9, 393)
        Me.txtGageName12.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName12.Name = "txtGageName12"
        Me.txtGageName12.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName12.TabIndex = 34
        '
        'txtGageName11
        '
        Me.txtGageName11.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName11.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName11.inpExButtonName = "InpExButton"
        Me.txtGageName11.inpExButtonSize = 0.0!
        Me.txtGageName11.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName11.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName11.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName11.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName11.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName11.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName11.inpExReadOnly = False
        Me.txtGageName11.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName11.inpExTextChange = False
        Me.txtGageName11.inpExValue = "GageName11"
        Me.txtGageName11.Location = New System.Drawing.Point(9, 360)
        Me.txtGageName11.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName11.Name = "txtGageName11"
        Me.txtGageName11.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName11.TabIndex = 31
        '
        'txtGageName10
        '
        Me.txtGageName10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName10.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName10.inpExButtonName = "InpExButton"
        Me.txtGageName10.inpExButtonSize = 0.0!
        Me.txtGageName10.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName10.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName10.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName10.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName10.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName10.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName10.inpExReadOnly = False
        Me.txtGageName10.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName10.inpExTextChange = False
        Me.txtGageName10.inpExValue = "GageName10"
        Me.txtGageName10.Location = New System.Drawing.Point(9, 327)
        Me.txtGageName10.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName10.Name = "txtGageName10"
        Me.txtGageName10.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName10.TabIndex = 28
        '
        'txtGageName9
        '
        Me.txtGageName9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName9.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName9.inpExButtonName = "InpExButton"
        Me.txtGageName9.inpExButtonSize = 0.0!
        Me.txtGageName9.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName9.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName9.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName9.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName9.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName9.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName9.inpExReadOnly = False
        Me.txtGageName9.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName9.inpExTextChange = False
        Me.txtGageName9.inpExValue = "GageName9"
        Me.txtGageName9.Location = New System.Drawing.Point(9, 296)
        Me.txtGageName9.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName9.Name = "txtGageName9"
        Me.txtGageName9.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName9.TabIndex = 25
        '
        'txtGageName8
        '
        Me.txtGageName8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName8.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName8.inpExButtonName = "InpExButton"
        Me.txtGageName8.inpExButtonSize = 0.0!
        Me.txtGageName8.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName8.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName8.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName8.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName8.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName8.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName8.inpExReadOnly = False
        Me.txtGageName8.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName8.inpExTextChange = False
        Me.txtGageName8.inpExValue = "GageName8"
        Me.txtGageName8.Location = New System.Drawing.Point(9, 265)
        Me.txtGageName8.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName8.Name = "txtGageName8"
        Me.txtGageName8.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName8.TabIndex = 22
        '
        'txtGageName7
        '
        Me.txtGageName7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName7.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName7.inpExButtonName = "InpExButton"
        Me.txtGageName7.inpExButtonSize = 0.0!
        Me.txtGageName7.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName7.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName7.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName7.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName7.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName7.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName7.inpExReadOnly = False
        Me.txtGageName7.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName7.inpExTextChange = False
        Me.txtGageName7.inpExValue = "GageName7"
        Me.txtGageName7.Location = New System.Drawing.Point(9, 234)
        Me.txtGageName7.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName7.Name = "txtGageName7"
        Me.txtGageName7.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName7.TabIndex = 19
        '
        'txtGageName6
        '
        Me.txtGageName6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName6.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName6.inpExButtonName = "InpExButton"
        Me.txtGageName6.inpExButtonSize = 0.0!
        Me.txtGageName6.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName6.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName6.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName6.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName6.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName6.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName6.inpExReadOnly = False
        Me.txtGageName6.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName6.inpExTextChange = False
        Me.txtGageName6.inpExValue = "GageName6"
        Me.txtGageName6.Location = New System.Drawing.Point(9, 203)
        Me.txtGageName6.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName6.Name = "txtGageName6"
        Me.txtGageName6.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName6.TabIndex = 16
        '
        'txtGageName5
        '
        Me.txtGageName5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName5.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName5.inpExButtonName = "InpExButton"
        Me.txtGageName5.inpExButtonSize = 0.0!
        Me.txtGageName5.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName5.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName5.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName5.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName5.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName5.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName5.inpExReadOnly = False
        Me.txtGageName5.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName5.inpExTextChange = False
        Me.txtGageName5.inpExValue = "GageName5"
        Me.txtGageName5.Location = New System.Drawing.Point(9, 172)
        Me.txtGageName5.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName5.Name = "txtGageName5"
        Me.txtGageName5.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName5.TabIndex = 13
        '
        'txtGageName4
        '
        Me.txtGageName4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName4.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName4.inpExButtonName = "InpExButton"
        Me.txtGageName4.inpExButtonSize = 0.0!
        Me.txtGageName4.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName4.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName4.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName4.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName4.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName4.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName4.inpExReadOnly = False
        Me.txtGageName4.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName4.inpExTextChange = False
        Me.txtGageName4.inpExValue = "GageName4"
        Me.txtGageName4.Location = New System.Drawing.Point(9, 141)
        Me.txtGageName4.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName4.Name = "txtGageName4"
        Me.txtGageName4.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName4.TabIndex = 10
        '
        'txtGageName3
        '
        Me.txtGageName3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName3.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName3.inpExButtonName = "InpExButton"
        Me.txtGageName3.inpExButtonSize = 0.0!
        Me.txtGageName3.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName3.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName3.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName3.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName3.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName3.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName3.inpExReadOnly = False
        Me.txtGageName3.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName3.inpExTextChange = False
        Me.txtGageName3.inpExValue = "GageName3"
        Me.txtGageName3.Location = New System.Drawing.Point(9, 110)
        Me.txtGageName3.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName3.Name = "txtGageName3"
        Me.txtGageName3.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName3.TabIndex = 7
        '
        'txtGageName2
        '
        Me.txtGageName2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName2.inpExButtonName = "InpExButton"
        Me.txtGageName2.inpExButtonSize = 0.0!
        Me.txtGageName2.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName2.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName2.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName2.inpExReadOnly = False
        Me.txtGageName2.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName2.inpExTextChange = False
        Me.txtGageName2.inpExValue = "GageName2"
        Me.txtGageName2.Location = New System.Drawing.Point(9, 79)
        Me.txtGageName2.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName2.Name = "txtGageName2"
        Me.txtGageName2.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName2.TabIndex = 4
        '
        'txtCaption1
        '
        Me.txtCaption1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCaption1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCaption1.inpExButtonName = "InpExButton"
        Me.txtCaption1.inpExButtonSize = 0.0!
        Me.txtCaption1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtCaption1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCaption1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCaption1.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtCaption1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCaption1.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtCaption1.inpExReadOnly = False
        Me.txtCaption1.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtCaption1.inpExTextChange = False
        Me.txtCaption1.inpExValue = "txtCaption1"
        Me.txtCaption1.Location = New System.Drawing.Point(8, 13)
        Me.txtCaption1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCaption1.Name = "txtCaption1"
        Me.txtCaption1.Size = New System.Drawing.Size(273, 23)
        Me.txtCaption1.TabIndex = 0
        '
        'txtGageName1
        '
        Me.txtGageName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName1.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName1.inpExButtonName = "InpExButton"
        Me.txtGageName1.inpExButtonSize = 0.0!
        Me.txtGageName1.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName1.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName1.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName1.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName1.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName1.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName1.inpExReadOnly = False
        Me.txtGageName1.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName1.inpExTextChange = False
        Me.txtGageName1.inpExValue = "GageName1"
        Me.txtGageName1.Location = New System.Drawing.Point(9, 48)
        Me.txtGageName1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGageName1.Name = "txtGageName1"
        Me.txtGageName1.Size = New System.Drawing.Size(116, 23)
        Me.txtGageName1.TabIndex = 1
        '
        'cboInput15
        '
        Me.cboInput15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput15.FormattingEnabled = True
        Me.cboInput15.Location = New System.Drawing.Point(133, 485)
        Me.cboInput15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput15.Name = "cboInput15"
        Me.cboInput15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput15.Size = New System.Drawing.Size(64, 23)
        Me.cboInput15.TabIndex = 44
        '
        'cboClass15
        '
        Me.cboClass15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass15.FormattingEnabled = True
        Me.cboClass15.Location = New System.Drawing.Point(205, 485)
        Me.cboClass15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass15.Name = "cboClass15"
        Me.cboClass15.Size = New System.Drawing.Size(76, 23)
        Me.cboClass15.TabIndex = 45
        '
        'cboInput14
        '
        Me.cboInput14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput14.FormattingEnabled = True
        Me.cboInput14.Location = New System.Drawing.Point(133, 454)
        Me.cboInput14.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput14.Name = "cboInput14"
        Me.cboInput14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput14.Size = New System.Drawing.Size(64, 23)
        Me.cboInput14.TabIndex = 41
        '
        'cboClass14
        '
        Me.cboClass14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass14.FormattingEnabled = True
        Me.cboClass14.Location = New System.Drawing.Point(205, 454)
        Me.cboClass14.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass14.Name = "cboClass14"
        Me.cboClass14.Size = New System.Drawing.Size(76, 23)
        Me.cboClass14.TabIndex = 42
        '
        'cboInput13
        '
        Me.cboInput13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput13.FormattingEnabled = True
        Me.cboInput13.Location = New System.Drawing.Point(133, 422)
        Me.cboInput13.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput13.Name = "cboInput13"
        Me.cboInput13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput13.Size = New System.Drawing.Size(64, 23)
        Me.cboInput13.TabIndex = 38
        '
        'cboClass13
        '
        Me.cboClass13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass13.FormattingEnabled = True
        Me.cboClass13.Location = New System.Drawing.Point(205, 422)
        Me.cboClass13.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass13.Name = "cboClass13"
        Me.cboClass13.Size = New System.Drawing.Size(76, 23)
        Me.cboClass13.TabIndex = 39
        '
        'cboInput12
        '
        Me.cboInput12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput12.FormattingEnabled = True
        Me.cboInput12.Location = New System.Drawing.Point(133, 391)
        Me.cboInput12.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput12.Name = "cboInput12"
        Me.cboInput12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput12.Size = New System.Drawing.Size(64, 23)
        Me.cboInput12.TabIndex = 35
        '
        'cboClass12
        '
        Me.cboClass12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass12.FormattingEnabled = True
        Me.cboClass12.Location = New System.Drawing.Point(205, 391)
        Me.cboClass12.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass12.Name = "cboClass12"
        Me.cboClass12.Size = New System.Drawing.Size(76, 23)
        Me.cboClass12.TabIndex = 36
        '
        'cboInput11
        '
        Me.cboInput11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput11.FormattingEnabled = True
        Me.cboInput11.Location = New System.Drawing.Point(133, 360)
        Me.cboInput11.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput11.Name = "cboInput11"
        Me.cboInput11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput11.Size = New System.Drawing.Size(64, 23)
        Me.cboInput11.TabIndex = 32
        '
        'cboClass11
        '
        Me.cboClass11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass11.FormattingEnabled = True
        Me.cboClass11.Location = New System.Drawing.Point(205, 360)
        Me.cboClass11.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass11.Name = "cboClass11"
        Me.cboClass11.Size = New System.Drawing.Size(76, 23)
        Me.cboClass11.TabIndex = 33
        '
        'cboInput10
        '
        Me.cboInput10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput10.FormattingEnabled = True
        Me.cboInput10.Location = New System.Drawing.Point(133, 329)
        Me.cboInput10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput10.Name = "cboInput10"
        Me.cboInput10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput10.Size = New System.Drawing.Size(64, 23)
        Me.cboInput10.TabIndex = 29
        '
        'cboClass10
        '
        Me.cboClass10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass10.FormattingEnabled = True
        Me.cboClass10.Location = New System.Drawing.Point(205, 329)
        Me.cboClass10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass10.Name = "cboClass10"
        Me.cboClass10.Size = New System.Drawing.Size(76, 23)
        Me.cboClass10.TabIndex = 30
        '
        'cboInput9
        '
        Me.cboInput9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput9.FormattingEnabled = True
        Me.cboInput9.Location = New System.Drawing.Point(133, 298)
        Me.cboInput9.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput9.Name = "cboInput9"
        Me.cboInput9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput9.Size = New System.Drawing.Size(64, 23)
        Me.cboInput9.TabIndex = 26
        '
        'cboClass9
        '
        Me.cboClass9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass9.FormattingEnabled = True
        Me.cboClass9.Location = New System.Drawing.Point(205, 298)
        Me.cboClass9.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass9.Name = "cboClass9"
        Me.cboClass9.Size = New System.Drawing.Size(76, 23)
        Me.cboClass9.TabIndex = 27
        '
        'cboInput8
        '
        Me.cboInput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput8.FormattingEnabled = True
        Me.cboInput8.Location = New System.Drawing.Point(133, 266)
        Me.cboInput8.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput8.Name = "cboInput8"
        Me.cboInput8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput8.Size = New System.Drawing.Size(64, 23)
        Me.cboInput8.TabIndex = 23
        '
        'cboClass8
        '
        Me.cboClass8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass8.FormattingEnabled = True
        Me.cboClass8.Location = New System.Drawing.Point(205, 266)
        Me.cboClass8.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass8.Name = "cboClass8"
        Me.cboClass8.Size = New System.Drawing.Size(76, 23)
        Me.cboClass8.TabIndex = 24
        '
        'cboInput7
        '
        Me.cboInput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput7.FormattingEnabled = True
        Me.cboInput7.Location = New System.Drawing.Point(133, 235)
        Me.cboInput7.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput7.Name = "cboInput7"
        Me.cboInput7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput7.Size = New System.Drawing.Size(64, 23)
        Me.cboInput7.TabIndex = 20
        '
        'cboClass7
        '
        Me.cboClass7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass7.FormattingEnabled = True
        Me.cboClass7.Location = New System.Drawing.Point(205, 235)
        Me.cboClass7.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass7.Name = "cboClass7"
        Me.cboClass7.Size = New System.Drawing.Size(76, 23)
        Me.cboClass7.TabIndex = 21
        '
        'cboInput6
        '
        Me.cboInput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput6.FormattingEnabled = True
        Me.cboInput6.Location = New System.Drawing.Point(133, 204)
        Me.cboInput6.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput6.Name = "cboInput6"
        Me.cboInput6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput6.Size = New System.Drawing.Size(64, 23)
        Me.cboInput6.TabIndex = 17
        '
        'cboClass6
        '
        Me.cboClass6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass6.FormattingEnabled = True
        Me.cboClass6.Location = New System.Drawing.Point(205, 204)
        Me.cboClass6.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass6.Name = "cboClass6"
        Me.cboClass6.Size = New System.Drawing.Size(76, 23)
        Me.cboClass6.TabIndex = 18
        '
        'cboInput5
        '
        Me.cboInput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput5.FormattingEnabled = True
        Me.cboInput5.Location = New System.Drawing.Point(133, 172)
        Me.cboInput5.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput5.Name = "cboInput5"
        Me.cboInput5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput5.Size = New System.Drawing.Size(64, 23)
        Me.cboInput5.TabIndex = 14
        '
        'cboClass5
        '
        Me.cboClass5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass5.FormattingEnabled = True
        Me.cboClass5.Location = New System.Drawing.Point(205, 172)
        Me.cboClass5.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass5.Name = "cboClass5"
        Me.cboClass5.Size = New System.Drawing.Size(76, 23)
        Me.cboClass5.TabIndex = 15
        '
        'cboInput4
        '
        Me.cboInput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput4.FormattingEnabled = True
        Me.cboInput4.Location = New System.Drawing.Point(133, 141)
        Me.cboInput4.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput4.Name = "cboInput4"
        Me.cboInput4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput4.Size = New System.Drawing.Size(64, 23)
        Me.cboInput4.TabIndex = 11
        '
        'cboClass4
        '
        Me.cboClass4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass4.FormattingEnabled = True
        Me.cboClass4.Location = New System.Drawing.Point(205, 141)
        Me.cboClass4.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass4.Name = "cboClass4"
        Me.cboClass4.Size = New System.Drawing.Size(76, 23)
        Me.cboClass4.TabIndex = 12
        '
        'cboInput3
        '
        Me.cboInput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput3.FormattingEnabled = True
        Me.cboInput3.Location = New System.Drawing.Point(133, 110)
        Me.cboInput3.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput3.Name = "cboInput3"
        Me.cboInput3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput3.Size = New System.Drawing.Size(64, 23)
        Me.cboInput3.TabIndex = 8
        '
        'cboClass3
        '
        Me.cboClass3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass3.FormattingEnabled = True
        Me.cboClass3.Location = New System.Drawing.Point(205, 110)
        Me.cboClass3.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass3.Name = "cboClass3"
        Me.cboClass3.Size = New System.Drawing.Size(76, 23)
        Me.cboClass3.TabIndex = 9
        '
        'cboInput2
        '
        Me.cboInput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput2.FormattingEnabled = True
        Me.cboInput2.Location = New System.Drawing.Point(133, 79)
        Me.cboInput2.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput2.Name = "cboInput2"
        Me.cboInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInput2.Size = New System.Drawing.Size(64, 23)
        Me.cboInput2.TabIndex = 5
        '
        'cboClass2
        '
        Me.cboClass2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass2.FormattingEnabled = True
        Me.cboClass2.Location = New System.Drawing.Point(205, 79)
        Me.cboClass2.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass2.Name = "cboClass2"
        Me.cboClass2.Size = New System.Drawing.Size(76, 23)
        Me.cboClass2.TabIndex = 6
        '
        'cboInput1
        '
        Me.cboInput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput1.FormattingEnabled = True
        Me.cboInput1.Location = New System.Drawing.Point(133, 48)
        Me.cboInput1.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput1.Name = "cboInput1"
        Me.cboInput1.Size = New System.Drawing.Size(64, 23)
        Me.cboInput1.TabIndex = 2
        '
        'cboClass1
        '
        Me.cboClass1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass1.FormattingEnabled = True
        Me.cboClass1.Location = New System.Drawing.Point(205, 48)
        Me.cboClass1.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass1.Name = "cboClass1"
        Me.cboClass1.Size = New System.Drawing.Size(76, 23)
        Me.cboClass1.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtGageName35)
        Me.GroupBox2.Controls.Add(Me.txtGageName34)
        Me.GroupBox2.Controls.Add(Me.txtGageName33)
        Me.GroupBox2.Controls.Add(Me.txtGageName32)
        Me.GroupBox2.Controls.Add(Me.txtGageName31)
        Me.GroupBox2.Controls.Add(Me.txtGageName30)
        Me.GroupBox2.Controls.Add(Me.txtGageName29)
        Me.GroupBox2.Controls.Add(Me.txtGageName28)
        Me.GroupBox2.Controls.Add(Me.txtGageName27)
        Me.GroupBox2.Controls.Add(Me.txtGageName26)
        Me.GroupBox2.Controls.Add(Me.txtGageName25)
        Me.GroupBox2.Controls.Add(Me.txtGageName24)
        Me.GroupBox2.Controls.Add(Me.txtGageName23)
        Me.GroupBox2.Controls.Add(Me.txtGageName22)
        Me.GroupBox2.Controls.Add(Me.txtGageName21)
        Me.GroupBox2.Controls.Add(Me.txtCaption2)
        Me.GroupBox2.Controls.Add(Me.cboInput35)
        Me.GroupBox2.Controls.Add(Me.cboClass35)
        Me.GroupBox2.Controls.Add(Me.cboInput34)
        Me.GroupBox2.Controls.Add(Me.cboClass34)
        Me.GroupBox2.Controls.Add(Me.cboInput33)
        Me.GroupBox2.Controls.Add(Me.cboClass33)
        Me.GroupBox2.Controls.Add(Me.cboInput32)
        Me.GroupBox2.Controls.Add(Me.cboClass32)
        Me.GroupBox2.Controls.Add(Me.cboInput31)
        Me.GroupBox2.Controls.Add(Me.cboClass31)
        Me.GroupBox2.Controls.Add(Me.cboInput30)
        Me.GroupBox2.Controls.Add(Me.cboClass30)
        Me.GroupBox2.Controls.Add(Me.cboInput29)
        Me.GroupBox2.Controls.Add(Me.cboClass29)
        Me.GroupBox2.Controls.Add(Me.cboInput28)
        Me.GroupBox2.Controls.Add(Me.cboClass28)
        Me.GroupBox2.Controls.Add(Me.cboInput27)
        Me.GroupBox2.Controls.Add(Me.cboClass27)
        Me.GroupBox2.Controls.Add(Me.cboInput26)
        Me.GroupBox2.Controls.Add(Me.cboClass26)
        Me.GroupBox2.Controls.Add(Me.cboInput25)
        Me.GroupBox2.Controls.Add(Me.cboClass25)
        Me.GroupBox2.Controls.Add(Me.cboInput24)
        Me.GroupBox2.Controls.Add(Me.cboClass24)
        Me.GroupBox2.Controls.Add(Me.cboInput23)
        Me.GroupBox2.Controls.Add(Me.cboClass23)
        Me.GroupBox2.Controls.Add(Me.cboInput22)
        Me.GroupBox2.Controls.Add(Me.cboClass22)
        Me.GroupBox2.Controls.Add(Me.cboInput21)
        Me.GroupBox2.Controls.Add(Me.cboClass21)
        Me.GroupBox2.Location = New System.Drawing.Point(313, 6)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(291, 521)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'txtGageName35
        '
        Me.txtGageName35.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName35.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName35.inpExButtonName = "InpExButton"
        Me.txtGageName35.inpExButtonSize = 0.0!
        Me.txtGageName35.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName35.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName35.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName35.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName35.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName35.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName35.inpExReadOnly = False
        Me.txtGageName35.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName35.inpExTextChange = False
        Me.txtGageName35.inpExValue = "GageName35"
        Me.txtGageName35.Location = New System.Drawing.Point(9, 486)
        Me.txtGageName35.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName35.Name = "txtGageName35"
        Me.txtGageName35.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName35.TabIndex = 43
        '
        'txtGageName34
        '
        Me.txtGageName34.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName34.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName34.inpExButtonName = "InpExButton"
        Me.txtGageName34.inpExButtonSize = 0.0!
        Me.txtGageName34.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName34.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName34.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName34.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName34.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName34.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName34.inpExReadOnly = False
        Me.txtGageName34.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName34.inpExTextChange = False
        Me.txtGageName34.inpExValue = "GageName34"
        Me.txtGageName34.Location = New System.Drawing.Point(9, 454)
        Me.txtGageName34.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName34.Name = "txtGageName34"
        Me.txtGageName34.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName34.TabIndex = 40
        '
        'txtGageName33
        '
        Me.txtGageName33.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName33.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName33.inpExButtonName = "InpExButton"
        Me.txtGageName33.inpExButtonSize = 0.0!
        Me.txtGageName33.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName33.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName33.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName33.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName33.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName33.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName33.inpExReadOnly = False
        Me.txtGageName33.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName33.inpExTextChange = False
        Me.txtGageName33.inpExValue = "GageName33"
        Me.txtGageName33.Location = New System.Drawing.Point(9, 422)
        Me.txtGageName33.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName33.Name = "txtGageName33"
        Me.txtGageName33.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName33.TabIndex = 37
        '
        'txtGageName32
        '
        Me.txtGageName32.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName32.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName32.inpExButtonName = "InpExButton"
        Me.txtGageName32.inpExButtonSize = 0.0!
        Me.txtGageName32.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName32.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName32.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName32.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName32.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName32.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName32.inpExReadOnly = False
        Me.txtGageName32.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName32.inpExTextChange = False
        Me.txtGageName32.inpExValue = "GageName32"
        Me.txtGageName32.Location = New System.Drawing.Point(9, 391)
        Me.txtGageName32.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName32.Name = "txtGageName32"
        Me.txtGageName32.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName32.TabIndex = 34
        '
        'txtGageName31
        '
        Me.txtGageName31.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName31.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName31.inpExButtonName = "InpExButton"
        Me.txtGageName31.inpExButtonSize = 0.0!
        Me.txtGageName31.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName31.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName31.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName31.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName31.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName31.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName31.inpExReadOnly = False
        Me.txtGageName31.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName31.inpExTextChange = False
        Me.txtGageName31.inpExValue = "GageName31"
        Me.txtGageName31.Location = New System.Drawing.Point(9, 360)
        Me.txtGageName31.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName31.Name = "txtGageName31"
        Me.txtGageName31.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName31.TabIndex = 31
        '
        'txtGageName30
        '
        Me.txtGageName30.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName30.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName30.inpExButtonName = "InpExButton"
        Me.txtGageName30.inpExButtonSize = 0.0!
        Me.txtGageName30.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName30.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName30.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName30.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName30.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName30.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName30.inpExReadOnly = False
        Me.txtGageName30.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName30.inpExTextChange = False
        Me.txtGageName30.inpExValue = "GageName30"
        Me.txtGageName30.Location = New System.Drawing.Point(9, 327)
        Me.txtGageName30.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName30.Name = "txtGageName30"
        Me.txtGageName30.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName30.TabIndex = 28
        '
        'txtGageName29
        '
        Me.txtGageName29.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName29.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName29.inpExButtonName = "InpExButton"
        Me.txtGageName29.inpExButtonSize = 0.0!
        Me.txtGageName29.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName29.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName29.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName29.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName29.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName29.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName29.inpExReadOnly = False
        Me.txtGageName29.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName29.inpExTextChange = False
        Me.txtGageName29.inpExValue = "GageName29"
        Me.txtGageName29.Location = New System.Drawing.Point(9, 296)
        Me.txtGageName29.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName29.Name = "txtGageName29"
        Me.txtGageName29.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName29.TabIndex = 25
        '
        'txtGageName28
        '
        Me.txtGageName28.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName28.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName28.inpExButtonName = "InpExButton"
        Me.txtGageName28.inpExButtonSize = 0.0!
        Me.txtGageName28.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName28.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName28.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName28.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName28.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName28.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName28.inpExReadOnly = False
        Me.txtGageName28.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName28.inpExTextChange = False
        Me.txtGageName28.inpExValue = "GageName28"
        Me.txtGageName28.Location = New System.Drawing.Point(9, 265)
        Me.txtGageName28.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName28.Name = "txtGageName28"
        Me.txtGageName28.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName28.TabIndex = 22
        '
        'txtGageName27
        '
        Me.txtGageName27.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName27.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName27.inpExButtonName = "InpExButton"
        Me.txtGageName27.inpExButtonSize = 0.0!
        Me.txtGageName27.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName27.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName27.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName27.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName27.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName27.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName27.inpExReadOnly = False
        Me.txtGageName27.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName27.inpExTextChange = False
        Me.txtGageName27.inpExValue = "GageName27"
        Me.txtGageName27.Location = New System.Drawing.Point(9, 234)
        Me.txtGageName27.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName27.Name = "txtGageName27"
        Me.txtGageName27.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName27.TabIndex = 19
        '
        'txtGageName26
        '
        Me.txtGageName26.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName26.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName26.inpExButtonName = "InpExButton"
        Me.txtGageName26.inpExButtonSize = 0.0!
        Me.txtGageName26.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName26.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName26.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName26.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName26.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName26.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName26.inpExReadOnly = False
        Me.txtGageName26.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName26.inpExTextChange = False
        Me.txtGageName26.inpExValue = "GageName26"
        Me.txtGageName26.Location = New System.Drawing.Point(9, 203)
        Me.txtGageName26.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName26.Name = "txtGageName26"
        Me.txtGageName26.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName26.TabIndex = 16
        '
        'txtGageName25
        '
        Me.txtGageName25.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName25.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName25.inpExButtonName = "InpExButton"
        Me.txtGageName25.inpExButtonSize = 0.0!
        Me.txtGageName25.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName25.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName25.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName25.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName25.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName25.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName25.inpExReadOnly = False
        Me.txtGageName25.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName25.inpExTextChange = False
        Me.txtGageName25.inpExValue = "GageName25"
        Me.txtGageName25.Location = New System.Drawing.Point(9, 172)
        Me.txtGageName25.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName25.Name = "txtGageName25"
        Me.txtGageName25.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName25.TabIndex = 13
        '
        'txtGageName24
        '
        Me.txtGageName24.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName24.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName24.inpExButtonName = "InpExButton"
        Me.txtGageName24.inpExButtonSize = 0.0!
        Me.txtGageName24.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName24.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName24.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName24.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName24.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName24.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName24.inpExReadOnly = False
        Me.txtGageName24.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName24.inpExTextChange = False
        Me.txtGageName24.inpExValue = "GageName24"
        Me.txtGageName24.Location = New System.Drawing.Point(9, 141)
        Me.txtGageName24.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName24.Name = "txtGageName24"
        Me.txtGageName24.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName24.TabIndex = 10
        '
        'txtGageName23
        '
        Me.txtGageName23.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName23.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName23.inpExButtonName = "InpExButton"
        Me.txtGageName23.inpExButtonSize = 0.0!
        Me.txtGageName23.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName23.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName23.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName23.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName23.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName23.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName23.inpExReadOnly = False
        Me.txtGageName23.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName23.inpExTextChange = False
        Me.txtGageName23.inpExValue = "GageName23"
        Me.txtGageName23.Location = New System.Drawing.Point(9, 110)
        Me.txtGageName23.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtGageName23.Name = "txtGageName23"
        Me.txtGageName23.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName23.TabIndex = 7
        '
        'txtGageName22
        '
        Me.txtGageName22.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName22.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName22.inpExButtonName = "InpExButton"
        Me.txtGageName22.inpExButtonSize = 0.0!
        Me.txtGageName22.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName22.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName22.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName22.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName22.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName22.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName22.inpExReadOnly = False
        Me.txtGageName22.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName22.inpExTextChange = False
        Me.txtGageName22.inpExValue = "GageName22"
        Me.txtGageName22.Location = New System.Drawing.Point(9, 79)
        Me.txtGageName22.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtGageName22.Name = "txtGageName22"
        Me.txtGageName22.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName22.TabIndex = 4
        '
        'txtGageName21
        '
        Me.txtGageName21.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName21.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName21.inpExButtonName = "InpExButton"
        Me.txtGageName21.inpExButtonSize = 0.0!
        Me.txtGageName21.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName21.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName21.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName21.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName21.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName21.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName21.inpExReadOnly = False
        Me.txtGageName21.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName21.inpExTextChange = False
        Me.txtGageName21.inpExValue = "GageName21"
        Me.txtGageName21.Location = New System.Drawing.Point(9, 48)
        Me.txtGageName21.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGageName21.Name = "txtGageName21"
        Me.txtGageName21.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName21.TabIndex = 1
        '
        'txtCaption2
        '
        Me.txtCaption2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCaption2.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCaption2.inpExButtonName = "InpExButton"
        Me.txtCaption2.inpExButtonSize = 0.0!
        Me.txtCaption2.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtCaption2.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCaption2.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCaption2.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtCaption2.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCaption2.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtCaption2.inpExReadOnly = False
        Me.txtCaption2.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtCaption2.inpExTextChange = False
        Me.txtCaption2.inpExValue = "txtCaption2"
        Me.txtCaption2.Location = New System.Drawing.Point(9, 13)
        Me.txtCaption2.Margin = New System.Windows.Forms.Padding(5)
        Me.txtCaption2.Name = "txtCaption2"
        Me.txtCaption2.Size = New System.Drawing.Size(272, 23)
        Me.txtCaption2.TabIndex = 0
        '
        'cboInput35
        '
        Me.cboInput35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput35.FormattingEnabled = True
        Me.cboInput35.Location = New System.Drawing.Point(133, 485)
        Me.cboInput35.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput35.Name = "cboInput35"
        Me.cboInput35.Size = New System.Drawing.Size(64, 23)
        Me.cboInput35.TabIndex = 44
        '
        'cboClass35
        '
        Me.cboClass35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass35.FormattingEnabled = True
        Me.cboClass35.Location = New System.Drawing.Point(205, 485)
        Me.cboClass35.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass35.Name = "cboClass35"
        Me.cboClass35.Size = New System.Drawing.Size(76, 23)
        Me.cboClass35.TabIndex = 45
        '
        'cboInput34
        '
        Me.cboInput34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput34.FormattingEnabled = True
        Me.cboInput34.Location = New System.Drawing.Point(133, 454)
        Me.cboInput34.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput34.Name = "cboInput34"
        Me.cboInput34.Size = New System.Drawing.Size(64, 23)
        Me.cboInput34.TabIndex = 41
        '
        'cboClass34
        '
        Me.cboClass34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass34.FormattingEnabled = True
        Me.cboClass34.Location = New System.Drawing.Point(205, 454)
        Me.cboClass34.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass34.Name = "cboClass34"
        Me.cboClass34.Size = New System.Drawing.Size(76, 23)
        Me.cboClass34.TabIndex = 42
        '
        'cboInput33
        '
        Me.cboInput33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput33.FormattingEnabled = True
        Me.cboInput33.Location = New System.Drawing.Point(133, 422)
        Me.cboInput33.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput33.Name = "cboInput33"
        Me.cboInput33.Size = New System.Drawing.Size(64, 23)
        Me.cboInput33.TabIndex = 38
        '
        'cboClass33
        '
        Me.cboClass33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass33.FormattingEnabled = True
        Me.cboClass33.Location = New System.Drawing.Point(205, 422)
        Me.cboClass33.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass33.Name = "cboClass33"
        Me.cboClass33.Size = New System.Drawing.Size(76, 23)
        Me.cboClass33.TabIndex = 39
        '
        'cboInput32
        '
        Me.cboInput32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput32.FormattingEnabled = True
        Me.cboInput32.Location = New System.Drawing.Point(133, 391)
        Me.cboInput32.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput32.Name = "cboInput32"
        Me.cboInput32.Size = New System.Drawing.Size(64, 23)
        Me.cboInput32.TabIndex = 35
        '
        'cboClass32
        '
        Me.cboClass32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass32.FormattingEnabled = True
        Me.cboClass32.Location = New System.Drawing.Point(205, 391)
        Me.cboClass32.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass32.Name = "cboClass32"
        Me.cboClass32.Size = New System.Drawing.Size(76, 23)
        Me.cboClass32.TabIndex = 36
        '
        'cboInput31
        '
        Me.cboInput31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput31.FormattingEnabled = True
        Me.cboInput31.Location = New System.Drawing.Point(133, 360)
        Me.cboInput31.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput31.Name = "cboInput31"
        Me.cboInput31.Size = New System.Drawing.Size(64, 23)
        Me.cboInput31.TabIndex = 32
        '
        'cboClass31
        '
        Me.cboClass31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass31.FormattingEnabled = True
        Me.cboClass31.Location = New System.Drawing.Point(205, 360)
        Me.cboClass31.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass31.Name = "cboClass31"
        Me.cboClass31.Size = New System.Drawing.Size(76, 23)
        Me.cboClass31.TabIndex = 33
        '
        'cboInput30
        '
        Me.cboInput30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput30.FormattingEnabled = True
        Me.cboInput30.Location = New System.Drawing.Point(133, 329)
        Me.cboInput30.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput30.Name = "cboInput30"
        Me.cboInput30.Size = New System.Drawing.Size(64, 23)
        Me.cboInput30.TabIndex = 29
        '
        'cboClass30
        '
        Me.cboClass30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass30.FormattingEnabled = True
        Me.cboClass30.Location = New System.Drawing.Point(205, 329)
        Me.cboClass30.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass30.Name = "cboClass30"
        Me.cboClass30.Size = New System.Drawing.Size(76, 23)
        Me.cboClass30.TabIndex = 30
        '
        'cboInput29
        '
        Me.cboInput29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput29.FormattingEnabled = True
        Me.cboInput29.Location = New System.Drawing.Point(133, 298)
        Me.cboInput29.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput29.Name = "cboInput29"
        Me.cboInput29.Size = New System.Drawing.Size(64, 23)
        Me.cboInput29.TabIndex = 26
        '
        'cboClass29
        '
        Me.cboClass29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass29.FormattingEnabled = True
        Me.cboClass29.Location = New System.Drawing.Point(205, 298)
        Me.cboClass29.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass29.Name = "cboClass29"
        Me.cboClass29.Size = New System.Drawing.Size(76, 23)
        Me.cboClass29.TabIndex = 27
        '
        'cboInput28
        '
        Me.cboInput28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput28.FormattingEnabled = True
        Me.cboInput28.Location = New System.Drawing.Point(133, 266)
        Me.cboInput28.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput28.Name = "cboInput28"
        Me.cboInput28.Size = New System.Drawing.Size(64, 23)
        Me.cboInput28.TabIndex = 23
        '
        'cboClass28
        '
        Me.cboClass28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass28.FormattingEnabled = True
        Me.cboClass28.Location = New System.Drawing.Point(205, 266)
        Me.cboClass28.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass28.Name = "cboClass28"
        Me.cboClass28.Size = New System.Drawing.Size(76, 23)
        Me.cboClass28.TabIndex = 24
        '
        'cboInput27
        '
        Me.cboInput27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput27.FormattingEnabled = True
        Me.cboInput27.Location = New System.Drawing.Point(133, 235)
        Me.cboInput27.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput27.Name = "cboInput27"
        Me.cboInput27.Size = New System.Drawing.Size(64, 23)
        Me.cboInput27.TabIndex = 20
        '
        'cboClass27
        '
        Me.cboClass27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass27.FormattingEnabled = True
        Me.cboClass27.Location = New System.Drawing.Point(205, 235)
        Me.cboClass27.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass27.Name = "cboClass27"
        Me.cboClass27.Size = New System.Drawing.Size(76, 23)
        Me.cboClass27.TabIndex = 21
        '
        'cboInput26
        '
        Me.cboInput26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput26.FormattingEnabled = True
        Me.cboInput26.Location = New System.Drawing.Point(133, 204)
        Me.cboInput26.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput26.Name = "cboInput26"
        Me.cboInput26.Size = New System.Drawing.Size(64, 23)
        Me.cboInput26.TabIndex = 17
        '
        'cboClass26
        '
        Me.cboClass26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass26.FormattingEnabled = True
        Me.cboClass26.Location = New System.Drawing.Point(205, 204)
        Me.cboClass26.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass26.Name = "cboClass26"
        Me.cboClass26.Size = New System.Drawing.Size(76, 23)
        Me.cboClass26.TabIndex = 18
        '
        'cboInput25
        '
        Me.cboInput25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput25.FormattingEnabled = True
        Me.cboInput25.Location = New System.Drawing.Point(133, 172)
        Me.cboInput25.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput25.Name = "cboInput25"
        Me.cboInput25.Size = New System.Drawing.Size(64, 23)
        Me.cboInput25.TabIndex = 14
        '
        'cboClass25
        '
        Me.cboClass25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass25.FormattingEnabled = True
        Me.cboClass25.Location = New System.Drawing.Point(205, 172)
        Me.cboClass25.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass25.Name = "cboClass25"
        Me.cboClass25.Size = New System.Drawing.Size(76, 23)
        Me.cboClass25.TabIndex = 15
        '
        'cboInput24
        '
        Me.cboInput24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput24.FormattingEnabled = True
        Me.cboInput24.Location = New System.Drawing.Point(133, 141)
        Me.cboInput24.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput24.Name = "cboInput24"
        Me.cboInput24.Size = New System.Drawing.Size(64, 23)
        Me.cboInput24.TabIndex = 11
        '
        'cboClass24
        '
        Me.cboClass24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass24.FormattingEnabled = True
        Me.cboClass24.Location = New System.Drawing.Point(205, 141)
        Me.cboClass24.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass24.Name = "cboClass24"
        Me.cboClass24.Size = New System.Drawing.Size(76, 23)
        Me.cboClass24.TabIndex = 12
        '
        'cboInput23
        '
        Me.cboInput23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput23.FormattingEnabled = True
        Me.cboInput23.Location = New System.Drawing.Point(133, 110)
        Me.cboInput23.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput23.Name = "cboInput23"
        Me.cboInput23.Size = New System.Drawing.Size(64, 23)
        Me.cboInput23.TabIndex = 8
        '
        'cboClass23
        '
        Me.cboClass23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass23.FormattingEnabled = True
        Me.cboClass23.Location = New System.Drawing.Point(205, 110)
        Me.cboClass23.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass23.Name = "cboClass23"
        Me.cboClass23.Size = New System.Drawing.Size(76, 23)
        Me.cboClass23.TabIndex = 9
        '
        'cboInput22
        '
        Me.cboInput22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput22.FormattingEnabled = True
        Me.cboInput22.Location = New System.Drawing.Point(133, 79)
        Me.cboInput22.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput22.Name = "cboInput22"
        Me.cboInput22.Size = New System.Drawing.Size(64, 23)
        Me.cboInput22.TabIndex = 5
        '
        'cboClass22
        '
        Me.cboClass22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass22.FormattingEnabled = True
        Me.cboClass22.Location = New System.Drawing.Point(205, 79)
        Me.cboClass22.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass22.Name = "cboClass22"
        Me.cboClass22.Size = New System.Drawing.Size(76, 23)
        Me.cboClass22.TabIndex = 6
        '
        'cboInput21
        '
        Me.cboInput21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput21.FormattingEnabled = True
        Me.cboInput21.Location = New System.Drawing.Point(133, 48)
        Me.cboInput21.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput21.Name = "cboInput21"
        Me.cboInput21.Size = New System.Drawing.Size(64, 23)
        Me.cboInput21.TabIndex = 2
        '
        'cboClass21
        '
        Me.cboClass21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass21.FormattingEnabled = True
        Me.cboClass21.Location = New System.Drawing.Point(205, 48)
        Me.cboClass21.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass21.Name = "cboClass21"
        Me.cboClass21.Size = New System.Drawing.Size(76, 23)
        Me.cboClass21.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtGageName55)
        Me.GroupBox3.Controls.Add(Me.txtGageName54)
        Me.GroupBox3.Controls.Add(Me.txtGageName53)
        Me.GroupBox3.Controls.Add(Me.txtGageName52)
        Me.GroupBox3.Controls.Add(Me.txtGageName51)
        Me.GroupBox3.Controls.Add(Me.txtGageName50)
        Me.GroupBox3.Controls.Add(Me.txtGageName49)
        Me.GroupBox3.Controls.Add(Me.txtGageName48)
        Me.GroupBox3.Controls.Add(Me.txtGageName47)
        Me.GroupBox3.Controls.Add(Me.txtGageName46)
        Me.GroupBox3.Controls.Add(Me.txtGageName45)
        Me.GroupBox3.Controls.Add(Me.txtGageName44)
        Me.GroupBox3.Controls.Add(Me.txtGageName43)
        Me.GroupBox3.Controls.Add(Me.txtGageName42)
        Me.GroupBox3.Controls.Add(Me.txtGageName41)
        Me.GroupBox3.Controls.Add(Me.txtCaption3)
        Me.GroupBox3.Controls.Add(Me.cboInput55)
        Me.GroupBox3.Controls.Add(Me.cboClass55)
        Me.GroupBox3.Controls.Add(Me.cboInput54)
        Me.GroupBox3.Controls.Add(Me.cboClass54)
        Me.GroupBox3.Controls.Add(Me.cboInput53)
        Me.GroupBox3.Controls.Add(Me.cboClass53)
        Me.GroupBox3.Controls.Add(Me.cboInput52)
        Me.GroupBox3.Controls.Add(Me.cboClass52)
        Me.GroupBox3.Controls.Add(Me.cboInput51)
        Me.GroupBox3.Controls.Add(Me.cboClass51)
        Me.GroupBox3.Controls.Add(Me.cboInput50)
        Me.GroupBox3.Controls.Add(Me.cboClass50)
        Me.GroupBox3.Controls.Add(Me.cboInput49)
        Me.GroupBox3.Controls.Add(Me.cboClass49)
        Me.GroupBox3.Controls.Add(Me.cboInput48)
        Me.GroupBox3.Controls.Add(Me.cboClass48)
        Me.GroupBox3.Controls.Add(Me.cboInput47)
        Me.GroupBox3.Controls.Add(Me.cboClass47)
        Me.GroupBox3.Controls.Add(Me.cboInput46)
        Me.GroupBox3.Controls.Add(Me.cboClass46)
        Me.GroupBox3.Controls.Add(Me.cboInput45)
        Me.GroupBox3.Controls.Add(Me.cboClass45)
        Me.GroupBox3.Controls.Add(Me.cboInput44)
        Me.GroupBox3.Controls.Add(Me.cboClass44)
        Me.GroupBox3.Controls.Add(Me.cboInput43)
        Me.GroupBox3.Controls.Add(Me.cboClass43)
        Me.GroupBox3.Controls.Add(Me.cboInput42)
        Me.GroupBox3.Controls.Add(Me.cboClass42)
        Me.GroupBox3.Controls.Add(Me.cboInput41)
        Me.GroupBox3.Controls.Add(Me.cboClass41)
        Me.GroupBox3.Location = New System.Drawing.Point(612, 6)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(294, 521)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'txtGageName55
        '
        Me.txtGageName55.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName55.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName55.inpExButtonName = "InpExButton"
        Me.txtGageName55.inpExButtonSize = 0.0!
        Me.txtGageName55.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName55.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName55.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName55.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName55.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName55.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName55.inpExReadOnly = False
        Me.txtGageName55.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName55.inpExTextChange = False
        Me.txtGageName55.inpExValue = "GageName55"
        Me.txtGageName55.Location = New System.Drawing.Point(9, 486)
        Me.txtGageName55.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName55.Name = "txtGageName55"
        Me.txtGageName55.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName55.TabIndex = 43
        '
        'txtGageName54
        '
        Me.txtGageName54.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName54.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName54.inpExButtonName = "InpExButton"
        Me.txtGageName54.inpExButtonSize = 0.0!
        Me.txtGageName54.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName54.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName54.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName54.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName54.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName54.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName54.inpExReadOnly = False
        Me.txtGageName54.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName54.inpExTextChange = False
        Me.txtGageName54.inpExValue = "GageName54"
        Me.txtGageName54.Location = New System.Drawing.Point(9, 454)
        Me.txtGageName54.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName54.Name = "txtGageName54"
        Me.txtGageName54.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName54.TabIndex = 40
        '
        'txtGageName53
        '
        Me.txtGageName53.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName53.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName53.inpExButtonName = "InpExButton"
        Me.txtGageName53.inpExButtonSize = 0.0!
        Me.txtGageName53.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName53.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName53.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName53.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName53.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName53.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName53.inpExReadOnly = False
        Me.txtGageName53.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName53.inpExTextChange = False
        Me.txtGageName53.inpExValue = "GageName53"
        Me.txtGageName53.Location = New System.Drawing.Point(9, 422)
        Me.txtGageName53.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName53.Name = "txtGageName53"
        Me.txtGageName53.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName53.TabIndex = 37
        '
        'txtGageName52
        '
        Me.txtGageName52.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName52.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName52.inpExButtonName = "InpExButton"
        Me.txtGageName52.inpExButtonSize = 0.0!
        Me.txtGageName52.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName52.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName52.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName52.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName52.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName52.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName52.inpExReadOnly = False
        Me.txtGageName52.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName52.inpExTextChange = False
        Me.txtGageName52.inpExValue = "GageName52"
        Me.txtGageName52.Location = New System.Drawing.Point(9, 393)
        Me.txtGageName52.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName52.Name = "txtGageName52"
        Me.txtGageName52.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName52.TabIndex = 34
        '
        'txtGageName51
        '
        Me.txtGageName51.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName51.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName51.inpExButtonName = "InpExButton"
        Me.txtGageName51.inpExButtonSize = 0.0!
        Me.txtGageName51.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName51.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName51.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName51.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName51.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName51.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName51.inpExReadOnly = False
        Me.txtGageName51.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName51.inpExTextChange = False
        Me.txtGageName51.inpExValue = "GageName51"
        Me.txtGageName51.Location = New System.Drawing.Point(9, 360)
        Me.txtGageName51.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName51.Name = "txtGageName51"
        Me.txtGageName51.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName51.TabIndex = 31
        '
        'txtGageName50
        '
        Me.txtGageName50.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName50.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName50.inpExButtonName = "InpExButton"
        Me.txtGageName50.inpExButtonSize = 0.0!
        Me.txtGageName50.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName50.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName50.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName50.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName50.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName50.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName50.inpExReadOnly = False
        Me.txtGageName50.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName50.inpExTextChange = False
        Me.txtGageName50.inpExValue = "GageName50"
        Me.txtGageName50.Location = New System.Drawing.Point(9, 329)
        Me.txtGageName50.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName50.Name = "txtGageName50"
        Me.txtGageName50.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName50.TabIndex = 28
        '
        'txtGageName49
        '
        Me.txtGageName49.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName49.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName49.inpExButtonName = "InpExButton"
        Me.txtGageName49.inpExButtonSize = 0.0!
        Me.txtGageName49.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName49.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName49.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName49.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName49.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName49.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName49.inpExReadOnly = False
        Me.txtGageName49.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName49.inpExTextChange = False
        Me.txtGageName49.inpExValue = "GageName49"
        Me.txtGageName49.Location = New System.Drawing.Point(9, 297)
        Me.txtGageName49.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName49.Name = "txtGageName49"
        Me.txtGageName49.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName49.TabIndex = 25
        '
        'txtGageName48
        '
        Me.txtGageName48.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName48.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName48.inpExButtonName = "InpExButton"
        Me.txtGageName48.inpExButtonSize = 0.0!
        Me.txtGageName48.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName48.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName48.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName48.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName48.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName48.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName48.inpExReadOnly = False
        Me.txtGageName48.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName48.inpExTextChange = False
        Me.txtGageName48.inpExValue = "GageName48"
        Me.txtGageName48.Location = New System.Drawing.Point(9, 266)
        Me.txtGageName48.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName48.Name = "txtGageName48"
        Me.txtGageName48.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName48.TabIndex = 22
        '
        'txtGageName47
        '
        Me.txtGageName47.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName47.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName47.inpExButtonName = "InpExButton"
        Me.txtGageName47.inpExButtonSize = 0.0!
        Me.txtGageName47.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName47.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName47.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName47.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName47.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName47.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName47.inpExReadOnly = False
        Me.txtGageName47.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName47.inpExTextChange = False
        Me.txtGageName47.inpExValue = "GageName47"
        Me.txtGageName47.Location = New System.Drawing.Point(9, 234)
        Me.txtGageName47.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName47.Name = "txtGageName47"
        Me.txtGageName47.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName47.TabIndex = 19
        '
        'txtGageName46
        '
        Me.txtGageName46.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName46.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName46.inpExButtonName = "InpExButton"
        Me.txtGageName46.inpExButtonSize = 0.0!
        Me.txtGageName46.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName46.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName46.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName46.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName46.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName46.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName46.inpExReadOnly = False
        Me.txtGageName46.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName46.inpExTextChange = False
        Me.txtGageName46.inpExValue = "GageName46"
        Me.txtGageName46.Location = New System.Drawing.Point(9, 203)
        Me.txtGageName46.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName46.Name = "txtGageName46"
        Me.txtGageName46.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName46.TabIndex = 16
        '
        'txtGageName45
        '
        Me.txtGageName45.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName45.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName45.inpExButtonName = "InpExButton"
        Me.txtGageName45.inpExButtonSize = 0.0!
        Me.txtGageName45.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName45.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName45.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName45.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName45.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName45.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName45.inpExReadOnly = False
        Me.txtGageName45.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName45.inpExTextChange = False
        Me.txtGageName45.inpExValue = "GageName45"
        Me.txtGageName45.Location = New System.Drawing.Point(9, 172)
        Me.txtGageName45.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName45.Name = "txtGageName45"
        Me.txtGageName45.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName45.TabIndex = 13
        '
        'txtGageName44
        '
        Me.txtGageName44.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName44.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName44.inpExButtonName = "InpExButton"
        Me.txtGageName44.inpExButtonSize = 0.0!
        Me.txtGageName44.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName44.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName44.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName44.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName44.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName44.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName44.inpExReadOnly = False
        Me.txtGageName44.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName44.inpExTextChange = False
        Me.txtGageName44.inpExValue = "GageName44"
        Me.txtGageName44.Location = New System.Drawing.Point(9, 141)
        Me.txtGageName44.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName44.Name = "txtGageName44"
        Me.txtGageName44.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName44.TabIndex = 10
        '
        'txtGageName43
        '
        Me.txtGageName43.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName43.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName43.inpExButtonName = "InpExButton"
        Me.txtGageName43.inpExButtonSize = 0.0!
        Me.txtGageName43.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName43.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName43.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName43.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName43.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName43.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName43.inpExReadOnly = False
        Me.txtGageName43.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName43.inpExTextChange = False
        Me.txtGageName43.inpExValue = "GageName43"
        Me.txtGageName43.Location = New System.Drawing.Point(9, 110)
        Me.txtGageName43.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName43.Name = "txtGageName43"
        Me.txtGageName43.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName43.TabIndex = 7
        '
        'txtGageName42
        '
        Me.txtGageName42.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName42.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName42.inpExButtonName = "InpExButton"
        Me.txtGageName42.inpExButtonSize = 0.0!
        Me.txtGageName42.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName42.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName42.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName42.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName42.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName42.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName42.inpExReadOnly = False
        Me.txtGageName42.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName42.inpExTextChange = False
        Me.txtGageName42.inpExValue = "GageName42"
        Me.txtGageName42.Location = New System.Drawing.Point(9, 79)
        Me.txtGageName42.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName42.Name = "txtGageName42"
        Me.txtGageName42.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName42.TabIndex = 4
        '
        'txtGageName41
        '
        Me.txtGageName41.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName41.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName41.inpExButtonName = "InpExButton"
        Me.txtGageName41.inpExButtonSize = 0.0!
        Me.txtGageName41.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName41.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName41.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName41.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName41.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName41.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName41.inpExReadOnly = False
        Me.txtGageName41.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName41.inpExTextChange = False
        Me.txtGageName41.inpExValue = "GageName41"
        Me.txtGageName41.Location = New System.Drawing.Point(9, 48)
        Me.txtGageName41.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName41.Name = "txtGageName41"
        Me.txtGageName41.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName41.TabIndex = 1
        '
        'txtCaption3
        '
        Me.txtCaption3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCaption3.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCaption3.inpExButtonName = "InpExButton"
        Me.txtCaption3.inpExButtonSize = 0.0!
        Me.txtCaption3.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtCaption3.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCaption3.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCaption3.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtCaption3.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCaption3.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtCaption3.inpExReadOnly = False
        Me.txtCaption3.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtCaption3.inpExTextChange = False
        Me.txtCaption3.inpExValue = "txtCaption3"
        Me.txtCaption3.Location = New System.Drawing.Point(9, 15)
        Me.txtCaption3.Margin = New System.Windows.Forms.Padding(5)
        Me.txtCaption3.Name = "txtCaption3"
        Me.txtCaption3.Size = New System.Drawing.Size(272, 23)
        Me.txtCaption3.TabIndex = 0
        '
        'cboInput55
        '
        Me.cboInput55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput55.FormattingEnabled = True
        Me.cboInput55.Location = New System.Drawing.Point(133, 485)
        Me.cboInput55.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput55.Name = "cboInput55"
        Me.cboInput55.Size = New System.Drawing.Size(64, 23)
        Me.cboInput55.TabIndex = 44
        '
        'cboClass55
        '
        Me.cboClass55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass55.FormattingEnabled = True
        Me.cboClass55.Location = New System.Drawing.Point(205, 485)
        Me.cboClass55.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass55.Name = "cboClass55"
        Me.cboClass55.Size = New System.Drawing.Size(76, 23)
        Me.cboClass55.TabIndex = 45
        '
        'cboInput54
        '
        Me.cboInput54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput54.FormattingEnabled = True
        Me.cboInput54.Location = New System.Drawing.Point(133, 454)
        Me.cboInput54.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput54.Name = "cboInput54"
        Me.cboInput54.Size = New System.Drawing.Size(64, 23)
        Me.cboInput54.TabIndex = 41
        '
        'cboClass54
        '
        Me.cboClass54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass54.FormattingEnabled = True
        Me.cboClass54.Location = New System.Drawing.Point(205, 454)
        Me.cboClass54.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass54.Name = "cboClass54"
        Me.cboClass54.Size = New System.Drawing.Size(76, 23)
        Me.cboClass54.TabIndex = 42
        '
        'cboInput53
        '
        Me.cboInput53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput53.FormattingEnabled = True
        Me.cboInput53.Location = New System.Drawing.Point(133, 422)
        Me.cboInput53.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput53.Name = "cboInput53"
        Me.cboInput53.Size = New System.Drawing.Size(64, 23)
        Me.cboInput53.TabIndex = 38
        '
        'cboClass53
        '
        Me.cboClass53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass53.FormattingEnabled = True
        Me.cboClass53.Location = New System.Drawing.Point(205, 422)
        Me.cboClass53.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass53.Name = "cboClass53"
        Me.cboClass53.Size = New System.Drawing.Size(76, 23)
        Me.cboClass53.TabIndex = 39
        '
        'cboInput52
        '
        Me.cboInput52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput52.FormattingEnabled = True
        Me.cboInput52.Location = New System.Drawing.Point(133, 391)
        Me.cboInput52.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput52.Name = "cboInput52"
        Me.cboInput52.Size = New System.Drawing.Size(64, 23)
        Me.cboInput52.TabIndex = 35
        '
        'cboClass52
        '
        Me.cboClass52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass52.FormattingEnabled = True
        Me.cboClass52.Location = New System.Drawing.Point(205, 391)
        Me.cboClass52.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass52.Name = "cboClass52"
        Me.cboClass52.Size = New System.Drawing.Size(76, 23)
        Me.cboClass52.TabIndex = 36
        '
        'cboInput51
        '
        Me.cboInput51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput51.FormattingEnabled = True
        Me.cboInput51.Location = New System.Drawing.Point(133, 360)
        Me.cboInput51.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput51.Name = "cboInput51"
        Me.cboInput51.Size = New System.Drawing.Size(64, 23)
        Me.cboInput51.TabIndex = 32
        '
        'cboClass51
        '
        Me.cboClass51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass51.FormattingEnabled = True
        Me.cboClass51.Location = New System.Drawing.Point(205, 360)
        Me.cboClass51.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass51.Name = "cboClass51"
        Me.cboClass51.Size = New System.Drawing.Size(76, 23)
        Me.cboClass51.TabIndex = 33
        '
        'cboInput50
        '
        Me.cboInput50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput50.FormattingEnabled = True
        Me.cboInput50.Location = New System.Drawing.Point(133, 329)
        Me.cboInput50.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput50.Name = "cboInput50"
        Me.cboInput50.Size = New System.Drawing.Size(64, 23)
        Me.cboInput50.TabIndex = 29
        '
        'cboClass50
        '
        Me.cboClass50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass50.FormattingEnabled = True
        Me.cboClass50.Location = New System.Drawing.Point(205, 329)
        Me.cboClass50.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass50.Name = "cboClass50"
        Me.cboClass50.Size = New System.Drawing.Size(76, 23)
        Me.cboClass50.TabIndex = 30
        '
        'cboInput49
        '
        Me.cboInput49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput49.FormattingEnabled = True
        Me.cboInput49.Location = New System.Drawing.Point(133, 298)
        Me.cboInput49.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput49.Name = "cboInput49"
        Me.cboInput49.Size = New System.Drawing.Size(64, 23)
        Me.cboInput49.TabIndex = 26
        '
        'cboClass49
        '
        Me.cboClass49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass49.FormattingEnabled = True
        Me.cboClass49.Location = New System.Drawing.Point(205, 298)
        Me.cboClass49.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass49.Name = "cboClass49"
        Me.cboClass49.Size = New System.Drawing.Size(76, 23)
        Me.cboClass49.TabIndex = 27
        '
        'cboInput48
        '
        Me.cboInput48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput48.FormattingEnabled = True
        Me.cboInput48.Location = New System.Drawing.Point(133, 266)
        Me.cboInput48.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput48.Name = "cboInput48"
        Me.cboInput48.Size = New System.Drawing.Size(64, 23)
        Me.cboInput48.TabIndex = 23
        '
        'cboClass48
        '
        Me.cboClass48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass48.FormattingEnabled = True
        Me.cboClass48.Location = New System.Drawing.Point(205, 266)
        Me.cboClass48.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass48.Name = "cboClass48"
        Me.cboClass48.Size = New System.Drawing.Size(76, 23)
        Me.cboClass48.TabIndex = 24
        '
        'cboInput47
        '
        Me.cboInput47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput47.FormattingEnabled = True
        Me.cboInput47.Location = New System.Drawing.Point(133, 235)
        Me.cboInput47.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput47.Name = "cboInput47"
        Me.cboInput47.Size = New System.Drawing.Size(64, 23)
        Me.cboInput47.TabIndex = 20
        '
        'cboClass47
        '
        Me.cboClass47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass47.FormattingEnabled = True
        Me.cboClass47.Location = New System.Drawing.Point(205, 235)
        Me.cboClass47.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass47.Name = "cboClass47"
        Me.cboClass47.Size = New System.Drawing.Size(76, 23)
        Me.cboClass47.TabIndex = 21
        '
        'cboInput46
        '
        Me.cboInput46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput46.FormattingEnabled = True
        Me.cboInput46.Location = New System.Drawing.Point(133, 204)
        Me.cboInput46.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput46.Name = "cboInput46"
        Me.cboInput46.Size = New System.Drawing.Size(64, 23)
        Me.cboInput46.TabIndex = 17
        '
        'cboClass46
        '
        Me.cboClass46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass46.FormattingEnabled = True
        Me.cboClass46.Location = New System.Drawing.Point(205, 204)
        Me.cboClass46.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass46.Name = "cboClass46"
        Me.cboClass46.Size = New System.Drawing.Size(76, 23)
        Me.cboClass46.TabIndex = 18
        '
        'cboInput45
        '
        Me.cboInput45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput45.FormattingEnabled = True
        Me.cboInput45.Location = New System.Drawing.Point(133, 172)
        Me.cboInput45.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput45.Name = "cboInput45"
        Me.cboInput45.Size = New System.Drawing.Size(64, 23)
        Me.cboInput45.TabIndex = 14
        '
        'cboClass45
        '
        Me.cboClass45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass45.FormattingEnabled = True
        Me.cboClass45.Location = New System.Drawing.Point(205, 172)
        Me.cboClass45.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass45.Name = "cboClass45"
        Me.cboClass45.Size = New System.Drawing.Size(76, 23)
        Me.cboClass45.TabIndex = 15
        '
        'cboInput44
        '
        Me.cboInput44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput44.FormattingEnabled = True
        Me.cboInput44.Location = New System.Drawing.Point(133, 141)
        Me.cboInput44.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput44.Name = "cboInput44"
        Me.cboInput44.Size = New System.Drawing.Size(64, 23)
        Me.cboInput44.TabIndex = 11
        '
        'cboClass44
        '
        Me.cboClass44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass44.FormattingEnabled = True
        Me.cboClass44.Location = New System.Drawing.Point(205, 141)
        Me.cboClass44.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass44.Name = "cboClass44"
        Me.cboClass44.Size = New System.Drawing.Size(76, 23)
        Me.cboClass44.TabIndex = 12
        '
        'cboInput43
        '
        Me.cboInput43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput43.FormattingEnabled = True
        Me.cboInput43.Location = New System.Drawing.Point(133, 110)
        Me.cboInput43.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput43.Name = "cboInput43"
        Me.cboInput43.Size = New System.Drawing.Size(64, 23)
        Me.cboInput43.TabIndex = 8
        '
        'cboClass43
        '
        Me.cboClass43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass43.FormattingEnabled = True
        Me.cboClass43.Location = New System.Drawing.Point(205, 110)
        Me.cboClass43.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass43.Name = "cboClass43"
        Me.cboClass43.Size = New System.Drawing.Size(76, 23)
        Me.cboClass43.TabIndex = 9
        '
        'cboInput42
        '
        Me.cboInput42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput42.FormattingEnabled = True
        Me.cboInput42.Location = New System.Drawing.Point(133, 79)
        Me.cboInput42.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput42.Name = "cboInput42"
        Me.cboInput42.Size = New System.Drawing.Size(64, 23)
        Me.cboInput42.TabIndex = 5
        '
        'cboClass42
        '
        Me.cboClass42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass42.FormattingEnabled = True
        Me.cboClass42.Location = New System.Drawing.Point(205, 79)
        Me.cboClass42.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass42.Name = "cboClass42"
        Me.cboClass42.Size = New System.Drawing.Size(76, 23)
        Me.cboClass42.TabIndex = 6
        '
        'cboInput41
        '
        Me.cboInput41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput41.FormattingEnabled = True
        Me.cboInput41.Location = New System.Drawing.Point(133, 48)
        Me.cboInput41.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput41.Name = "cboInput41"
        Me.cboInput41.Size = New System.Drawing.Size(64, 23)
        Me.cboInput41.TabIndex = 2
        '
        'cboClass41
        '
        Me.cboClass41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass41.FormattingEnabled = True
        Me.cboClass41.Location = New System.Drawing.Point(205, 48)
        Me.cboClass41.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass41.Name = "cboClass41"
        Me.cboClass41.Size = New System.Drawing.Size(76, 23)
        Me.cboClass41.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtGageName75)
        Me.GroupBox4.Controls.Add(Me.txtGageName74)
        Me.GroupBox4.Controls.Add(Me.txtGageName73)
        Me.GroupBox4.Controls.Add(Me.txtGageName72)
        Me.GroupBox4.Controls.Add(Me.txtGageName71)
        Me.GroupBox4.Controls.Add(Me.txtGageName70)
        Me.GroupBox4.Controls.Add(Me.txtGageName69)
        Me.GroupBox4.Controls.Add(Me.txtGageName68)
        Me.GroupBox4.Controls.Add(Me.txtGageName67)
        Me.GroupBox4.Controls.Add(Me.txtGageName66)
        Me.GroupBox4.Controls.Add(Me.txtGageName65)
        Me.GroupBox4.Controls.Add(Me.txtGageName64)
        Me.GroupBox4.Controls.Add(Me.txtGageName63)
        Me.GroupBox4.Controls.Add(Me.txtGageName62)
        Me.GroupBox4.Controls.Add(Me.txtGageName61)
        Me.GroupBox4.Controls.Add(Me.txtCaption4)
        Me.GroupBox4.Controls.Add(Me.cboInput75)
        Me.GroupBox4.Controls.Add(Me.cboClass75)
        Me.GroupBox4.Controls.Add(Me.cboInput74)
        Me.GroupBox4.Controls.Add(Me.cboClass74)
        Me.GroupBox4.Controls.Add(Me.cboInput73)
        Me.GroupBox4.Controls.Add(Me.cboClass73)
        Me.GroupBox4.Controls.Add(Me.cboInput72)
        Me.GroupBox4.Controls.Add(Me.cboClass72)
        Me.GroupBox4.Controls.Add(Me.cboInput71)
        Me.GroupBox4.Controls.Add(Me.cboClass71)
        Me.GroupBox4.Controls.Add(Me.cboInput70)
        Me.GroupBox4.Controls.Add(Me.cboClass70)
        Me.GroupBox4.Controls.Add(Me.cboInput69)
        Me.GroupBox4.Controls.Add(Me.cboClass69)
        Me.GroupBox4.Controls.Add(Me.cboInput68)
        Me.GroupBox4.Controls.Add(Me.cboClass68)
        Me.GroupBox4.Controls.Add(Me.cboInput67)
        Me.GroupBox4.Controls.Add(Me.cboClass67)
        Me.GroupBox4.Controls.Add(Me.cboInput66)
        Me.GroupBox4.Controls.Add(Me.cboClass66)
        Me.GroupBox4.Controls.Add(Me.cboInput65)
        Me.GroupBox4.Controls.Add(Me.cboClass65)
        Me.GroupBox4.Controls.Add(Me.cboInput64)
        Me.GroupBox4.Controls.Add(Me.cboClass64)
        Me.GroupBox4.Controls.Add(Me.cboInput63)
        Me.GroupBox4.Controls.Add(Me.cboClass63)
        Me.GroupBox4.Controls.Add(Me.cboInput62)
        Me.GroupBox4.Controls.Add(Me.cboClass62)
        Me.GroupBox4.Controls.Add(Me.cboInput61)
        Me.GroupBox4.Controls.Add(Me.cboClass61)
        Me.GroupBox4.Location = New System.Drawing.Point(914, 6)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(292, 521)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'txtGageName75
        '
        Me.txtGageName75.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName75.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName75.inpExButtonName = "InpExButton"
        Me.txtGageName75.inpExButtonSize = 0.0!
        Me.txtGageName75.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName75.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName75.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName75.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName75.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName75.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName75.inpExReadOnly = False
        Me.txtGageName75.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName75.inpExTextChange = False
        Me.txtGageName75.inpExValue = "GageName75"
        Me.txtGageName75.Location = New System.Drawing.Point(9, 486)
        Me.txtGageName75.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName75.Name = "txtGageName75"
        Me.txtGageName75.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName75.TabIndex = 43
        '
        'txtGageName74
        '
        Me.txtGageName74.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName74.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName74.inpExButtonName = "InpExButton"
        Me.txtGageName74.inpExButtonSize = 0.0!
        Me.txtGageName74.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName74.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName74.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName74.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName74.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName74.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName74.inpExReadOnly = False
        Me.txtGageName74.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName74.inpExTextChange = False
        Me.txtGageName74.inpExValue = "GageName74"
        Me.txtGageName74.Location = New System.Drawing.Point(9, 454)
        Me.txtGageName74.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName74.Name = "txtGageName74"
        Me.txtGageName74.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName74.TabIndex = 40
        '
        'txtGageName73
        '
        Me.txtGageName73.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName73.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName73.inpExButtonName = "InpExButton"
        Me.txtGageName73.inpExButtonSize = 0.0!
        Me.txtGageName73.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName73.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName73.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName73.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName73.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName73.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName73.inpExReadOnly = False
        Me.txtGageName73.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName73.inpExTextChange = False
        Me.txtGageName73.inpExValue = "GageName73"
        Me.txtGageName73.Location = New System.Drawing.Point(8, 422)
        Me.txtGageName73.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName73.Name = "txtGageName73"
        Me.txtGageName73.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName73.TabIndex = 37
        '
        'txtGageName72
        '
        Me.txtGageName72.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName72.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName72.inpExButtonName = "InpExButton"
        Me.txtGageName72.inpExButtonSize = 0.0!
        Me.txtGageName72.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName72.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName72.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName72.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName72.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName72.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName72.inpExReadOnly = False
        Me.txtGageName72.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName72.inpExTextChange = False
        Me.txtGageName72.inpExValue = "GageName72"
        Me.txtGageName72.Location = New System.Drawing.Point(9, 393)
        Me.txtGageName72.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName72.Name = "txtGageName72"
        Me.txtGageName72.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName72.TabIndex = 34
        '
        'txtGageName71
        '
        Me.txtGageName71.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName71.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName71.inpExButtonName = "InpExButton"
        Me.txtGageName71.inpExButtonSize = 0.0!
        Me.txtGageName71.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName71.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName71.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName71.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName71.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName71.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName71.inpExReadOnly = False
        Me.txtGageName71.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName71.inpExTextChange = False
        Me.txtGageName71.inpExValue = "GageName71"
        Me.txtGageName71.Location = New System.Drawing.Point(9, 360)
        Me.txtGageName71.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName71.Name = "txtGageName71"
        Me.txtGageName71.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName71.TabIndex = 31
        '
        'txtGageName70
        '
        Me.txtGageName70.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName70.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName70.inpExButtonName = "InpExButton"
        Me.txtGageName70.inpExButtonSize = 0.0!
        Me.txtGageName70.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName70.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName70.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName70.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName70.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName70.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName70.inpExReadOnly = False
        Me.txtGageName70.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName70.inpExTextChange = False
        Me.txtGageName70.inpExValue = "GageName70"
        Me.txtGageName70.Location = New System.Drawing.Point(9, 329)
        Me.txtGageName70.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName70.Name = "txtGageName70"
        Me.txtGageName70.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName70.TabIndex = 28
        '
        'txtGageName69
        '
        Me.txtGageName69.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName69.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName69.inpExButtonName = "InpExButton"
        Me.txtGageName69.inpExButtonSize = 0.0!
        Me.txtGageName69.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName69.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName69.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName69.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName69.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName69.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName69.inpExReadOnly = False
        Me.txtGageName69.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName69.inpExTextChange = False
        Me.txtGageName69.inpExValue = "GageName69"
        Me.txtGageName69.Location = New System.Drawing.Point(9, 298)
        Me.txtGageName69.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName69.Name = "txtGageName69"
        Me.txtGageName69.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName69.TabIndex = 25
        '
        'txtGageName68
        '
        Me.txtGageName68.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName68.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName68.inpExButtonName = "InpExButton"
        Me.txtGageName68.inpExButtonSize = 0.0!
        Me.txtGageName68.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName68.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName68.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName68.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName68.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName68.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName68.inpExReadOnly = False
        Me.txtGageName68.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName68.inpExTextChange = False
        Me.txtGageName68.inpExValue = "GageName68"
        Me.txtGageName68.Location = New System.Drawing.Point(9, 266)
        Me.txtGageName68.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName68.Name = "txtGageName68"
        Me.txtGageName68.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName68.TabIndex = 22
        '
        'txtGageName67
        '
        Me.txtGageName67.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName67.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName67.inpExButtonName = "InpExButton"
        Me.txtGageName67.inpExButtonSize = 0.0!
        Me.txtGageName67.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName67.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName67.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName67.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName67.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName67.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName67.inpExReadOnly = False
        Me.txtGageName67.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName67.inpExTextChange = False
        Me.txtGageName67.inpExValue = "GageName67"
        Me.txtGageName67.Location = New System.Drawing.Point(9, 235)
        Me.txtGageName67.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName67.Name = "txtGageName67"
        Me.txtGageName67.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName67.TabIndex = 19
        '
        'txtGageName66
        '
        Me.txtGageName66.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName66.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName66.inpExButtonName = "InpExButton"
        Me.txtGageName66.inpExButtonSize = 0.0!
        Me.txtGageName66.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName66.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName66.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName66.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName66.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName66.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName66.inpExReadOnly = False
        Me.txtGageName66.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName66.inpExTextChange = False
        Me.txtGageName66.inpExValue = "GageName66"
        Me.txtGageName66.Location = New System.Drawing.Point(9, 203)
        Me.txtGageName66.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName66.Name = "txtGageName66"
        Me.txtGageName66.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName66.TabIndex = 16
        '
        'txtGageName65
        '
        Me.txtGageName65.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName65.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName65.inpExButtonName = "InpExButton"
        Me.txtGageName65.inpExButtonSize = 0.0!
        Me.txtGageName65.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName65.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName65.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName65.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName65.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName65.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName65.inpExReadOnly = False
        Me.txtGageName65.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName65.inpExTextChange = False
        Me.txtGageName65.inpExValue = "GageName65"
        Me.txtGageName65.Location = New System.Drawing.Point(9, 172)
        Me.txtGageName65.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName65.Name = "txtGageName65"
        Me.txtGageName65.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName65.TabIndex = 13
        '
        'txtGageName64
        '
        Me.txtGageName64.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName64.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName64.inpExButtonName = "InpExButton"
        Me.txtGageName64.inpExButtonSize = 0.0!
        Me.txtGageName64.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName64.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName64.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName64.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName64.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName64.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName64.inpExReadOnly = False
        Me.txtGageName64.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName64.inpExTextChange = False
        Me.txtGageName64.inpExValue = "GageName64"
        Me.txtGageName64.Location = New System.Drawing.Point(9, 141)
        Me.txtGageName64.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName64.Name = "txtGageName64"
        Me.txtGageName64.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName64.TabIndex = 10
        '
        'txtGageName63
        '
        Me.txtGageName63.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName63.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName63.inpExButtonName = "InpExButton"
        Me.txtGageName63.inpExButtonSize = 0.0!
        Me.txtGageName63.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName63.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName63.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName63.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName63.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName63.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName63.inpExReadOnly = False
        Me.txtGageName63.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName63.inpExTextChange = False
        Me.txtGageName63.inpExValue = "GageName63"
        Me.txtGageName63.Location = New System.Drawing.Point(9, 110)
        Me.txtGageName63.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName63.Name = "txtGageName63"
        Me.txtGageName63.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName63.TabIndex = 7
        '
        'txtGageName62
        '
        Me.txtGageName62.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName62.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName62.inpExButtonName = "InpExButton"
        Me.txtGageName62.inpExButtonSize = 0.0!
        Me.txtGageName62.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName62.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName62.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName62.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName62.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName62.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName62.inpExReadOnly = False
        Me.txtGageName62.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName62.inpExTextChange = False
        Me.txtGageName62.inpExValue = "GageName62"
        Me.txtGageName62.Location = New System.Drawing.Point(9, 79)
        Me.txtGageName62.Margin = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.txtGageName62.Name = "txtGageName62"
        Me.txtGageName62.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName62.TabIndex = 4
        '
        'txtGageName61
        '
        Me.txtGageName61.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName61.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtGageName61.inpExButtonName = "InpExButton"
        Me.txtGageName61.inpExButtonSize = 0.0!
        Me.txtGageName61.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtGageName61.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGageName61.inpExInvalidCharacter = New Char(-1) {}
        Me.txtGageName61.inpExLength = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGageName61.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtGageName61.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtGageName61.inpExReadOnly = False
        Me.txtGageName61.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtGageName61.inpExTextChange = False
        Me.txtGageName61.inpExValue = "GageName61"
        Me.txtGageName61.Location = New System.Drawing.Point(9, 48)
        Me.txtGageName61.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.txtGageName61.Name = "txtGageName61"
        Me.txtGageName61.Size = New System.Drawing.Size(117, 23)
        Me.txtGageName61.TabIndex = 1
        '
        'txtCaption4
        '
        Me.txtCaption4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCaption4.inpExButtonColor = System.Drawing.Color.Fuchsia
        Me.txtCaption4.inpExButtonName = "InpExButton"
        Me.txtCaption4.inpExButtonSize = 0.0!
        Me.txtCaption4.inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
        Me.txtCaption4.inpExImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCaption4.inpExInvalidCharacter = New Char(-1) {}
        Me.txtCaption4.inpExLength = New Decimal(New Integer() {200, 0, 0, 65536})
        Me.txtCaption4.inpExMinusNumberColor = System.Drawing.Color.Empty
        Me.txtCaption4.inpExMode = InputEx.InputEx.eInputMode.Text
        Me.txtCaption4.inpExReadOnly = False
        Me.txtCaption4.inpExSelectText = InputEx.InputEx.eSign.NoSelect
        Me.txtCaption4.inpExTextChange = False
        Me.txtCaption4.inpExValue = "txtCaption4"
        Me.txtCaption4.Location = New System.Drawing.Point(9, 15)
        Me.txtCaption4.Margin = New System.Windows.Forms.Padding(5)
        Me.txtCaption4.Name = "txtCaption4"
        Me.txtCaption4.Size = New System.Drawing.Size(272, 23)
        Me.txtCaption4.TabIndex = 0
        '
        'cboInput75
        '
        Me.cboInput75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput75.FormattingEnabled = True
        Me.cboInput75.Location = New System.Drawing.Point(133, 485)
        Me.cboInput75.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput75.Name = "cboInput75"
        Me.cboInput75.Size = New System.Drawing.Size(64, 23)
        Me.cboInput75.TabIndex = 44
        '
        'cboClass75
        '
        Me.cboClass75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass75.FormattingEnabled = True
        Me.cboClass75.Location = New System.Drawing.Point(205, 485)
        Me.cboClass75.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass75.Name = "cboClass75"
        Me.cboClass75.Size = New System.Drawing.Size(76, 23)
        Me.cboClass75.TabIndex = 45
        '
        'cboInput74
        '
        Me.cboInput74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput74.FormattingEnabled = True
        Me.cboInput74.Location = New System.Drawing.Point(133, 454)
        Me.cboInput74.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput74.Name = "cboInput74"
        Me.cboInput74.Size = New System.Drawing.Size(64, 23)
        Me.cboInput74.TabIndex = 41
        '
        'cboClass74
        '
        Me.cboClass74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass74.FormattingEnabled = True
        Me.cboClass74.Location = New System.Drawing.Point(205, 454)
        Me.cboClass74.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass74.Name = "cboClass74"
        Me.cboClass74.Size = New System.Drawing.Size(76, 23)
        Me.cboClass74.TabIndex = 42
        '
        'cboInput73
        '
        Me.cboInput73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput73.FormattingEnabled = True
        Me.cboInput73.Location = New System.Drawing.Point(133, 422)
        Me.cboInput73.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput73.Name = "cboInput73"
        Me.cboInput73.Size = New System.Drawing.Size(64, 23)
        Me.cboInput73.TabIndex = 38
        '
        'cboClass73
        '
        Me.cboClass73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass73.FormattingEnabled = True
        Me.cboClass73.Location = New System.Drawing.Point(205, 422)
        Me.cboClass73.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass73.Name = "cboClass73"
        Me.cboClass73.Size = New System.Drawing.Size(76, 23)
        Me.cboClass73.TabIndex = 39
        '
        'cboInput72
        '
        Me.cboInput72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput72.FormattingEnabled = True
        Me.cboInput72.Location = New System.Drawing.Point(133, 391)
        Me.cboInput72.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput72.Name = "cboInput72"
        Me.cboInput72.Size = New System.Drawing.Size(64, 23)
        Me.cboInput72.TabIndex = 35
        '
        'cboClass72
        '
        Me.cboClass72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass72.FormattingEnabled = True
        Me.cboClass72.Location = New System.Drawing.Point(205, 391)
        Me.cboClass72.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass72.Name = "cboClass72"
        Me.cboClass72.Size = New System.Drawing.Size(76, 23)
        Me.cboClass72.TabIndex = 36
        '
        'cboInput71
        '
        Me.cboInput71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput71.FormattingEnabled = True
        Me.cboInput71.Location = New System.Drawing.Point(133, 360)
        Me.cboInput71.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput71.Name = "cboInput71"
        Me.cboInput71.Size = New System.Drawing.Size(64, 23)
        Me.cboInput71.TabIndex = 32
        '
        'cboClass71
        '
        Me.cboClass71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass71.FormattingEnabled = True
        Me.cboClass71.Location = New System.Drawing.Point(205, 360)
        Me.cboClass71.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass71.Name = "cboClass71"
        Me.cboClass71.Size = New System.Drawing.Size(76, 23)
        Me.cboClass71.TabIndex = 33
        '
        'cboInput70
        '
        Me.cboInput70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput70.FormattingEnabled = True
        Me.cboInput70.Location = New System.Drawing.Point(133, 329)
        Me.cboInput70.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput70.Name = "cboInput70"
        Me.cboInput70.Size = New System.Drawing.Size(64, 23)
        Me.cboInput70.TabIndex = 29
        '
        'cboClass70
        '
        Me.cboClass70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass70.FormattingEnabled = True
        Me.cboClass70.Location = New System.Drawing.Point(205, 329)
        Me.cboClass70.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass70.Name = "cboClass70"
        Me.cboClass70.Size = New System.Drawing.Size(76, 23)
        Me.cboClass70.TabIndex = 30
        '
        'cboInput69
        '
        Me.cboInput69.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput69.FormattingEnabled = True
        Me.cboInput69.Location = New System.Drawing.Point(133, 298)
        Me.cboInput69.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput69.Name = "cboInput69"
        Me.cboInput69.Size = New System.Drawing.Size(64, 23)
        Me.cboInput69.TabIndex = 26
        '
        'cboClass69
        '
        Me.cboClass69.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass69.FormattingEnabled = True
        Me.cboClass69.Location = New System.Drawing.Point(205, 298)
        Me.cboClass69.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass69.Name = "cboClass69"
        Me.cboClass69.Size = New System.Drawing.Size(76, 23)
        Me.cboClass69.TabIndex = 27
        '
        'cboInput68
        '
        Me.cboInput68.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput68.FormattingEnabled = True
        Me.cboInput68.Location = New System.Drawing.Point(133, 266)
        Me.cboInput68.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput68.Name = "cboInput68"
        Me.cboInput68.Size = New System.Drawing.Size(64, 23)
        Me.cboInput68.TabIndex = 23
        '
        'cboClass68
        '
        Me.cboClass68.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass68.FormattingEnabled = True
        Me.cboClass68.Location = New System.Drawing.Point(205, 266)
        Me.cboClass68.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass68.Name = "cboClass68"
        Me.cboClass68.Size = New System.Drawing.Size(76, 23)
        Me.cboClass68.TabIndex = 24
        '
        'cboInput67
        '
        Me.cboInput67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput67.FormattingEnabled = True
        Me.cboInput67.Location = New System.Drawing.Point(133, 235)
        Me.cboInput67.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput67.Name = "cboInput67"
        Me.cboInput67.Size = New System.Drawing.Size(64, 23)
        Me.cboInput67.TabIndex = 20
        '
        'cboClass67
        '
        Me.cboClass67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass67.FormattingEnabled = True
        Me.cboClass67.Location = New System.Drawing.Point(205, 235)
        Me.cboClass67.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass67.Name = "cboClass67"
        Me.cboClass67.Size = New System.Drawing.Size(76, 23)
        Me.cboClass67.TabIndex = 21
        '
        'cboInput66
        '
        Me.cboInput66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput66.FormattingEnabled = True
        Me.cboInput66.Location = New System.Drawing.Point(133, 204)
        Me.cboInput66.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput66.Name = "cboInput66"
        Me.cboInput66.Size = New System.Drawing.Size(64, 23)
        Me.cboInput66.TabIndex = 17
        '
        'cboClass66
        '
        Me.cboClass66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass66.FormattingEnabled = True
        Me.cboClass66.Location = New System.Drawing.Point(205, 204)
        Me.cboClass66.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass66.Name = "cboClass66"
        Me.cboClass66.Size = New System.Drawing.Size(76, 23)
        Me.cboClass66.TabIndex = 18
        '
        'cboInput65
        '
        Me.cboInput65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput65.FormattingEnabled = True
        Me.cboInput65.Location = New System.Drawing.Point(133, 172)
        Me.cboInput65.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput65.Name = "cboInput65"
        Me.cboInput65.Size = New System.Drawing.Size(64, 23)
        Me.cboInput65.TabIndex = 14
        '
        'cboClass65
        '
        Me.cboClass65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass65.FormattingEnabled = True
        Me.cboClass65.Location = New System.Drawing.Point(205, 172)
        Me.cboClass65.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass65.Name = "cboClass65"
        Me.cboClass65.Size = New System.Drawing.Size(76, 23)
        Me.cboClass65.TabIndex = 15
        '
        'cboInput64
        '
        Me.cboInput64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput64.FormattingEnabled = True
        Me.cboInput64.Location = New System.Drawing.Point(133, 141)
        Me.cboInput64.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput64.Name = "cboInput64"
        Me.cboInput64.Size = New System.Drawing.Size(64, 23)
        Me.cboInput64.TabIndex = 11
        '
        'cboClass64
        '
        Me.cboClass64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass64.FormattingEnabled = True
        Me.cboClass64.Location = New System.Drawing.Point(205, 141)
        Me.cboClass64.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass64.Name = "cboClass64"
        Me.cboClass64.Size = New System.Drawing.Size(76, 23)
        Me.cboClass64.TabIndex = 12
        '
        'cboInput63
        '
        Me.cboInput63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput63.FormattingEnabled = True
        Me.cboInput63.Location = New System.Drawing.Point(133, 110)
        Me.cboInput63.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput63.Name = "cboInput63"
        Me.cboInput63.Size = New System.Drawing.Size(64, 23)
        Me.cboInput63.TabIndex = 8
        '
        'cboClass63
        '
        Me.cboClass63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass63.FormattingEnabled = True
        Me.cboClass63.Location = New System.Drawing.Point(205, 110)
        Me.cboClass63.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass63.Name = "cboClass63"
        Me.cboClass63.Size = New System.Drawing.Size(76, 23)
        Me.cboClass63.TabIndex = 9
        '
        'cboInput62
        '
        Me.cboInput62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput62.FormattingEnabled = True
        Me.cboInput62.Location = New System.Drawing.Point(133, 79)
        Me.cboInput62.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput62.Name = "cboInput62"
        Me.cboInput62.Size = New System.Drawing.Size(64, 23)
        Me.cboInput62.TabIndex = 5
        '
        'cboClass62
        '
        Me.cboClass62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass62.FormattingEnabled = True
        Me.cboClass62.Location = New System.Drawing.Point(205, 79)
        Me.cboClass62.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass62.Name = "cboClass62"
        Me.cboClass62.Size = New System.Drawing.Size(76, 23)
        Me.cboClass62.TabIndex = 6
        '
        'cboInput61
        '
        Me.cboInput61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInput61.FormattingEnabled = True
        Me.cboInput61.Location = New System.Drawing.Point(133, 48)
        Me.cboInput61.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInput61.Name = "cboInput61"
        Me.cboInput61.Size = New System.Drawing.Size(64, 23)
        Me.cboInput61.TabIndex = 2
        '
        'cboClass61
        '
        Me.cboClass61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass61.FormattingEnabled = True
        Me.cboClass61.Location = New System.Drawing.Point(205, 48)
        Me.cboClass61.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass61.Name = "cboClass61"
        Me.cboClass61.Size = New System.Drawing.Size(76, 23)
        Me.cboClass61.TabIndex = 3
        '
        'frmGageSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1207, 530)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGageSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "寸法設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
