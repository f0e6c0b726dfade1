Option Strict Off
Option Explicit On

Partial Public Class frmGageSetup
    Inherits System.Windows.Forms.Form

	Private blnDataChanged As Boolean
	Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

		' ProductName is the product name of the assembly that defines the active control, so this
		' tells the custom grid and input controls apart from standard ones.
		Dim strProductName As String = Me.ActiveControl.ProductName

		Select Case e.KeyCode
			' These ranges cover letters, digits, keypad keys and operators, OEM punctuation and
			' the IME ProcessKey code. Enter is in none of them, so it falls through to the check
			' below.
			Case System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.A To System.Windows.Forms.Keys.Z, System.Windows.Forms.Keys.NumPad0 To System.Windows.Forms.Keys.Divide, System.Windows.Forms.Keys.Oem1 To System.Windows.Forms.Keys.ProcessKey, System.Windows.Forms.Keys.D0 To System.Windows.Forms.Keys.D9
				blnDataChanged = True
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
				e.Handled = True
			End If
		End If

	End Sub

	Private Sub frmGageSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Me.Cursor = Cursors.WaitCursor
		basInpexControlInvalidCharacterSet(Me)
		subControlInit(Me)
		' This is reset after the controls are initialised, so any SelectedIndexChanged raised
		' during initialisation does not leave the form marked as changed.
		blnDataChanged = False
		Me.Cursor = Cursors.Default

	End Sub

    Private Sub cboInput1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    Private Sub cboClass1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    Private Sub cboInput2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboInput28.SelectedIndexChanged, cboInput27.SelectedIndexChanged, cboInput26.SelectedIndexChanged, cboInput25.SelectedIndexChanged, cboInput24.SelectedIndexChanged, cboInput23.SelectedIndexChanged, cboInput22.SelectedIndexChanged, cboInput21.SelectedIndexChanged
        ' Any change of selection sets the flag, including one made from code, not only one made
        ' by the user.
        blnDataChanged = True
    End Sub

    Private Sub cboClass2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboClass28.SelectedIndexChanged, cboClass27.SelectedIndexChanged, cboClass26.SelectedIndexChanged, cboClass25.SelectedIndexChanged, cboClass24.SelectedIndexChanged, cboClass23.SelectedIndexChanged, cboClass22.SelectedIndexChanged, cboClass21.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    Private Sub cboInput3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboInput55.SelectedIndexChanged, cboInput54.SelectedIndexChanged, cboInput53.SelectedIndexChanged, cboInput52.SelectedIndexChanged, cboInput51.SelectedIndexChanged, _
                cboInput50.SelectedIndexChanged, cboInput49.SelectedIndexChanged, cboInput48.SelectedIndexChanged, cboInput47.SelectedIndexChanged, cboInput46.SelectedIndexChanged, _
                cboInput45.SelectedIndexChanged, cboInput44.SelectedIndexChanged, cboInput43.SelectedIndexChanged, cboInput42.SelectedIndexChanged, cboInput41.SelectedIndexChanged

        blnDataChanged = True
    End Sub

    Private Sub cboClass3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboClass55.SelectedIndexChanged, cboClass54.SelectedIndexChanged, cboClass53.SelectedIndexChanged, cboClass52.SelectedIndexChanged, cboClass51.SelectedIndexChanged, _
                cboClass50.SelectedIndexChanged, cboClass49.SelectedIndexChanged, cboClass48.SelectedIndexChanged, cboClass47.SelectedIndexChanged, cboClass46.SelectedIndexChanged, _
                cboClass45.SelectedIndexChanged, cboClass44.SelectedIndexChanged, cboClass43.SelectedIndexChanged, cboClass42.SelectedIndexChanged, cboClass41.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    Private Sub cboInput4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboInput75.SelectedIndexChanged, cboInput74.SelectedIndexChanged, cboInput73.SelectedIndexChanged, cboInput72.SelectedIndexChanged, cboInput71.SelectedIndexChanged, _
                cboInput70.SelectedIndexChanged, cboInput69.SelectedIndexChanged, cboInput68.SelectedIndexChanged, cboInput67.SelectedIndexChanged, cboInput66.SelectedIndexChanged, _
                cboInput65.SelectedIndexChanged, cboInput64.SelectedIndexChanged, cboInput63.SelectedIndexChanged, cboInput62.SelectedIndexChanged, cboInput61.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    Private Sub cboClass4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboClass75.SelectedIndexChanged, cboClass74.SelectedIndexChanged, cboClass73.SelectedIndexChanged, cboClass72.SelectedIndexChanged, cboClass71.SelectedIndexChanged, _
                cboClass70.SelectedIndexChanged, cboClass69.SelectedIndexChanged, cboClass68.SelectedIndexChanged, cboClass67.SelectedIndexChanged, cboClass66.SelectedIndexChanged, _
                cboClass65.SelectedIndexChanged, cboClass64.SelectedIndexChanged, cboClass63.SelectedIndexChanged, cboClass62.SelectedIndexChanged, cboClass61.SelectedIndexChanged
        blnDataChanged = True
    End Sub


End Class
