''' <summary>
''' Lets the user choose a goods-code range and a checkbox option for the inventory sheet, then
''' hands the choice back to the owning form through Owner.Tag. On load both code fields are filled
''' from fncTableMinMaxGet and Owner.Tag is cleared. The list buttons open frmList modally and read
''' the picked code back from this form's Tag. Validating looks each code up with clsSearch and
''' either shows its name or keeps focus in the field. OK packs the range and checkbox into one
''' tab-separated string.
''' </summary>
Public Class frmTanaoroshiPrint

    '''=========================================================================================
    ''' <summary>メッセージボックスのタイトル</summary>
    ''' <remarks></remarks>
    '''=========================================================================================
    Private strMessageBoxCaption As String = "棚卸表"

    '''=========================================================================================
    ''' <summary>検索クラス</summary>
    ''' <remarks></remarks>
    '''=========================================================================================
    Private clsSearch As New clsSearch
    ''' <summary>
    ''' Filled by fncGoodsCodeSearch during validation and then read for the goods name; both code
    ''' fields share it, so it holds only the last lookup.
    ''' </summary>
    Private usrGoodsCode As clsSearch.usrGoodsCodeTag = Nothing


    '''=========================================================================================
    '''<summary>フォームが閉じられる時にこのフォーム自身を解放する</summary>
    '''<param name="sender">イベント発生元</param>
    '''<param name="e">イベントの内容</param>
    '''<remarks></remarks>
    '''=========================================================================================
    Private Sub frmAnInventoryPrint_FormClosing(ByVal sender As Object, _
                                                ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                                Handles Me.FormClosing

        ' Disposing on close means this instance cannot be shown again; a new form must be created
        ' each time.
        Me.Dispose()
    End Sub

    '''=========================================================================================
    '''<summary>フォームロード時</summary>
    '''<param name="sender">イベント発生元</param>
    '''<param name="e">イベントの内容</param>
    '''<remarks></remarks>
    '''=========================================================================================
    Private Sub frmAnInventoryPrint_Load(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles MyBase.Load

        ' The default range runs from the min to the max code that the lookup returns for the
        ' goods-number table.
        Dim usrMinMax As usrTableMinMaxTag = fncTableMinMaxGet("商品番号")

        Me.txtItemStartCode.inpExValue = usrMinMax.strMinCode
        Me.lblItemStartName.Text = usrMinMax.strMinName

        Me.txtItemEndCode.inpExValue = usrMinMax.strMaxCode
        Me.lblItemEndName.Text = usrMinMax.strMaxName


        ' Owner.Tag stays an empty string unless OK is clicked, so the owner can tell a closed
        ' dialog from a confirmed one.
        Owner.Tag = ""

    End Sub

    '''=========================================================================================
    '''<summary>商品コードにおいて、リストボタンを押した時</summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントの内容</param>
    ''' <remarks></remarks>
    '''=========================================================================================
    Private Sub txtItemStartCode_inpSpClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtItemStartCode.inpExClick, txtItemEndCode.inpExClick


        ' The "商品番号" Tag tells frmList what to list; after it closes, this form's Tag is read as
        ' the chosen code.
        Using frmChildForm As Form = New frmList
            frmChildForm.Tag = "商品番号"
            frmChildForm.ShowDialog(Me)
        End Using

        ' Length converts to Boolean, so any nonzero length counts as a pick; an empty Tag leaves
        ' both fields unchanged.
        If Me.Tag.ToString.Length Then
            ' The sender's Name picks the target field; any name other than cmdItemStartCode
            ' writes the end code.
            If TryCast(sender, Button).Name = "cmdItemStartCode" Then
                Me.txtItemStartCode.inpExValue = CType(Me.Tag, String)
            Else
                Me.txtItemEndCode.inpExValue = CType(Me.Tag, String)
            End If
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If

    End Sub

    '''=========================================================================================
    '''<summary>商品コードがフォーカスを失った時</summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントの内容</param>
    ''' <remarks></remarks>
    '''=========================================================================================
    Private Sub txtItemCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles txtItemEndCode.Validating, txtItemStartCode.Validating


        Dim ctlSend As InputEx.InputEx = CType(sender, InputEx.InputEx)
        ' IIf evaluates both labels and chooses by name; any sender not named txtItemStartCode
        ' maps to the end label.
        Dim lblGoodName As Label = IIf(ctlSend.Name = "txtItemStartCode", lblItemStartName, lblItemEndName)

        ' An empty code is accepted and clears the name, so focus may leave the field.
        If ctlSend.inpExValue = "" Then
            lblGoodName.Text = ""
            e.Cancel = False
            Exit Sub
        End If

        ' A True result is handled as not found: the name is cleared and e.Cancel keeps focus here
        ' until a found code or an empty value is entered.
        If clsSearch.fncGoodsCodeSearch(ctlSend.inpExValue, usrGoodsCode) Then
            lblGoodName.Text = ""
            e.Cancel = True
        Else
            lblGoodName.Text = usrGoodsCode.strGoodsName
        End If

    End Sub

    '''=========================================================================================
    '''<summary>完了ボタンを押した時</summary>
    '''<param name="sender">イベント発生元</param>
    '''<param name="e">イベントの内容</param>
    '''<remarks></remarks>
    '''=========================================================================================
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdOK.Click


        ' Example: start A001, end A099 and the box ticked give "A001<TAB>A099<TAB>True"; the
        ' owner must split on tabs in this order.
        Me.Owner.Tag = Me.txtItemStartCode.inpExValue & vbTab & Me.txtItemEndCode.inpExValue & vbTab & Me.chkExistence.Checked.ToString


        ' Close raises FormClosing, which disposes this form.
        Me.Close()

    End Sub


End Class
