' Lets the user choose a customer or supplier code range and a date range for a ledger printout,
' then passes the choice back to the owner form. On load it reads the process name, default code
' and default name from its Tag, sets the captions and prefills the range from the table's lowest
' and highest codes and from the company period. Typed codes are checked by a name lookup when the
' field is validated. The picker dialog fills a code through this form's Tag. OK writes a
' tab-separated result to the owner's Tag.
Imports GofukuSystem.basGofukuSystem

Public Class frmLedgerPrint

    '---------------------------------------------------------------------------
    '   Module Name     : 帳票選択
    '   Farm Name       : frmLedgerPrint.frm
    '
    '   Parameters      : なし
    '   Return Value    : なし
    '
    '   Creation Date   : 2009.07.01
    '---------------------------------------------------------------------------
    '   Vr.             : 2009.07.01    :   Visual Basic 2005
    '---------------------------------------------------------------------------
    Private clsSearch As New clsSearch                                              'マスタ検索(クラス)
    ''' <summary>
    ''' Buffers filled by the clsSearch lookups; Validating reads the name from whichever one
    ''' matches strProcess.
    ''' </summary>
    Private usrSupplier As clsSearch.usrSupplierTag = Nothing                       '仕入先(構造体)
    Private usrUser As clsSearch.usrUserTag = Nothing                               '固定客(構造体)
    ''' <summary>
    ''' First field of the incoming Tag; "売上元帳" selects customers, and any other value selects
    ''' suppliers, in every method below.
    ''' </summary>
    Private strProcess As String
    ''' <summary>
    ''' Second field of the incoming Tag; when optDefault is chosen it becomes both the start and
    ''' the end code.
    ''' </summary>
    Private strDefaultCode As String = ""

    '---------------------------------------------------------------------------
    '   Function   : 範囲指定チェック
    '---------------------------------------------------------------------------
    Private Function subUserNameSearch(ByVal strUserCode As String) As Boolean

        ' Returns True only when the search call returns True, which is treated as failure: the
        ' user is warned and the caller rejects the input.
        Dim blnDialog As Boolean = False

        Select Case strProcess

            Case "売上元帳"
                If clsSearch.fncUserSearch(strUserCode, usrUser) Then       '固定客の検索
                    MessageBox.Show("得意先の検索に失敗しました。", strProcess, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    blnDialog = True
                End If

            Case Else
                ' Supplier codes go through CInt, so a non-numeric code raises an exception
                ' instead of showing this warning.
                If clsSearch.fncSupplierSearch(CInt(strUserCode), usrSupplier) Then '仕入先の検索
                    MessageBox.Show("仕入先の検索に失敗しました。", strProcess, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    blnDialog = True
                End If

        End Select

        Return blnDialog

    End Function

    'キーダウン
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Controls whose ProductName is KsGrid or NewInput keep their own Enter handling; for
        ' other named controls, Enter moves focus forward like Tab.
        Dim strProductName As String = Me.ActiveControl.ProductName

        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = False
                Select Case strProductName
                    Case "KsGrid", "NewInput"

                    Case Else
                        If Me.ActiveControl.Name <> "" Then
                            SelectNextControl(Me.ActiveControl, True, True, True, True)
                            e.Handled = True
                        End If
                End Select
        End Select


    End Sub

    Private Sub frmList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form as it closes, so nothing should read its controls after Close.
        Me.Dispose()
    End Sub

    Private Sub frmLedgerPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strWork() As String
        Dim usrWork As basGofukuSystem.usrTableMinMaxTag

        ' Expected Tag layout is process, default code and default name, separated by tabs;
        ' strWork(2) is read only when the code is non-empty.
        strWork = Split(Me.Tag, vbTab)

        strProcess = strWork(0)

        'タイトルを修正
        Me.Text = strProcess & "印刷"

        '画面上の情報を設定
        strDefaultCode = strWork(1)

        ' With no default code, the default option is disabled and range mode is forced.
        If strWork(1).Length <> 0 Then
            lblDefaultName.Text = strWork(2)
            optDefault.Enabled = True
            optDefault.Checked = True
        Else
            lblDefaultName.Text = ""
            optDefault.Enabled = False
            optRenge.Checked = True
        End If

        Select Case strProcess
            Case "売上元帳"
                'ラベルタイトルのステータスを設定
                lblCaption.Text = "得意先"
                optDefault.Text = "画面に表示されている顧客"
                ' Prefills the range with the table's lowest and highest codes, so OK without
                ' edits covers the whole table.
                usrWork = basGofukuSystem.fncTableMinMaxGet("固定客")

            Case Else
                lblCaption.Text = "仕入先"
                optDefault.Text = "画面に表示されている仕入先"
                usrWork = basGofukuSystem.fncTableMinMaxGet("仕入先")

        End Select

        '範囲設定
        txtStartCode.inpExValue = usrWork.strMinCode
        lblUserName1.Text = usrWork.strMinName
        txtEndCode.inpExValue = usrWork.strMaxCode
        lblUserName2.Text = usrWork.strMaxName

        '日付設定
        txtStartDate.inpExValue = usrCompany.dteStartDate
        ' Dates default to the company period.
        txtEndDate.inpExValue = usrCompany.dteEndDate

        usrSupplier.Initialize()   '仕入先情報クリア
        usrUser.Initialize()       '固定客情報クリア

        'ダイヤログOPENのための処理
        Me.Owner.Tag = ""

    End Sub

    '---------------------------------------------------------------------------
    '   Function   : コードクリック処理
    '---------------------------------------------------------------------------
    Private Sub txtCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartCode.inpExClick, txtEndCode.inpExClick

        Using dsp As Form = New frmList
            ' Tells the picker which table to list.
            dsp.Tag = IIf(strProcess = "売上元帳", "固定客", "仕入先")
            dsp.ShowDialog(Me)
        End Using

        ' The picker's choice comes back in this form's Tag as slash-separated fields with the
        ' code first; an empty Tag means nothing was picked.
        If Me.Tag.ToString.Length = 0 Then Exit Sub

        Dim strWork() As String
        strWork = Split(Me.Tag, "/")
        ' A sender named cmdStartCode fills the start field, and any other sender fills the end
        ' field. Setting inpExTextChange makes Validating look up the new code's name.
        If (TryCast(sender, Button)).Name = "cmdStartCode" Then
            txtStartCode.inpExValue = strWork(0)
            txtStartCode.inpExTextChange = True
        Else
            txtEndCode.inpExValue = strWork(0)
            txtEndCode.inpExTextChange = True
        End If

        ' Moving focus fires Validating on the filled field.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

    End Sub

    '---------------------------------------------------------------------------
    '   Function   : コード入力欄(Validating)
    '---------------------------------------------------------------------------
    Private Sub txtCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStartCode.Validating, txtEndCode.Validating
        Dim txtCode As InputEx.InputEx = CType(sender, InputEx.InputEx)
        ' Start and end fields each have their own name label.
        Dim lblUserName As Label = IIf(txtCode.Name = "txtStartCode", lblUserName1, lblUserName2)

        e.Cancel = False

        ' Only edited text is looked up, so prefilled codes keep their labels.
        If txtCode.inpExTextChange = True Then    'テキスト文字が変わっている場合

            If txtCode.inpExValue.Length <> 0 Then
                'コード入力があった場合
                If subUserNameSearch(txtCode.inpExValue) = True Then
                    lblUserName.Text = ""
                    e.Cancel = True                  '次のフィールドに移行しない
                Else
                    lblUserName.Text = IIf(strProcess = "売上元帳", usrUser.strUserName, usrSupplier.strSupplierName)
                End If
            Else
                '未入力の場合
                lblUserName.Text = ""
                ' An empty code is refused and focus stays in the field.
                e.Cancel = True
            End If

        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdOK.Click

        ' Both dates must parse before anything else is checked.
        If IsDate(txtStartDate.inpExValue) = False Or IsDate(txtEndDate.inpExValue) = False Then
            MessageBox.Show("日付が不正です。", strProcess, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim dteDate As Date() = {CType(txtStartDate.inpExValue, Date), CType(txtEndDate.inpExValue, Date)}
        ' Either date before the company period start is refused. For example, a period starting
        ' on the 1st of a month rejects the 31st of the previous month.
        If dteDate(0) < usrCompany.dteStartDate Or dteDate(1) < usrCompany.dteStartDate Then
            MessageBox.Show("前期の日付を指定することはできんません。", strProcess, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If optDefault.Checked = True Then
            ' Result layout is start code, end code, start date and end date, separated by tabs;
            ' the default option repeats one code, so the range covers a single record.
            Me.Owner.Tag = strDefaultCode & vbTab & strDefaultCode & vbTab & txtStartDate.inpExValue & vbTab & txtEndDate.inpExValue
            Me.Close()
        Else
            Me.Owner.Tag = txtStartCode.inpExValue & vbTab & txtEndCode.inpExValue & vbTab & txtStartDate.inpExValue & vbTab & txtEndDate.inpExValue
            Me.Close()
        End If


    End Sub
End Class
