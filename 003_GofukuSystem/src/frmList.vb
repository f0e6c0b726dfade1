Option Strict Off
Option Explicit On
Imports System.data
Imports Npgsql

''' <summary>
''' Shows the rows of one database table in a read-only grid, with a one-row filter grid above it.
''' The form's Tag is read in Load and decides the list name, an optional first filter, and what a
''' double-click on a row does.
''' </summary>
Public Class frmList
    ''' <summary>
    ''' Shared instances reused by the two Instance properties, so each of those two lists is shown
    ''' in only one window at a time.
    ''' </summary>
    Private Shared frmSalesItemList As frmList
    Private Shared frmAllUserList As frmList
    ''' <summary>
    ''' Taken from the first tab-separated part of Tag in Load. It is the key for the split settings
    ''' and the saved form size, and it picks the double-click behaviour.
    ''' </summary>
    Private strListName As String               
    ''' <summary>
    ''' Split settings filled by fncSplitRead: the source table, the sort caption, column and
    ''' direction, and the IME mode of each filter column.
    ''' </summary>
    Private usrGrid As clsDataView.usrSplitColumnsTag
    ''' <summary>
    ''' Column index returned when the grid is bound; double-click reads the row key from this
    ''' column.
    ''' </summary>
    Private shtPrimaryKeyIndex As Short
    ''' <summary>
    ''' Index from fncFormSizeRecovery, handed back to basFormSizeMemorySave when the form closes.
    ''' </summary>
    Private shtFormIndex As Short               
    Private clsList As New clsDataView          
    Private npgDataSet As New DataSet           
    Private npgDataAdapter As New NpgsqlDataAdapter 
    ''' <summary>
    ''' True while the grids are being rebuilt, so that column widths set during binding are not
    ''' copied one by one into grdFilter.
    ''' </summary>
    Private blnGridWidthChage As Boolean
    ''' <summary>
    ''' Set while text is typed into a grid edit cell. CurrentCellChanged rebuilds the filter only
    ''' when it is set.
    ''' </summary>
    Private blnDataChage As Boolean = False
    ''' <summary>
    ''' Optional condition from the second tab-separated part of Tag. Only subGridInitialize applies
    ''' it; later reloads through subGridDataSourceSet run without it.
    ''' </summary>
    Private strFirstFilter As String = ""


    Public Shared ReadOnly Property AllUserInstance() As frmList
        Get
            ' A new form is made when none exists or the last one was closed and disposed, and its
            ' Tag is then read by Load. An existing form instead has its saved size and position
            ' applied again.
            If frmAllUserList Is Nothing OrElse frmAllUserList.IsDisposed Then
                frmAllUserList = New frmList
                frmAllUserList.Tag = "全顧客名簿"
                frmAllUserList.MinimizeBox = True               
            Else
                frmAllUserList.shtFormIndex = fncFormSizeRecovery("全顧客名簿", frmAllUserList)  
            End If
            Return frmAllUserList
        End Get
    End Property
    Public Shared ReadOnly Property SalesItemInstance() As frmList      
        Get
            If frmSalesItemList Is Nothing OrElse frmSalesItemList.IsDisposed Then
                frmSalesItemList = New frmList
                frmSalesItemList.Tag = "販売商品一覧"
            Else
                frmSalesItemList.shtFormIndex = fncFormSizeRecovery("販売商品一覧", frmSalesItemList) 
            End If
            Return frmSalesItemList
        End Get
    End Property


    '*****************************************************************************************
    'プロシージャ名 : grid初期化サブルーチン
    '
    Private Sub subGridInitialize(ByVal blnMode As Boolean)

        blnGridWidthChage = True

        '分割清報を読む strListNameがフォームのキー
        Dim shtSplitIndex As Short = fncSplitRead(strListName, usrGrid)
        Dim strSql As String

        ' With no source table the grids stay unbound, and only the flag reset and the size
        ' restore below run.
        If usrGrid.strSourceTable > "" Then
            '最初にselectするコードがあれば
            Dim strFirstWhere As String = ""
            ' Under Option Strict Off, Length is used as a Boolean: any nonzero length adds the
            ' clause. For example, a filter of code=1 gives SELECT * FROM <table> Where code=1;
            If strFirstFilter.Length Then strFirstWhere = " Where " & strFirstFilter

            strSql = "SELECT * FROM " & usrGrid.strSourceTable & strFirstWhere & ";"

            ' Fills npgDataSet under the table name, which is the name every later Tables() lookup
            ' uses.
            pglCursorOpen(Cnn, strSql, usrGrid.strSourceTable, npgDataAdapter, npgDataSet)

            '主キーフィールドインデックスの取得
            shtPrimaryKeyIndex = clsList.dgvBoundSingleLineAttch(grdList, npgDataSet.Tables(usrGrid.strSourceTable), False, usrGrid, shtSplitIndex)
            ' Rows are view-only, so the text edit control checked in KeyPress can only come from
            ' the filter grid.
            grdList.ReadOnly = True   
            
            'フィルター行作成（ヘッダーに合わせてある　最終引数ブランク）
            clsList.dgvFilterLineAttch(grdFilter, False, usrGrid, shtSplitIndex)

        End If

        blnGridWidthChage = False

        '呼び出し元（frm）のインデックスを復元   
        shtFormIndex = fncFormSizeRecovery(strListName, Me)

    End Sub

    '*****************************************************************************************
    'プロシージャ名 : Grid DataSource set
    '
    'Parameter : strCondition 条件句 なければデフォルト
    '
    'Sort 章対応 frmListでのみ 
    '
    Private Sub subGridDataSourceSet(Optional ByVal strCondition As String = "")

        ' Filtering is done by querying the database again, not in memory. An empty strCondition
        ' loads all rows.
        Me.Cursor = Cursors.WaitCursor

        If usrGrid.strSourceTable > "" Then
            Dim strSql As String = ("SELECT * FROM " & usrGrid.strSourceTable & IIf(strCondition.Length, " Where " & strCondition, "") & ";")

            pglCursorOpen(Cnn, strSql, usrGrid.strSourceTable, npgDataAdapter, npgDataSet)
            clsDataView.dgvFieldNameSet(grdList, npgDataSet.Tables(usrGrid.strSourceTable))

            grdList.DataSource = npgDataSet.Tables(usrGrid.strSourceTable)

            ' The saved sort is applied again after each rebind, using the column at shtSortIndex.
            ' A strSortClass of "ASC" sorts ascending; any other value sorts descending.
            If usrGrid.strSortCaption.Length Then
                Dim dgvCol As DataGridViewColumn = grdList.Columns(usrGrid.shtSortIndex)
                If usrGrid.strSortClass = "ASC" Then
                    grdList.Sort(dgvCol, System.ComponentModel.ListSortDirection.Ascending)
                Else
                    grdList.Sort(dgvCol, System.ComponentModel.ListSortDirection.Descending)
                End If
            End If

        End If

        Me.Cursor = Cursors.Default

    End Sub


#Region "イベントプロシージャ"

    ''' <summary>
    ''' Empties the filter row and reloads every row of the table with no condition.
    ''' </summary>
    Private Sub cmdFilterOff_Click(sender As Object, e As EventArgs) Handles cmdFilterOff.Click
        'フィルター解除
        clsList.dgvFilterLineClear(grdFilter)

        subGridDataSourceSet()

    End Sub
    Private Sub cmdGridSet_Click(sender As Object, e As EventArgs) Handles cmdGridSet.Click

        'フォームを設定画面に
        Using setup As New frmSplitSetup
            ' The settings dialog is keyed by the list name. After it closes, the grids are
            ' rebuilt so that the changed settings take effect.
            setup.Tag = strListName
            setup.ShowDialog(Me)
        End Using

        '設定変更後再度Grid初期化
        subGridInitialize(True)

    End Sub

    Private Sub frm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        'サイズと位置を記録
        basFormSizeMemorySave(Me, shtFormIndex, strListName)                      

    End Sub

    Private Sub frmList_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        If TypeName(ActiveControl) = "DataGridViewTextBoxEditingControl" Then blnDataChage = True
    End Sub
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        '初期化
        Dim tagList As String() = Split(Tag, vbTab)
        ' Tag is either the list name alone or the list name, a tab, then a where condition.
        strListName = tagList(0)

        '最初のフィルターコードを保存
        If tagList.Length > 1 Then strFirstFilter = tagList(1)
        Text = strListName & "一覧"

        ' Clears the owner's Tag, because a double-click in a picker list writes the chosen key
        ' there.
        If Owner IsNot Nothing Then Owner.Tag = ""

        subGridInitialize(False)

        'サイズの再計算 
        frm_FormResize(sender, e)

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub frm_FormResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        grdFilter.Width = Me.ClientSize.Width

        With grdList
            ' grdList sits just below grdFilter and fills the rest of the client area.
            .Top = (grdFilter.Top + grdFilter.Height)
            .Height = (Me.ClientSize.Height - .Top)
            .Width = (Me.ClientSize.Width)
        End With

    End Sub

    Private Sub grdList_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles grdList.ColumnWidthChanged
        If blnGridWidthChage = False Then

            ' Copies the width by column index, which relies on the filter grid having the same
            ' columns in the same order as the list.
            grdFilter.Columns(e.Column.Index).Width = e.Column.Width
        End If
    End Sub
    Private Sub grdList_DoubleClick(sender As Object, e As EventArgs) Handles grdList.DoubleClick

        If grdList.CurrentRow Is Nothing Then
            Exit Sub
        Else
            ' The key is read as text; how it is split below depends on the list.
            Dim strPkey As String = grdList.CurrentRow.Cells(shtPrimaryKeyIndex).Value.ToString
            Dim strKey As String()

            If strListName = "全顧客名簿" Then

                ' A key such as 固/123 opens the customer entry with "123". Any other prefix opens
                ' the new-user entry, with the part after the slash converted by CInt.
                strKey = Split(strPkey, "/")
                '対象顧客の画面を開く
                Select Case strKey(0)
                    Case "固"
                        frmUser.UserEntryInstance(strKey(1)).Show()
                    Case Else
                        frmNewUser.NewUserEntryInstance(CInt(strKey(1))).Show()
                End Select

            ElseIf strListName = "販売商品一覧" Then

                ' A key whose part before "-" is "0" opens the sales slip with the second part;
                ' any other prefix does nothing.
                strKey = Split(strPkey, "-")

                If strKey(0) = "0" Then     'sales_kbn=0（売上のみ） 
                    frmSalesSlip.SalesSlipEntryInstance(strKey(1)).Show()
                End If

            Else

                ' For every other list the form acts as a picker. The key goes to the owner's Tag,
                ' or to strCodeSearch when there is no owner, and the form then closes.
                If Owner Is Nothing Then
                    strCodeSearch = strPkey
                    Me.Close()
                Else
                    Owner.Tag = strPkey
                    Me.Close()
                End If

            End If

        End If

    End Sub

    Private Sub grdList_Scroll(sender As Object, e As ScrollEventArgs) Handles grdList.Scroll
        ' Horizontal scrolling is mirrored both ways, so each filter cell stays above its column.
        grdFilter.HorizontalScrollingOffset = grdList.HorizontalScrollingOffset
    End Sub
    Private Sub grdFilter_Scroll(sender As Object, e As ScrollEventArgs) Handles grdFilter.Scroll
        grdList.HorizontalScrollingOffset = grdFilter.HorizontalScrollingOffset
    End Sub
    Private Sub grdFilter_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdFilter.CellEnter

        ' Switches the input mode for each column from the split settings as the user moves
        ' between filter cells.
        grdFilter.ImeMode = usrGrid.shtIMEMode(e.ColumnIndex)

    End Sub

    Private Sub grdFilter_CurrentCellChanged(sender As Object, e As EventArgs) Handles grdFilter.CurrentCellChanged

        With grdFilter

            If .CurrentCell Is Nothing Then
                Exit Sub
            Else

                '入力中をコミット
                .EndEdit()

                If blnDataChage Then
                    Dim strFilter As String
                    Dim strWhere As String = ""
                    Dim blnFilterError As Boolean = False
                    Dim shtCol As Short
                    ' Joins the expression from each non-empty filter cell in row 0 with AND. For
                    ' example, expressions a and b give "a AND b".
                    For shtCol = 0 To grdFilter.Columns.Count - 1
                        'フィルターセル作る
                        strFilter = fncStringConvert(grdFilter(shtCol, 0).Value)       '桁詰め
                        If strFilter.Length Then

                            strFilter = clsList.subBuildFilterExpression(shtCol, strFilter, usrGrid)

                            ' An empty result from subBuildFilterExpression means the input could
                            ' not be turned into a condition. The loop stops, and the grid keeps
                            ' its current rows.
                            If strFilter.Length < 1 Then  '条件句作れなければ中断
                                blnFilterError = True
                                Exit For
                            Else
                                strWhere &= IIf(strWhere.Length, " AND ", "") & strFilter
                            End If
                        End If
                    Next

                    'grid source set
                    If blnFilterError = False Then
                        subGridDataSourceSet(strWhere)
                    Else
                        MessageBox.Show("検索文字に誤りがあります", "フィルター検索", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If
            End If
        End With
        ' Reached only when a cell is current; the early exit above leaves the flag set.
        blnDataChage = False    'フラグをオフに
    End Sub

#End Region

End Class
