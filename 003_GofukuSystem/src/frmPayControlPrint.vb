''' <summary>
''' Dialog that collects the settings for a payment-management printout and hands them back to its
''' owner form as a tab-separated string in the owner's Tag. Load reads the party kind from this
''' form's Tag (0 for suppliers, any other value for expense parties). It fills default date and
''' code ranges and clears the owner's Tag, so closing without OK leaves that Tag empty. Code fields
''' are checked on Validating through subPayUserSearch, which fills one of two shared lookup
''' structures chosen by that mode, and a list form can supply a code through this form's own Tag.
''' OK writes either a transfer-list request or an annual-ledger request, then closes the dialog.
''' </summary>
Public Class frmPayControlPrint
    '/* ########################################################################################################## *
    '/* 支払管理印刷
    '/* ########################################################################################################## *

    '/*==========================================================================================================*/
    '/*                                                                                                          */
    '/* 宣言部                                                                                                   */
    '/*                                                                                                          */
    '/*==========================================================================================================*/
    '/* 変数宣言 ---------------------------------------------------------------------------------------------- */
    Private strMessageBoxCaption As String = "支払管理印刷"

    '/* クラス宣言 -------------------------------------------------------------------------------------------- */
    Private clsSearch As New clsSearch

    '/* 共通変数宣言 ------------------------------------------------------------------------------------------ */
    Private shtUserMode As Short

    '/* 共通構造体宣言 ---------------------------------------------------------------------------------------- */
    Dim usrSupplier As clsSearch.usrSupplierTag = New clsSearch.usrSupplierTag
    ''' <summary>
    ''' usrSupplier receives lookups in mode 0 and usrCostly in any other mode; each keeps the last
    ''' record found, which the Validating handler reads to show the name.
    ''' </summary>
    Dim usrCostly As clsSearch.usrSupplierTag = New clsSearch.usrSupplierTag

    '/*===================================================================================================================*/
    '/* 関数名 : subPayUserSearch                                                                                         */
    '/* 機能   : 支払先検索処理                                                                                           */
    '/*===================================================================================================================*/
    Private Function subPayUserSearch(ByVal strCode As String) As Boolean
        ' Searches for the code and stores the record in usrSupplier when shtUserMode is 0,
        ' otherwise in usrCostly, returning the search's Boolean unchanged. strCode must be
        ' convertible by CInt; a non-numeric string raises a conversion exception instead of
        ' returning a result.
        Dim blnRet As Boolean
        If shtUserMode = 0 Then
            blnRet = Me.clsSearch.fncSupplierSearch(CInt(strCode), usrSupplier)
        Else
            blnRet = Me.clsSearch.fncSupplierSearch(CInt(strCode), usrCostly)
        End If
        Return blnRet
    End Function

    '/*==========================================================================================================*/
    '/*                                                                                                          */
    '/* イベント処理                                                                                             */
    '/*                                                                                                          */
    '/*==========================================================================================================*/
    '/*===================================================================================================================*/
    '/* イベント名 : frm_KeyDown                                                                                          */
    '/* 機能       : エンターキーを押されたら、次のコントロールへ移動する                                                 */
    '/*===================================================================================================================*/
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' ProductName is read once so the Enter case can leave controls reporting KsGrid or
        ' NewInput alone; for them e.Handled stays False and the key is passed on.
        Dim ProductName As String = Me.ActiveControl.ProductName
        Select Case e.KeyCode
            ' These editing and character keys have empty cases and behave like Case Else, so only
            ' Enter causes any action in this handler.
            Case Keys.Back
            Case Keys.Delete
            Case Keys.Space
            Case Keys.D0 To Keys.D9
            Case Keys.A To Keys.Z
            Case Keys.NumPad0 To Keys.Divide
            Case Keys.OemSemicolon To Keys.ProcessKey
            Case Keys.Enter
                e.Handled = False
                If ProductName <> "KsGrid" Then
                    If ProductName <> "NewInput" Then
                        ' An active control with an empty Name gets no focus move, and Enter is
                        ' left unhandled for it.
                        If Me.ActiveControl.Name <> "" Then
                            ' Moves forward through tab-stop controls, including nested ones,
                            ' wrapping at the end; Handled is set afterwards so the Enter key is
                            ' not processed further.
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            e.Handled = True
                        End If
                    End If
                End If
            Case Else
        End Select

    End Sub

    '/*===================================================================================================================*/
    '/* イベント名 : frm_FormClosing                                                                                      */
    '/* 機能       : フォームクロース処理                                                                                 */
    '/*===================================================================================================================*/
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed as soon as closing starts.
        Me.Dispose()
    End Sub

    '/*===================================================================================================================*/
    '/* イベント名 : frmPayControlPrint_Load                                                                              */
    '/* 機能       : 支払管理印刷フォームのロード                                                                         */
    '/*===================================================================================================================*/
    Private Sub frmPayControlPrint_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim shtMode As Short
        Dim udtTableMinMax As basGofukuSystem.usrTableMinMaxTag

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The mode is cached here because this form's Tag is reused later to receive the code
        ' picked in the list form.
        shtUserMode = CShort(Me.Tag)

        '/* 初期値を設定する */
        txtStartDate.inpExValue = CStr(Now.Date)
        ' Both dates are stored as text through CStr, so they follow the current date format; the
        ' end date defaults to ten days after today, for example day 1 gives day 11.
        txtEndDate.inpExValue = CStr(DateAdd("d", 10, Now.Date))
        shtMode = shtUserMode
        Select Case shtMode
            Case 0
                ' fncTableMinMaxGet supplies the lowest and highest code and name of the chosen
                ' table, so the default code range covers every entry of that kind.
                udtTableMinMax = basGofukuSystem.fncTableMinMaxGet("仕入先")
                lblUserCaption.Text = "仕入先"
            Case Else
                udtTableMinMax = basGofukuSystem.fncTableMinMaxGet("経費先")
                lblUserCaption.Text = "経費先"
        End Select
        txtStartCode.inpExValue = udtTableMinMax.strMinCode
        lblStartName.Text = udtTableMinMax.strMinName
        txtEndCode.inpExValue = udtTableMinMax.strMaxCode
        lblEndName.Text = udtTableMinMax.strMaxName

        ' Clearing the owner's Tag makes an empty value mean no request; only cmdOk_Click writes a
        ' new value.
        Me.Owner.Tag = ""

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    '/*===================================================================================================================*/
    '/* イベント名 : txtCode_inpSpClick                                                                                   */
    '/* 機能       : inputex専用のボタンをクリックするイベント                                                            */
    '/*===================================================================================================================*/
    Private Sub txtCode_inpSpClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndCode.inpExClick, txtStartCode.inpExClick

        Using frmL As Form = New frmList
            ' The list form learns which table to show from its Tag and runs modally with this
            ' form as owner.
            frmL.Tag = IIf(shtUserMode = 0, "仕入先", "経費先")
            frmL.ShowDialog(Me)
        End Using
        '/* OKボタンがクリックされた場合は、選択コードを返す */
        If Tag.ToString.Length <> 0 Then
            If TryCast(sender, Button).Name = "cmdStartCode" Then
                txtStartCode.inpExValue = CStr(Tag)
            Else
                txtEndCode.inpExValue = CStr(Tag)
            End If
            ' After a code is filled in, focus moves on, which triggers the Validating check on
            ' the filled field.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If

    End Sub

    '/*===================================================================================================================*/
    '/* イベント名 : txtCode_Validating                                                                                   */
    '/* 機能       : 支払先コードをバリデート・チェックする                                                               */
    '/*===================================================================================================================*/
    Private Sub txtCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEndCode.Validating, txtStartCode.Validating

        Dim txtInputData As InputEx.InputEx
        Dim lblNameLabel As Label

        txtInputData = CType(sender, InputEx.InputEx)

        ' The start code field maps to the start name label; any other sender maps to the end name
        ' label.
        lblNameLabel = CType(IIf(txtInputData.Name = "txtStartCode", lblStartName, lblEndName), Label)

        '/* 空の場合は検索を行わない */
        If txtInputData.inpExValue.Length = 0 Then
            ' A blank code is accepted without a lookup, and the name label keeps its previous
            ' text.
            e.Cancel = False
            Exit Sub
        End If

        '/* 支払先を検索する */
        If subPayUserSearch(txtInputData.inpExValue) Then
            ' A True result from the search is handled here by showing the message and setting
            ' e.Cancel, which keeps focus in the field and leaves the label unchanged.
            MessageBox.Show("支払先の検索に失敗しました", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Exit Sub
        End If

        '/* 支払先の名称を表示する */
        Select Case shtUserMode
            Case 0
                ' The name comes from the structure that subPayUserSearch has just filled for the
                ' same mode.
                lblNameLabel.Text = Me.usrSupplier.strSupplierName
            Case Else
                lblNameLabel.Text = Me.usrCostly.strSupplierName
        End Select
        e.Cancel = False

    End Sub

    '/*===================================================================================================================*/
    '/* イベント名 : cmdOk_click                                                                                          */
    '/* 機能       : OKボタンがクリックされたときの処理                                                                   */
    '/*===================================================================================================================*/
    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        '/* 振込一覧表 */
        If optBank.Checked Then
            ' For the transfer list both dates must pass IsDate; their order is not compared.
            If IsDate(txtStartDate.inpExValue) = False OrElse IsDate(txtEndDate.inpExValue) = False Then
                MessageBox.Show("日付が不正です。", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' The request string is "0", Tab, start date, Tab, end date; the owner splits on Tab
            ' to read the three parts.
            Me.Owner.Tag = "0" & vbTab & txtStartDate.inpExValue.ToString & vbTab & txtEndDate.inpExValue.ToString
            Me.Close()
            Return
        End If

        '/* 年間台帳 */
        Me.Owner.Tag = "1" & vbTab & txtStartCode.inpExValue & vbTab & txtEndCode.inpExValue
        ' Any option other than optBank leads to the annual ledger: the owner's Tag becomes "1",
        ' Tab, start code, Tab, end code, with the codes checked only by the Validating handlers.
        Me.Close()

    End Sub

End Class
