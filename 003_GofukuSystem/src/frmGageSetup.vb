Option Strict Off
Option Explicit On

Partial Public Class frmGageSetup
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Raised by editing keys and by any combo selection change, cleared at the end of Load, and
	''' read in FormClosing to decide whether to offer saving. It is never cleared after a save, but
	''' a successful save lets the form close anyway.
	''' </summary>
	Private blnDataChanged As Boolean
	Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

		' ProductName is the product name of the assembly that defines the active control, so this
		' tells the custom grid and input controls apart from standard ones.
		Dim strProductName As String = Me.ActiveControl.ProductName

		Select Case e.KeyCode
			' These ranges cover letters, digits, keypad keys and operators, OEM punctuation and
			' the IME ProcessKey code. Enter is in none of them, so it falls through to the check
			' below.
			Case System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.A To System.Windows.Forms.Keys.Z, System.Windows.Forms.Keys.NumPad0 To System.Windows.Forms.Keys.Divide, System.Windows.Forms.Keys.Oem1 To System.Windows.Forms.Keys.ProcessKey, System.Windows.Forms.Keys.D0 To System.Windows.Forms.Keys.D9
				' The flag is raised on key down, before the control has acted on the key, so
				' pressing Delete in an already empty field still counts as a change.
				blnDataChanged = True
				' e.Handled stays False here, so the key still reaches the active control and
				' edits it normally.
				Exit Sub
		End Select

		If e.KeyCode = Keys.Enter Then
			' Grid, custom input and unnamed controls keep Enter unhandled so they can process it
			' themselves.
			If strProductName = "KsGrid" Then
				e.Handled = False
			ElseIf strProductName = "NewInput" Then
				e.Handled = False
			ElseIf Me.ActiveControl.Name = "" Then
				e.Handled = False
			Else
				' Arguments are forward, tab stops only, nested controls, and wrap, so Enter on
				' the last field goes back to the first.
				Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
				' Marking Enter handled keeps the control that is losing focus from also
				' processing the key.
				e.Handled = True
			End If
		End If

	End Sub

	''' <summary>
	''' Order matters: the character restrictions are applied to the controls first, then the values
	''' are loaded, and only then is the change flag cleared.
	''' </summary>
	Private Sub frmGageSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Me.Cursor = Cursors.WaitCursor
		basInpexControlInvalidCharacterSet(Me)
		' Fills every caption, name and combo from usrGage, which raises SelectedIndexChanged on
		' the combos and so sets blnDataChanged.
		subControlInit(Me)
		' This is reset after the controls are initialised, so any SelectedIndexChanged raised
		' during initialisation does not leave the form marked as changed.
		blnDataChanged = False
		Me.Cursor = Cursors.Default

	End Sub

    ''' <summary>
    ''' The eight SelectedIndexChanged handlers differ only in which group of 15 combos they cover.
    ''' This one covers the input combos of group 1, numbers 1 to 15.
    ''' </summary>
    Private Sub cboInput1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboInput15.SelectedIndexChanged, cboInput14.SelectedIndexChanged, cboInput13.SelectedIndexChanged, cboInput12.SelectedIndexChanged, cboInput11.SelectedIndexChanged, _
                cboInput10.SelectedIndexChanged, cboInput9.SelectedIndexChanged, cboInput8.SelectedIndexChanged, cboInput7.SelectedIndexChanged, cboInput6.SelectedIndexChanged, _
                cboInput5.SelectedIndexChanged, cboInput4.SelectedIndexChanged, cboInput3.SelectedIndexChanged, cboInput2.SelectedIndexChanged, cboInput1.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Class combos of group 1, numbers 1 to 15.
    ''' </summary>
    Private Sub cboClass1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboClass15.SelectedIndexChanged, cboClass14.SelectedIndexChanged, cboClass13.SelectedIndexChanged, cboClass12.SelectedIndexChanged, cboClass11.SelectedIndexChanged, _
                cboClass10.SelectedIndexChanged, cboClass9.SelectedIndexChanged, cboClass8.SelectedIndexChanged, cboClass7.SelectedIndexChanged, cboClass6.SelectedIndexChanged, _
                cboClass5.SelectedIndexChanged, cboClass4.SelectedIndexChanged, cboClass3.SelectedIndexChanged, cboClass2.SelectedIndexChanged, cboClass1.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Input combos of group 2, numbers 21 to 35.
    ''' </summary>
    Private Sub cboInput2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboInput35.SelectedIndexChanged, cboInput34.SelectedIndexChanged, cboInput33.SelectedIndexChanged, cboInput32.SelectedIndexChanged, cboInput31.SelectedIndexChanged, cboInput30.SelectedIndexChanged, cboInput29.SelectedIndexChanged, cboInput28.SelectedIndexChanged, cboInput27.SelectedIndexChanged, cboInput26.SelectedIndexChanged, cboInput25.SelectedIndexChanged, cboInput24.SelectedIndexChanged, cboInput23.SelectedIndexChanged, cboInput22.SelectedIndexChanged, cboInput21.SelectedIndexChanged
        ' Any change of selection sets the flag, including one made from code, not only one made
        ' by the user.
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Class combos of group 2, numbers 21 to 35.
    ''' </summary>
    Private Sub cboClass2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboClass35.SelectedIndexChanged, cboClass34.SelectedIndexChanged, cboClass33.SelectedIndexChanged, cboClass32.SelectedIndexChanged, cboClass31.SelectedIndexChanged, cboClass30.SelectedIndexChanged, cboClass29.SelectedIndexChanged, cboClass28.SelectedIndexChanged, cboClass27.SelectedIndexChanged, cboClass26.SelectedIndexChanged, cboClass25.SelectedIndexChanged, cboClass24.SelectedIndexChanged, cboClass23.SelectedIndexChanged, cboClass22.SelectedIndexChanged, cboClass21.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Input combos of group 3, numbers 41 to 55.
    ''' </summary>
    Private Sub cboInput3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboInput55.SelectedIndexChanged, cboInput54.SelectedIndexChanged, cboInput53.SelectedIndexChanged, cboInput52.SelectedIndexChanged, cboInput51.SelectedIndexChanged, _
                cboInput50.SelectedIndexChanged, cboInput49.SelectedIndexChanged, cboInput48.SelectedIndexChanged, cboInput47.SelectedIndexChanged, cboInput46.SelectedIndexChanged, _
                cboInput45.SelectedIndexChanged, cboInput44.SelectedIndexChanged, cboInput43.SelectedIndexChanged, cboInput42.SelectedIndexChanged, cboInput41.SelectedIndexChanged

        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Class combos of group 3, numbers 41 to 55.
    ''' </summary>
    Private Sub cboClass3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboClass55.SelectedIndexChanged, cboClass54.SelectedIndexChanged, cboClass53.SelectedIndexChanged, cboClass52.SelectedIndexChanged, cboClass51.SelectedIndexChanged, _
                cboClass50.SelectedIndexChanged, cboClass49.SelectedIndexChanged, cboClass48.SelectedIndexChanged, cboClass47.SelectedIndexChanged, cboClass46.SelectedIndexChanged, _
                cboClass45.SelectedIndexChanged, cboClass44.SelectedIndexChanged, cboClass43.SelectedIndexChanged, cboClass42.SelectedIndexChanged, cboClass41.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Input combos of group 4, numbers 61 to 75.
    ''' </summary>
    Private Sub cboInput4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboInput75.SelectedIndexChanged, cboInput74.SelectedIndexChanged, cboInput73.SelectedIndexChanged, cboInput72.SelectedIndexChanged, cboInput71.SelectedIndexChanged, _
                cboInput70.SelectedIndexChanged, cboInput69.SelectedIndexChanged, cboInput68.SelectedIndexChanged, cboInput67.SelectedIndexChanged, cboInput66.SelectedIndexChanged, _
                cboInput65.SelectedIndexChanged, cboInput64.SelectedIndexChanged, cboInput63.SelectedIndexChanged, cboInput62.SelectedIndexChanged, cboInput61.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Class combos of group 4, numbers 61 to 75.
    ''' </summary>
    Private Sub cboClass4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboClass75.SelectedIndexChanged, cboClass74.SelectedIndexChanged, cboClass73.SelectedIndexChanged, cboClass72.SelectedIndexChanged, cboClass71.SelectedIndexChanged, _
                cboClass70.SelectedIndexChanged, cboClass69.SelectedIndexChanged, cboClass68.SelectedIndexChanged, cboClass67.SelectedIndexChanged, cboClass66.SelectedIndexChanged, _
                cboClass65.SelectedIndexChanged, cboClass64.SelectedIndexChanged, cboClass63.SelectedIndexChanged, cboClass62.SelectedIndexChanged, cboClass61.SelectedIndexChanged
        blnDataChanged = True
    End Sub


    ''' <summary>
    ''' Only the selected index is stored, as one digit, so the order of these entries decides the
    ''' meaning of saved data. Reordering them would remap existing rows.
    ''' </summary>
    Private ReadOnly strInputList() As String = {"未使用", "使用"}                             'InputNの1文字(0/1)
    ''' <summary>
    ''' The stored class digit 0 to 3 is the index into this array, so the same ordering rule
    ''' applies as for strInputList.
    ''' </summary>
    Private ReadOnly strClassList() As String = {"寸法", "型紙", "広巾・バチ広", "腹幅・幅"}  'ClassNの1文字(frmUserGageのコンボの種類)

    ''' <summary>
    ''' 4つの見出しと4×15の寸法名・入力区分・分類をusrGage(T_GageEnviron)から画面にセットする。
    ''' 欄の番号はfrmUserGageと同じく群ごとに20ずつ進む(1-15, 21-35, 41-55, 61-75)。
    ''' </summary>
    Private Sub subControlInit(ByVal frm As Form)
        ' Each row is one group. The columns are caption, the packed names, the packed input
        ' digits and the packed class digits.
        Dim strGage(,) As String = {{usrGage.strCaption1, usrGage.strName1, usrGage.strInput1, usrGage.strClass1},
                                    {usrGage.strCaption2, usrGage.strName2, usrGage.strInput2, usrGage.strClass2},
                                    {usrGage.strCaption3, usrGage.strName3, usrGage.strInput3, usrGage.strClass3},
                                    {usrGage.strCaption4, usrGage.strName4, usrGage.strInput4, usrGage.strClass4}}

        For intIndex As Short = 0 To 3
            ' Controls are looked up by name. GroupBoxN sits directly on the form and the other
            ' controls sit inside it, so renaming a designer control makes CType yield Nothing and
            ' the next access fails.
            Dim gbo As GroupBox = CType(frm.Controls("GroupBox" & (intIndex + 1)), GroupBox)
            CType(gbo.Controls("txtCaption" & (intIndex + 1)), InputEx.InputEx).inpExValue = strGage(intIndex, 0)
            For intGageIdx As Short = 1 To 15
                ' Numbers advance by 20 per group. For example, intIndex 2 and intGageIdx 3 give
                ' 43, so the controls are txtGageName43, cboInput43 and cboClass43.
                Dim intNo As Integer = intIndex * 20 + intGageIdx
                ' Width 10 here matches the 10-character padding that subDataSave writes, and
                ' width 1 below matches its one-digit codes.
                CType(gbo.Controls("txtGageName" & intNo), InputEx.InputEx).inpExValue = fncStringSeparateValueGet(intGageIdx, 10, strGage(intIndex, 1))
                ' Only the digit "1" selects "使用". Any other digit, and an empty field, selects
                ' index 0.
                basComboboxItemSet(CType(gbo.Controls("cboInput" & intNo), ComboBox), IIf(fncStringSeparateValueGet(intGageIdx, 1, strGage(intIndex, 2)) = "1", 1, 0), strInputList)
                ' The class digit is converted to a number and used as the selected index into
                ' strClassList.
                basComboboxItemSet(CType(gbo.Controls("cboClass" & intNo), ComboBox), fncNumericConvert(fncStringSeparateValueGet(intGageIdx, 1, strGage(intIndex, 3))), strClassList)
            Next
        Next
    End Sub

    ''' <summary>
    ''' 画面の内容をT_GageEnviron(1行だけ)に書く。名前は10文字ずつ、区分は1文字ずつ15欄をつなぐ。
    ''' 戻値：True=エラー
    ''' </summary>
    Private Function subDataSave() As Boolean
        ' Declaring (15) gives 16 slots, indices 0 to 15, one for each parameter @p0 to @p15.
        Dim objValues(15) As Object

        For intIndex As Short = 0 To 3
            Dim gbo As GroupBox = CType(Me.Controls("GroupBox" & (intIndex + 1)), GroupBox)
            Dim strName As String = "", strInput As String = "", strClass As String = ""
            For intGageIdx As Short = 1 To 15
                Dim intNo As Integer = intIndex * 20 + intGageIdx
                ' Names are padded with spaces or cut to exactly 10 characters, so 15 fields
                ' always make 150 characters and each field keeps its position. A 12-character
                ' name loses its last 2 characters.
                strName &= CType(gbo.Controls("txtGageName" & intNo), InputEx.InputEx).inpExValue.PadRight(10).Substring(0, 10)
                ' Math.Max turns SelectedIndex -1 (no selection) into "0". Both lists have fewer
                ' than 10 items, so each field is one digit and each string is 15 characters.
                strInput &= Math.Max(CType(gbo.Controls("cboInput" & intNo), ComboBox).SelectedIndex, 0).ToString
                strClass &= Math.Max(CType(gbo.Controls("cboClass" & intNo), ComboBox).SelectedIndex, 0).ToString
            Next
            ' Group k takes slots 4k to 4k+3. For example, intIndex 2 fills @p8 to @p11, which the
            ' SQL binds to Caption3, Name3, Input3 and Class3.
            objValues(intIndex * 4) = CType(gbo.Controls("txtCaption" & (intIndex + 1)), InputEx.InputEx).inpExValue
            objValues(intIndex * 4 + 1) = strName
            objValues(intIndex * 4 + 2) = strInput
            objValues(intIndex * 4 + 3) = strClass
        Next

        ' The caller treats a True result from pglParameterExcute as failure: the transaction is
        ' rolled back and True is passed up as the error flag.
        Call pglBeginTransaction(Cnn)
        ' The UPDATE has no WHERE clause, so it writes to every row of T_GageEnviron.
        If pglParameterExcute("UPDATE T_GageEnviron SET Caption1=@p0, Name1=@p1, Input1=@p2, Class1=@p3, Caption2=@p4, Name2=@p5, Input2=@p6, Class2=@p7, " _
                & "Caption3=@p8, Name3=@p9, Input3=@p10, Class3=@p11, Caption4=@p12, Name4=@p13, Input4=@p14, Class4=@p15;", objValues) Then
            Call pglRollbackTransaction(Cnn)
            Return True
        End If
        Call pglCommitTransaction(Cnn)
        Return False
    End Function

    ''' <summary>
    ''' 変更があればfrmSaveで確認し、保存したらusrGageを読み直す(frmUserGageが新しい名前を使う)。
    ''' </summary>
    Private Sub frmGageSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Without any change the form closes without asking.
        If blnDataChanged = False Then Exit Sub

        Using frmTmp As Form = New frmSave()
            frmTmp.Tag = vbTab & "True" & vbTab & "False"
            ' OK saves and Cancel keeps the form open. Any other result falls through with
            ' e.Cancel left False, so the form closes without saving.
            Select Case frmTmp.ShowDialog(Me)
                Case DialogResult.OK
                    ' When the save fails the form stays open, so the user's edits are not lost.
                    If subDataSave() Then
                        e.Cancel = True
                    Else
                        ' usrGage is reloaded only after a successful commit, so it always
                        ' reflects what was actually written.
                        basGageEnvironRead()
                    End If
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End Using
    End Sub

End Class
