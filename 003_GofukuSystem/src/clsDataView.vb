' Configures and drives two kinds of grids from one column-definition structure,
' usrSplitColumnsTag, whose parallel arrays hold each column's caption, field, data type, width,
' format, alignment, control kind, lock flag and IME mode. For a DataGridView,
' dgvBoundSingleLineAttch builds columns and binds a DataTable. dgvFilterLineAttch builds an
' unbound one-row filter line, and subBuildFilterExpression turns that line's cell texts into
' filter clauses. For the KsGrid control, KsGridSingleLineAttch and KsGridMultiLineAttch lay out
' fixed header rows, an optional numbered record-selector column and typed cells, and they record
' in shtKsGridRecordSelecter whether column 0 is that selector. KsGridLineDeleteCommand and
' KsGridLineInstertCommand read that field to leave column 0 untouched when shifting rows, so an
' attach call on the same instance must come first.
Option Explicit On

Imports System.ComponentModel

Imports EvrenexSolutions.KsGrid
Imports DataGridViewEx

''' <summary>
''' The only instance state is shtKsGridRecordSelecter, which reflects whichever KsGrid was attached
''' last through this instance.
''' </summary>
Public Class clsDataView
    ''' <summary>
    ''' Mono sorts by the field of exactly the column's spelling, so the table's fields (lower case
    ''' from PostgreSQL) take the spelling of the grid's columns.
    ''' </summary>
    Public Shared Sub dgvFieldNameSet(ByVal grd As DataGridView, ByVal tbl As DataTable)
        ' Relies on every grid column already carrying its DataPropertyName, so
        ' dgvBoundSingleLineAttch calls it only after its column loop.
        For Each dgvCol As DataGridViewColumn In grd.Columns
            ' DataTable column lookup ignores case, so a table column "itemcode" is found for
            ' DataPropertyName "ItemCode" and renamed to that exact spelling; property names with
            ' no table column are skipped.
            If tbl.Columns.Contains(dgvCol.DataPropertyName) Then tbl.Columns(dgvCol.DataPropertyName).ColumnName = dgvCol.DataPropertyName
        Next
    End Sub
    '列の文字寄せ(DataGridViewContentAlignmentの値)
    Public Enum Alignment As Short
        ''' <summary>
        ''' Members hold DataGridViewContentAlignment numbers (MiddleLeft 16, MiddleRight 64), so a
        ''' member can be stored in shtAlignment and cast back when a column is styled.
        ''' </summary>
        Left = DataGridViewContentAlignment.MiddleLeft
        Right = DataGridViewContentAlignment.MiddleRight
    End Enum
    ''' <summary>
    ''' Index k of every array describes the same column k. shtControl selects the cell kind: 0
    ''' text, 1 combo box filled from strDropdownList split on "|", 3 check box, and 2, handled only
    ''' by the KsGrid layouts, an icon loaded from the file path held in strFields.
    ''' </summary>
    Public Structure usrSplitColumnsTag
        Public strCaption() As String   '列見出し
        Public strFields() As String    '列フィールド名
        Public strDataType() As String  '列のデータ形
        Public shtWidth() As Short      '列幅
        Public strFormat() As String    '列フォーマット
        Public shtAlignment() As Short  '列文字寄せ
        Public shtControl() As Short
        Public blnControlLock() As Boolean
        Public sngDataLength() As Single
        Public shtIMEMode() As Short         'ＩＭＥモード
        Public strDropdownList() As String  'コントロールコンボボックスのみ
        ''' <summary>
        ''' The fields from here down apply to the whole grid rather than to one column and are
        ''' filled by SourceAdd.
        ''' </summary>
        Public strSourceTable As String     '更新対象テーブル
        Public strPrimaryKeyField As String 'プライマリーキーフィールド名
        Public strSortCaption As String     'ソート対象の列見出し
        Public shtSortIndex As Short        'ソート優先順位
        Public strSortClass As String       'ソートASC or DESC
        ''' <summary>
        ''' Counts leading columns to freeze, starting from 1; 0 freezes none.
        ''' </summary>
        Public shtBlockColumn As Short      'ブロックカラム

        ''' <summary>
        ''' Must run before Add, since Add writes into these arrays: each array gets shtDetailCount
        ''' slots, indexes 0 to shtDetailCount - 1, and earlier contents are discarded.
        ''' KsGridSingleLineAttch takes its column count from strCaption.Length, so this count
        ''' becomes that grid's column count.
        ''' </summary>
        Public Sub Initialize(ByVal shtDetailCount As Short)
            ReDim strCaption(shtDetailCount - 1)
            ReDim strFields(shtDetailCount - 1)
            ReDim strDataType(shtDetailCount - 1)
            ReDim shtWidth(shtDetailCount - 1)
            ReDim strFormat(shtDetailCount - 1)
            ReDim shtControl(shtDetailCount - 1)
            ReDim blnControlLock(shtDetailCount - 1)
            ReDim shtAlignment(shtDetailCount - 1)
            ReDim sngDataLength(shtDetailCount - 1)
            ReDim shtIMEMode(shtDetailCount - 1)
            ReDim strDropdownList(shtDetailCount - 1)
        End Sub

        ''' <summary>
        ''' An empty strColSortCaption leaves sorting off in dgvBoundSingleLineAttch, and a zero
        ''' shtColBlockColumn freezes no column.
        ''' </summary>
        Public Sub SourceAdd(ByVal strColSouceTalbl As String, _
                             ByVal strColPrimaryKeyField As String, _
                             Optional ByVal strColSortCaption As String = "", _
                             Optional ByVal shtColSortIndex As Short = 0, _
                             Optional ByVal strColSortClass As String = "", _
                             Optional ByVal shtColBlockColumn As Short = 0)
            strSourceTable = strColSouceTalbl
            strPrimaryKeyField = strColPrimaryKeyField
            strSortCaption = strColSortCaption
            shtSortIndex = shtColSortIndex
            strSortClass = strColSortClass
            shtBlockColumn = shtColBlockColumn
        End Sub
        ''' <summary>
        ''' shtIndex must lie within the range sized by Initialize. With the defaults, width 0 hides
        ''' the column, control 0 is plain text, and alignment 16 is
        ''' DataGridViewContentAlignment.MiddleLeft.
        ''' </summary>
        Public Sub Add(ByVal shtIndex As Short, _
                       ByVal strColCaption As String, _
                       ByVal strColField As String, _
                       ByVal strColDataType As String, _
                       ByVal sngColDataLength As Single, _
                       ByVal strColFormat As String, _
                       Optional ByVal shtcolIMEMode As Short = 3, _
                       Optional ByVal shtColWidth As Short = 0, _
                       Optional ByVal shtColControl As Short = 0, _
                       Optional ByVal blnColControlLock As Boolean = False, _
                       Optional ByVal shtColAlignment As Short = 16,
                       Optional ByVal strColDropDownList As String = Nothing)
            strCaption(CInt(shtIndex)) = strColCaption
            strFields(CInt(shtIndex)) = strColField
            strDataType(CInt(shtIndex)) = strColDataType
            shtWidth(CInt(shtIndex)) = shtColWidth
            strFormat(CInt(shtIndex)) = strColFormat
            shtControl(CInt(shtIndex)) = shtColControl
            blnControlLock(CInt(shtIndex)) = blnColControlLock
            shtAlignment(CInt(shtIndex)) = shtColAlignment
            sngDataLength(CInt(shtIndex)) = sngColDataLength
            shtIMEMode(CInt(shtIndex)) = shtcolIMEMode
            strDropdownList(shtIndex) = strColDropDownList
        End Sub

    End Structure
    ''' <summary>
    ''' Passed ByRef to basCurrentCellValueError, which raises both cancel flags; as a structure it
    ''' is copied on assignment, so only the variable passed ByRef sees the change.
    ''' </summary>
    Public Structure usrKsGridEventTag
        Public blnEditerLeaveEvent As Boolean   'エディタリーブイベントのキャンセルフラグ
        Public blnMouseDownEvent As Boolean     'マウスダウンイベントのキャンセルフラグ
        Public blnDataChangeFluge As Boolean    '書き換えフラグ
        Public strCellValue As String           'コメント入力データ
        Public shtCellRow As Short              'コメント入力行
        Public shtCellCol As Short              'コメント入力列
        '構造体の初期化
        Public Sub Initialize()
            ' Only the three flags are reset; strCellValue, shtCellRow and shtCellCol keep their
            ' values.
            blnEditerLeaveEvent = False
            blnMouseDownEvent = False
            blnDataChangeFluge = False
        End Sub
    End Structure
    ''' <summary>
    ''' 1 when the last KsGrid attach added a record-selector column at index 0, otherwise 0. The
    ''' row shift methods start their column loops at this value, so the row numbers in column 0 are
    ''' not moved.
    ''' </summary>
    Private shtKsGridRecordSelecter As Short
    '----------------------------------------------------------------------------
    '機能：
    'データグリッドビューをバインドする
    '
    '引数: grd                  -   データグリッドビューオブジェクト
    '　　  tbl                  -   データテーブル  
    '     shtGridColumnCount   -   項目数  
    '
    '戻値: 主キー列のインデックス
    '
    Public Function dgvBoundSingleLineAttch( _
                        ByRef grd As DataGridView, _
                        ByRef tbl As DataTable, _
                        ByVal blnRecordSelecter As Boolean, _
                        ByRef usrGridColumns As usrSplitColumnsTag, _
                        ByVal shtGridColumnCount As Short) As Short
        ' Rebuilds every column from usrGridColumns, binds tbl and returns the index of the
        ' primary-key column. Each definition adds exactly one column in definition order, so grid
        ' column j matches definition j, which the With grd.Columns(j) block relies on.
        Dim i As Short
        Dim j As Short
        Dim shtPkField As Short
        Dim comboBoxColumn As DataGridViewComboBoxColumn
        Dim arrarListind As String()
        Dim blnCheckBox As DataGridViewCheckBoxColumn
        Dim grdcol As DataGridViewColumn

        ' The grid is reset before columns are added: users cannot add or delete rows, and columns
        ' come only from the definitions, never from the table.
        With grd
            'すべての列を削除
            .Columns.Clear()
            '追加行の表示を不可にする
            .AllowUserToAddRows = False
            '削除を使用不可にする
            .AllowUserToDeleteRows = False
            'Windows XP スタイルを使用不能にする
            .EnableHeadersVisualStyles = False
            'プログラムによる列の自動 生成をしない(必要なし)
            .AutoGenerateColumns = False
            '行選択列のデフォルトセルスタイル
            If blnRecordSelecter Then
                ' Sizes scale with the font: at 9 points the selector is CInt(24.3) = 24 pixels
                ' wide and the row template CInt(23.4) = 23 pixels high.
                .RowHeadersWidth = CInt(.Font.SizeInPoints * 2.7)
                .RowHeadersDefaultCellStyle.BackColor = Color.Silver
                .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Magenta
            Else
                .RowHeadersVisible = False
            End If

            '列見出しのデフォルトセルスタイル
            .ColumnHeadersDefaultCellStyle.BackColor = Color.DarkBlue
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White

            '標準の行の高さを指定します
            .RowTemplate.Height = CInt(.Font.SizeInPoints * 2.6)
            'SelectionMode プロパティを設定します
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            '標準の行のバックカラーを指定します
            .RowsDefaultCellStyle.BackColor = Color.White
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LemonChiffon
        End With
        ' -1 means no definition has matched strPrimaryKeyField yet.
        shtPkField = -1
        'スプレットシート列属性の設定
        For j = 0 To shtGridColumnCount - 1
            '主キーフィールド列

            If fncStringConvert(usrGridColumns.strFields(j)).ToUpper = _
                usrGridColumns.strPrimaryKeyField.ToUpper Then
                ' Both sides are upper-cased, so "Code" matches "CODE"; if several fields match,
                ' the last one wins because the loop keeps going.
                shtPkField = CShort(j)
            End If
            'ノーマル列
            Select Case usrGridColumns.shtControl(j)
                Case 0
                    grd.Columns.Add("", usrGridColumns.strCaption(j))
            'コンボボックス列
                Case 1
                    ' An entry "A|B|C" becomes three combo items, and the column's Name is its
                    ' caption.
                    arrarListind = Split(usrGridColumns.strDropdownList(j), "|")
                    comboBoxColumn = New DataGridViewComboBoxColumn()
                    With comboBoxColumn
                        .Items.AddRange(arrarListind)
                        .Name = usrGridColumns.strCaption(j)
                    End With
                    grd.Columns.Add(comboBoxColumn)
            'チェックボックス列
                Case 3
                    blnCheckBox = New DataGridViewCheckBoxColumn()
                    With blnCheckBox
                        .Name = usrGridColumns.strCaption(j)
                    End With
                    grd.Columns.Add(blnCheckBox)
            End Select
            ' A width of 10 at 9 points gives CInt(10 * 9 * 1.2) = 108 pixels. A width below 1
            ' hides the column and skips format and alignment, but the column still gets its
            ' DataPropertyName, so the bound value stays available.
            With grd.Columns(j)
                '列のタイプ
                .ReadOnly = usrGridColumns.blnControlLock(j)
                '列ヘッダーの文字寄せ設定
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                '列ヘッダー部のWordWrapをしない設定
                .HeaderCell.Style.WrapMode = DataGridViewTriState.False
                'DataCell部のWordWrapをしない設定
                .DefaultCellStyle.WrapMode = DataGridViewTriState.False
                'DataCell部でshtWidth"0"の時は列非表示
                If usrGridColumns.shtWidth(j) < 1 Then
                    '列を非表示にする
                    .Visible = False
                Else
                    '列幅
                    .Width = CInt(usrGridColumns.shtWidth(j) * grd.Font.SizeInPoints * 1.2)
                    '書式文字列
                    .DefaultCellStyle.Format = usrGridColumns.strFormat(j)
                    '文字寄せ
                    .DefaultCellStyle.Alignment = CType(usrGridColumns.shtAlignment(j), DataGridViewContentAlignment)
                End If
                'データソース リスト内のデータ項目の名前
                .DataPropertyName = usrGridColumns.strFields(j)
            End With
        Next j
        ' Runs after every DataPropertyName is set and before DataSource is assigned, so the
        ' table's fields carry the columns' spelling when binding and sorting start.
        dgvFieldNameSet(grd, tbl)
        '主キーフィールドが存在しない時は背景に追加
        If shtPkField < 0 Then
            ' The key field is appended as a hidden bound column at index shtGridColumnCount, so
            ' the returned index points to a column carrying the key even when no definition shows
            ' it.
            grd.Columns.Add("", usrGridColumns.strPrimaryKeyField)
            shtPkField = shtGridColumnCount
            With grd.Columns(CShort(shtPkField))
                'データソース リスト内のデータ項目の名前
                .DataPropertyName = usrGridColumns.strPrimaryKeyField
                .Visible = False
            End With
        End If
        '固定列設定がある場合設定する
        If usrGridColumns.shtBlockColumn Then
            ' Any non-zero value enters this branch. Freezing column n - 1 also freezes every
            ' column to its left, so a value of 2 pins the first two columns.
            grd.Columns(usrGridColumns.shtBlockColumn - 1).Frozen = True
        End If
        'データグリッドビューにデータソースをアタッチすることによりデータのバインディングを行う
        With grd
            ' Binding comes only after all columns exist and with AutoGenerateColumns off, so the
            ' table's other fields add no columns.
            .DataSource = tbl
            'ソート
            If usrGridColumns.strSortCaption.Length Then
                ' strSortCaption only switches sorting on. The column is picked by shtSortIndex,
                ' since the row header is not a column of this grid.
                grdcol = .Columns(usrGridColumns.shtSortIndex)
                ' Only the exact text "ASC" sorts ascending; any other value sorts descending.
                If usrGridColumns.strSortClass = "ASC" Then
                    .Sort(grdcol, ComponentModel.ListSortDirection.Ascending)
                Else
                    .Sort(grdcol, ComponentModel.ListSortDirection.Descending)
                End If
            End If
        End With
        ' Returns the key column index found above, or the index of the hidden column appended for
        ' the key.
        dgvBoundSingleLineAttch = shtPkField

    End Function
    '----------------------------------------------------------------------------
    '機能：
    'フィルターラインを表示する
    '
    'パラメータ： grd              -   データグリッドビューコントロール名
    '　　　　　　blnRecordSelecter -   行選択列　
    '           usrGridColumns     -   列設定が収容された構造体
    Public Sub dgvFilterLineAttch( _
                    ByRef grd As DataGridView, _
                    ByVal blnRecordSelecter As Boolean, _
                    ByRef usrGridColumns As usrSplitColumnsTag, _
                    ByVal shtGridColumnCount As Short)
        ' Builds an unbound grid with a single editable row for typing filter conditions. Columns
        ' follow the same definitions as the bound grid, but every column is writable and none can
        ' be sorted by clicking.
        Dim i As Short
        Dim comboBoxColumn As DataGridViewComboBoxColumn
        Dim arrarListind As String()
        Dim blnCheckBox As DataGridViewCheckBoxColumn
        With grd
            '初期設定
            'すべての列を削除
            .Columns.Clear()
            'Windows XP スタイルを使用不能にする
            .EnableHeadersVisualStyles = False
            '削除を使用不可にする
            .AllowUserToDeleteRows = False
            'DataGridにユーザー列及び行の追加を不可とする
            .AllowUserToAddRows = False
            'プログラムによる列の自動 生成をしない
            .AutoGenerateColumns = False
            '行選択列のデフォルトセルスタイル
            If blnRecordSelecter Then
                .RowHeadersWidth = CInt(.Font.SizeInPoints * 2.7)
                .RowHeadersDefaultCellStyle.BackColor = Color.Silver
                .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Magenta
            Else
                .RowHeadersVisible = False
            End If
            'ColumnHeaderを消す
            .ColumnHeadersVisible = False
            '行へッダーを消す
            .RowHeadersVisible = False
            '行の高さはフォントに連動する
            .RowTemplate.Height = CInt(.Font.SizeInPoints * 2.6)
            ' The control itself is shrunk to one row's height so that only the filter line shows.
            .Size = New System.Drawing.Size(.Size.Width, CInt(.Font.SizeInPoints * 2.6))
            'クリックすると１つのアクティブセルのすべてが選択される
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            'DataGridにて行のBackColorをBisqueに指定(RowsDefaultCellStyle)
            .RowsDefaultCellStyle.BackColor = Color.Bisque
            '列幅の調整をユーザー操作で行わせないようにする
            .AllowUserToResizeColumns = False
            '行の高さをユーザー操作で行わせないようにする
            .AllowUserToResizeRows = False
            'グリッドコントロールのバインド中のデータソースを削除
            .DataSource = Nothing
            'スクロールバーは表示しない
            .ScrollBars = ScrollBars.None
        End With
        For i = 0 To shtGridColumnCount - 1
            'スプレットシート列属性の設定
            Select Case usrGridColumns.shtControl(i)
                '通常
                Case 0
                    grd.Columns.Add("", usrGridColumns.strCaption(i))
                    'コンボボックス
                Case 1
                    arrarListind = Split(usrGridColumns.strDropdownList(i), "|")
                    comboBoxColumn = New DataGridViewComboBoxColumn()
                    With comboBoxColumn
                        .Items.AddRange(arrarListind)
                        .Name = usrGridColumns.strCaption(i)
                    End With
                    grd.Columns.Add(comboBoxColumn)
                    'チェックボックス
                Case 3
                    blnCheckBox = New DataGridViewCheckBoxColumn()
                    With blnCheckBox
                        .Name = usrGridColumns.strCaption(i)
                    End With
                    grd.Columns.Add(blnCheckBox)
            End Select
            ' ReadOnly is forced to False whatever blnControlLock says, so every filter cell
            ' accepts input.
            With grd.Columns(i)
                '列のタイプ
                .ReadOnly = False
                '列見出しのテキストに対する配置とテキスト配置の設定
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                'バインドするデータソース リスト内のデータ項目の名前
                .DataPropertyName = usrGridColumns.strFields(i)
                '列ヘッダーのクリック処理をしない
                .SortMode = DataGridViewColumnSortMode.NotSortable
                'DataCell部でshtWidth"0"の時は列非表示
                If usrGridColumns.shtWidth(i) < 1 Then
                    '列を非表示にする
                    .Visible = False
                Else
                    '列幅
                    .Width = CInt(usrGridColumns.shtWidth(i) * grd.Font.SizeInPoints * 1.2)
                    '書式文字列
                    .DefaultCellStyle.Format = usrGridColumns.strFormat(i)
                    '文字寄せ
                    .DefaultCellStyle.Alignment = CType(usrGridColumns.shtAlignment(i), DataGridViewContentAlignment)
                End If
            End With
        Next i
        'フィルター行を追加
        With grd
            ' Rows.Add succeeds because DataSource was set to Nothing above; a bound DataGridView
            ' refuses it. This adds row 0, the row dgvFilterLineClear resets.
            .Rows.Add()
            '固定列
            If usrGridColumns.shtBlockColumn Then
                .Columns(usrGridColumns.shtBlockColumn - 1).Frozen = True
            End If
        End With

    End Sub

    '----------------------------------------------------------------------------
    '機能：
    'フィルターラインデータクリア
    '
    'パラメータ：grd     -   データグリッドビューコントロール名
    Public Sub dgvFilterLineClear(ByRef grd As DataGridView)
        ' Resets filter row 0: check box cells get False and all others an empty string, decided
        ' by comparing the full name of each column's cell type.
        Dim i As Short
        With grd
            For i = 0 To .ColumnCount - 1
                If .Columns(i).CellType.ToString = "System.Windows.Forms.DataGridViewCheckBoxCell" Then
                    .Rows(0).Cells(i).Value = False
                Else
                    .Rows(0).Cells(i).Value = ""
                End If
            Next i
        End With
    End Sub

    Public Function subBuildFilterExpression(ByVal shtCol As Short, _
                                             ByVal expr As String, _
                                             ByRef usrGridColumns As usrSplitColumnsTag) As String
        ' Turns one filter cell text into a row-filter clause for the field of definition shtCol.
        ' expr must hold at least one character, because its first character is read before any
        ' check. Text without a leading "<", ">" or "=" is handled by data type: STRING gives a
        ' LIKE match, DATETIME an equality only for text IsDate accepts, BOOLEAN the text as
        ' typed, and anything else an equality on the numeric conversion.
        Dim VALID_SEQUENCES As String = "<>="
        Dim exprIndex As Integer
        Dim ope As String
        Dim val As String
        '比較演算子
        If VALID_SEQUENCES.IndexOf(expr.Chars(0)) < 0 Then
            '１文字目に比較演算子がない場合
            Select Case usrGridColumns.strDataType(shtCol).ToUpper
                Case "STRING"
                    ' For "abc" the pattern passed on is "%abc%", so any value containing abc
                    ' matches.
                    Return usrGridColumns.strFields(shtCol) & " LIKE " & fncDatabaseString("%" & expr & "%", False)
                Case "DATETIME"
                    ' Text that is not a date returns an empty string instead of a clause.
                    If IsDate(expr) Then
                        Return usrGridColumns.strFields(shtCol) & "=" & fncDatabaseDate(0, CDate(expr))
                    Else
                        Return ""
                    End If
                Case "BOOLEAN"
                    Return usrGridColumns.strFields(shtCol) & "=" & expr
                Case Else
                    Return usrGridColumns.strFields(shtCol) & "=" & fncNumericConvert(expr).ToString
            End Select

        Else
            ' The leading run of operator characters becomes the operator and the trimmed rest
            ' becomes the value. For ">=100" on a numeric column, the scan passes ">" and "=",
            ' stops at "1", and returns the field followed by ">=" and the numeric conversion of
            ' "100". The characters are not checked as a pair, so "=<" is passed on as written.
            exprIndex = 0
            While exprIndex < expr.Length
                If VALID_SEQUENCES.IndexOf(expr.Chars(exprIndex)) < 0 Then
                    '比較演算子以外の文字を見つけたら、文字列を比較演算子と値に分ける
                    ope = expr.Substring(0, exprIndex) '比較演算子
                    val = expr.Substring(exprIndex).Trim '値
                    Select Case usrGridColumns.strDataType(shtCol).ToUpper
                        Case "STRING"
                            Return usrGridColumns.strFields(shtCol) & ope & fncDatabaseString(val, False)
                        Case "DATETIME"
                            If IsDate(val) Then
                                Return usrGridColumns.strFields(shtCol) & ope & fncDatabaseDate(0, val)
                            Else
                                Return ""
                            End If
                        Case "BOOLEAN"
                            Return usrGridColumns.strFields(shtCol) & ope & val
                        Case Else
                            Return usrGridColumns.strFields(shtCol) & ope & fncNumericConvert(val).ToString
                    End Select
                End If
                ' Advances exprIndex by one; the value returned by Max is discarded.
                System.Math.Max(System.Threading.Interlocked.Increment(exprIndex), exprIndex - 1)
            End While
            ' Reached only when every character is an operator character, such as "<>", which
            ' leaves no value to compare.
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Lays out a KsGrid with one header row and RowsCount data rows, one column per caption plus
    ''' an optional record-selector column 0. Unlike the DataGridView version, it binds no data.
    ''' </summary>
    Public Sub KsGridSingleLineAttch(ByRef grd As KsGrid, _
                                       ByRef RowsCount As Short, _
                                       ByVal blnRecordSelecter As Boolean, _
                                       ByRef usrGridColumns As usrSplitColumnsTag, _
                                       Optional ByVal blnListView As Boolean = False)
        '----------------------------------------------------------------------------
        '機能：
        'フレックスグリッドコントロールをバインドする
        '
        'パラメータ： grd              -   フレックスグリッドコントロール名
        '            RowsCount         -   表示行数
        '           usrGridColumns     -   列設定が収容された構造体
        Dim i, j As Short
        Dim shtFixedCol As Short
        Dim mixArray() As String
        Dim comBoBoxCel As New DataGridViewComboBoxColumn
        Dim shtColumns As Short
        ' The column count comes from strCaption.Length, the size given to Initialize, not from a
        ' separate count argument.
        shtColumns = CShort(usrGridColumns.strCaption.Length)

        If blnRecordSelecter Then shtColumns = CShort(shtColumns + 1)
        ' Recorded for the row shift methods so that they leave the row numbers in column 0 alone.
        shtKsGridRecordSelecter = CShort(IIf(blnRecordSelecter, 1, 0))
        With grd
            'encsugridサービスでのシステムエラー回避のため
            .Rows = RowsCount + 1
            .Cols = shtColumns
            .DefaultCell.TextStyle.FontSize = grd.Font.Size
            'タブオーダー
            .User.MoveFocusWhenEnterKey = MovingDirectionFocus.Down
            '標準の行の高さを指定します
            .DefaultCell.Height = CInt(grd.Font.SizeInPoints * 2.6)
            '標準のセルタイプを設定します
            .DefaultCell.Appearance = CellFrameAppearance.Flat
            'クリック方法を設定します
            If blnListView Then
                '行編集なし
                .Focusing.FocusingMethod = FocusingMethods.ListView
            Else
                '標準のクリック
                .Focusing.FocusingMethod = FocusingMethods.Standard
            End If
            '文字入力方法
            .Focusing.EnterEditableMethod = EnterEditableMethods.AnyProperty
            '枠線
            .Grid.FixedLineBackColorAutoSet = False
            '固定行数
            .FixedRows = 1
            '固定列数
            shtFixedCol = CShort(IIf(blnRecordSelecter, 1, 0))
            ' The frozen columns are the definition's block count plus the selector, so
            ' shtBlockColumn 2 with a selector gives 3 fixed columns.
            .FixedCols = usrGridColumns.shtBlockColumn + shtFixedCol
            ' Data rows are striped only in list-view mode: odd rows white, even rows
            ' LemonChiffon.
            If blnListView Then
                For i = 1 To RowsCount
                    If i Mod 2 Then
                        .Row(i).BackColor = Color.White
                    Else
                        .Row(i).BackColor = Color.LemonChiffon
                    End If
                Next i
            End If
            If blnRecordSelecter Then
                '最初の列幅を広げる
                .Col(0).Width = CInt(grd.Font.SizeInPoints * 2.7)
                .Col(0).BackColor = Color.WhiteSmoke
                .Col(0).CanFocus = False
                .Col(0).TextStyle.Alignment = StringAlignmentHV.MiddleCenter
                ' Every selector cell gets the silver background, but only rows 1 to RowsCount are
                ' numbered; the header cell in row 0 stays empty.
                For i = 0 To RowsCount
                    '変更ができないよう、背景グレーにする
                    .Cell(i, 0).BackColor = Color.Silver
                    If i <> 0 Then
                        .Cell(i, 0).Value = i
                    End If
                Next i
            End If
            'スプレットシート列属性の設定
            For i = shtFixedCol To shtColumns - 1
                '列見出し
                .Cell(0, i).Value = usrGridColumns.strCaption(i - shtFixedCol)
                'ボタンの時
                If usrGridColumns.shtControl(i - shtFixedCol) = 2 Then
                    ' Each data cell of a kind-2 column shows an icon built from the file path
                    ' stored in strFields, so that field must name a readable icon file.
                    For j = 1 To RowsCount
                        '列見出しにアイコンを追加されるよう改造
                        .Values.Icon(j, i) = New Icon(usrGridColumns.strFields(i - shtFixedCol))
                    Next j
                End If
            Next i

        End With
        ' The definition index is the grid column minus shtFixedCol, so with a selector, grid
        ' column 1 uses definition 0.
        For i = shtFixedCol To shtColumns - 1

            With grd.Col(i)
                Select Case usrGridColumns.shtControl(i - shtFixedCol)
                    Case 0
                        .CellType = CellTypes.Text
                    Case 1
                        .CellType = CellTypes.Combo
                        mixArray = Split(usrGridColumns.strDropdownList(i - shtFixedCol), "|")
                        .ComboItem = mixArray
                    Case 2

                    Case 3
                        .CellType = CellTypes.CheckBox
                End Select
                ' A locked definition makes the column unfocusable rather than read-only, so the
                ' user cannot enter it at all.
                .CanFocus = Not usrGridColumns.blnControlLock(i - shtFixedCol)
                ' Hidden columns skip the width, format, alignment and IME settings.
                If usrGridColumns.shtWidth(i - shtFixedCol) < 1 Then
                    .Visible = False
                Else
                    '列幅
                    .Width = CInt(usrGridColumns.shtWidth(i - shtFixedCol) * grd.Font.SizeInPoints * 1.2)
                    'フォーマット文字列
                    .TextStyle.FormatString = usrGridColumns.strFormat(i - shtFixedCol)
                    '文字寄せ
                    Select Case usrGridColumns.shtAlignment(i - shtFixedCol)
                        ' Each DataGridViewContentAlignment value stored in shtAlignment maps to
                        ' the StringAlignmentHV of the same name; any other number centers the
                        ' text.
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.BottomLeft, Short)
                            .TextStyle.Alignment = StringAlignmentHV.BottomLeft
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.BottomCenter, Short)
                            .TextStyle.Alignment = StringAlignmentHV.BottomCenter
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.BottomRight, Short)
                            .TextStyle.Alignment = StringAlignmentHV.BottomRight
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft, Short)
                            .TextStyle.Alignment = StringAlignmentHV.MiddleLeft
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Short)
                            .TextStyle.Alignment = StringAlignmentHV.MiddleCenter
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.MiddleRight, Short)
                            .TextStyle.Alignment = StringAlignmentHV.MiddleRight
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.TopLeft, Short)
                            .TextStyle.Alignment = StringAlignmentHV.TopLeft
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.TopCenter, Short)
                            .TextStyle.Alignment = StringAlignmentHV.TopCenter
                        Case CType(System.Windows.Forms.DataGridViewContentAlignment.TopRight, Short)
                            .TextStyle.Alignment = StringAlignmentHV.TopRight
                        Case Else
                            .TextStyle.Alignment = StringAlignmentHV.MiddleCenter
                    End Select
                    'ＩＭＥモード
                    .ImeMode = CType(usrGridColumns.shtIMEMode(i - shtFixedCol), System.Windows.Forms.ImeMode)
                End If
            End With
            ' Row 0 is restyled as a dark label row on every pass of this loop, with the same
            ' result each time.
            With grd
                '固定列スタイル
                .Row(0).BackColor = Color.DarkBlue
                .Row(0).ForeColor = Color.White
                .Row(0).CellType = CellTypes.Label
                .Row(0).TextStyle.Alignment = StringAlignmentHV.MiddleCenter
            End With

        Next i
    End Sub
    ''' <summary>
    ''' After the user confirms, deletes the block of shtMultiLine rows that holds the focused cell
    ''' by copying each later block up one block and blanking the last block. It returns True only
    ''' when the deletion was confirmed.
    ''' </summary>
    Public Function KsGridLineDeleteCommand(ByRef grd As KsGrid, _
                                            ByVal strCaption As String, _
                                            Optional ByVal shtMultiLine As Short = 1) As Boolean
        '----------------------------------------------------------------------------
        '機能：
        '選択行の削除を行う
        'パラメータ：grd:FlexGridコントロール
        '            shtMultiLine:行新波数
        Dim blvBakColor As Drawing.Color(,)
        Dim i, j As Short
        Dim shtFocus(3) As Short
        Dim m, n As Short
        'デフォルトのリターン値はFALSE
        KsGridLineDeleteCommand = False
        With grd

            ' shtFocus holds the focus column, the focus row, the first row of the focused block
            ' and the first row of the last block. With shtMultiLine 2, focus row 5 and 12 rows,
            ' the block starts at (5 \ 2) * 2 = 4 and the last block at (11 \ 2) * 2 = 10.
            shtFocus(0) = CShort(.Focusing.Col)
            '表示固定行＋現在のフォーカス行＝フォーカス行
            shtFocus(1) = CShort(.Focusing.Row)
            '選択行行数（単行数を複数行で分割した行数）
            shtFocus(2) = CShort((shtFocus(1) \ shtMultiLine) * shtMultiLine)

            '行数が有り
            shtFocus(3) = CShort((((.Rows - 1) \ shtMultiLine) * shtMultiLine))
            ' フォーカス行が-１(行無し)の時は抜ける
            If shtFocus(0) < 0 Or shtFocus(1) < 0 Then
                ' A negative row or column means nothing is focused, so the method leaves without
                ' changing or redrawing anything.
                Return False
            End If

            '対象行列の背景色の保存をする為ユーザー定義変数ReDim
            ReDim blvBakColor(shtMultiLine - 1, .Cols - 1)
            ' The block is painted red for the confirmation, and each cell's original color is
            ' saved so it can be restored whatever the answer.
            For i = 0 To shtMultiLine - 1
                For j = 0 To (.Cols - 1)
                    '削除対象行
                    blvBakColor(i, j) = .Cell(shtFocus(2) + i, j).BackColor
                    .Cell(shtFocus(2) + i, j).BackColor = Color.Red
                Next j
            Next i

            'フォーカスのない再描画
            'データグリッドコントロールでの再描画処理は.Refresh
            'データを更新するには、.Update()メソッドがある
            .SetNoFocus()
            ' Drawing without focus shows the red block before the modal message box opens;
            ' Button2 as the default means Enter cancels.
            .Draw()

            '削除の確認
            If MessageBox.Show("行を削除します。よろしいですか", _
                               strCaption, _
                               MessageBoxButtons.OKCancel, _
                               MessageBoxIcon.Warning, _
                               MessageBoxDefaultButton.Button2) = DialogResult.OK Then


                ' Copies run top-down so that each source row is read before it is overwritten. In
                ' the example, rows 4 to 9 take the values of rows 6 to 11.
                For i = shtFocus(2) To shtFocus(3) - shtMultiLine
                    For j = 0 To shtMultiLine - 1

                        ' Starting at shtKsGridRecordSelecter keeps a selector column's row
                        ' numbers fixed.
                        For m = shtKsGridRecordSelecter To .Cols - 1
                            n = i + j
                            .Cell(n, m).Value = .Cell(n + shtMultiLine, m).Value
                        Next m
                    Next j
                Next i
                '最終行を空にする
                For i = 0 To shtMultiLine - 1
                    ' Blanks the last block (rows 10 and 11 in the example), whose values now also
                    ' sit one block higher.
                    For j = shtKsGridRecordSelecter To .Cols - 1
                        .Cell(shtFocus(3) + i, j).Value = ""
                    Next j
                Next i
                KsGridLineDeleteCommand = True
            End If
            ' Colors are restored for both answers; focus then returns to the original cell, which
            ' after a deletion shows the next block's data.
            For i = 0 To shtMultiLine - 1
                For j = 0 To (.Cols - 1)
                    .Cell(shtFocus(2) + i, j).BackColor = blvBakColor(i, j)
                Next j
            Next i
            '再描画
            .Draw()
            '元のフォーカス位置に戻す
            .SetFocus(shtFocus(1), shtFocus(0), True)
        End With
    End Function
    '----------------------------------------------------------------------------
    '機能：
    '選択行の追加登録を行う
    'パラメータ：grd:FlexGridコントロール
    '            shtMultiLine:行新波数
    Public Function KsGridLineInstertCommand(ByRef grd As KsGrid, _
                                            ByVal strCaption As String, _
                                            Optional ByVal shtMultiLine As Short = 1) As Boolean

        ' Mirrors the delete command. After confirmation it moves every block from the focused one
        ' down by one block and blanks the focused block; the last block's former values are
        ' overwritten.
        Dim blvBakColor As Drawing.Color(,)
        Dim i, j As Short
        Dim shtFocus(3) As Short
        Dim m, n As Short
        'デフォルトのリターン値はFALSE
        KsGridLineInstertCommand = False
        With grd
            shtFocus(0) = CShort(.Focusing.Col)
            '表示固定行＋現在のフォーカス行＝フォーカス行
            shtFocus(1) = CShort(.Focusing.Row)
            '選択行行数（単行数を複数行で分割した行数）
            shtFocus(2) = CShort((shtFocus(1) \ shtMultiLine) * shtMultiLine)

            '行数が有り
            shtFocus(3) = CShort((((.Rows - 1) \ shtMultiLine) * shtMultiLine))
            ' フォーカス行が-１(行無し)の時は抜ける
            If shtFocus(0) < 0 Or shtFocus(1) < 0 Then
                Return False
            End If

            '対象行列の背景色の保存をする為ユーザー定義変数ReDim
            ReDim blvBakColor(shtMultiLine - 1, .Cols - 1)
            For i = 0 To shtMultiLine - 1
                For j = 0 To (.Cols - 1)
                    '挿入対象行
                    blvBakColor(i, j) = .Cell(shtFocus(2) + i, j).BackColor
                    .Cell(shtFocus(2) + i, j).BackColor = Color.Red
                Next j
            Next i

            'フォーカスのない再描画
            'データグリッドコントロールでの再描画処理は.Refresh
            'データを更新するには、.Update()メソッドがある
            .SetNoFocus()
            .Draw()
            '挿入の確認
            If MessageBox.Show("行を挿入します。よろしいですか", _
                    strCaption, _
                    MessageBoxButtons.OKCancel, _
                    MessageBoxIcon.Warning, _
                    MessageBoxDefaultButton.Button2) = DialogResult.OK Then

                ' Copies run bottom-up so that each source row is read before it is overwritten.
                ' With shtMultiLine 2, focus row 5 and 12 rows, there are (10 - 4) \ 2 = 3 passes:
                ' rows 8-9 go into 10-11, then 6-7 into 8-9, then 4-5 into 6-7.
                For i = 0 To CShort((shtFocus(3) - shtFocus(2)) \ shtMultiLine) - 1
                    For j = 0 To shtMultiLine - 1

                        For m = shtKsGridRecordSelecter To .Cols - 1
                            n = CShort(shtFocus(3) - (i * shtMultiLine)) + j
                            .Cell(n, m).Value = .Cell(n - shtMultiLine, m).Value
                        Next m
                    Next j
                Next i
                'フォーカス行を空にする
                For i = 0 To shtMultiLine - 1
                    ' The focused block is emptied for new entry; the selector column is left
                    ' alone.
                    For j = shtKsGridRecordSelecter To .Cols - 1
                        .Cell(shtFocus(2) + i, j).Value = ""
                    Next j
                Next i
                KsGridLineInstertCommand = True
            End If
            For i = 0 To shtMultiLine - 1
                For j = 0 To (.Cols - 1)
                    .Cell(shtFocus(2) + i, j).BackColor = blvBakColor(i, j)
                Next j
            Next i
            '再描画
            .Draw()
            '元のフォーカス位置に戻す
            .SetFocus(shtFocus(1), shtFocus(0), True)
        End With

    End Function
    '----------------------------------------------------------------------------
    '機能：複数行フレックスグリッドの設定
    '
    '
    Public Sub KsGridMultiLineAttch(ByRef grd As KsGrid, _
                        ByRef RowsCount As Short, _
                        ByVal blnRecordSelecter As Boolean, _
                        ByRef usrGridColumns() As usrSplitColumnsTag)
        ' Lays out a KsGrid in which each record spans one grid row per element of usrGridColumns.
        ' Element m describes line m of every record, while the column count, widths and frozen
        ' columns come from element 0 alone.
        Dim i, j, m As Short
        Dim shtFixedCol As Short
        Dim comBoBoxCel As New DataGridViewComboBoxColumn
        Dim shtColumns, shtRowses As Short

        ' Every element's arrays are indexed over element 0's column range, so each element needs
        ' at least as many columns as element 0.
        shtColumns = CShort(usrGridColumns(0).strCaption.Length)
        shtRowses = CShort(usrGridColumns.Length)
        shtFixedCol = 0
        shtKsGridRecordSelecter = 0
        'List Viewは対応しない

        If blnRecordSelecter Then
            shtKsGridRecordSelecter = 1
            shtFixedCol = 1
            shtColumns += 1
        End If
        With grd
            '行列数の設定
            '行列数はユーザー定義変数を使用する
            '行数　
            'データ行（ページ当り）＊連番(ページ内)＋見出し行
            .User.MoveFocusWhenEnterKey = MovingDirectionFocus.Right
            ' Rows are records times lines plus one header block: RowsCount 10 with two
            ' definitions gives 22 rows, with rows 0 and 1 holding captions.
            .Rows = (RowsCount * shtRowses) + shtRowses
            'クリック方法を設定します
            '標準のクリック
            .Focusing.FocusingMethod = FocusingMethods.Standard
            '文字入力方法
            .Focusing.EnterEditableMethod = EnterEditableMethods.AnyProperty
            '列数
            .Cols = shtColumns
            .DefaultCell.TextStyle.FontSize = grd.Font.Size
            '標準の行の高さを指定します
            .DefaultCell.Height = CInt(grd.Font.SizeInPoints * 2.6)
            '標準のセルタイプを設定します
            .DefaultCell.Appearance = CellFrameAppearance.Flat
            '枠線
            .Grid.FixedLineBackColorAutoSet = False
            '固定行数
            .FixedRows = shtRowses
            '固定列数
            '配列の第１要素目は固定列数を保持
            .FixedCols = usrGridColumns(0).shtBlockColumn

            '固定行のスタイルを設定する
            For j = 0 To shtRowses - 1
                ' Header line j is styled as a dark label. Data rows are striped by record, not by
                ' grid row, so both lines of record 1 are white and both lines of record 2 are
                ' LemonChiffon.
                .Row(j).BackColor = Color.DarkBlue
                .Row(j).ForeColor = Color.White
                .Row(j).CellType = CellTypes.Label

                For i = 1 To RowsCount
                    If i Mod 2 Then
                        .Row(i * shtRowses + j).BackColor = Color.White
                    Else
                        .Row(i * shtRowses + j).BackColor = Color.LemonChiffon
                    End If
                Next i
            Next j
            'データグリッドコントロールのバックカラー設定が固定列に連動しないので、設定においてしまっていいとする
            If blnRecordSelecter Then
                ' The selector is added on top of the frozen count taken from element 0's
                ' shtBlockColumn.
                .FixedCols += 1
                .Col(0).Width = CInt(grd.Font.SizeInPoints * 2.7)
                .Col(0).BackColor = Color.WhiteSmoke
                .Col(0).CanFocus = False
                .Col(0).TextStyle.Alignment = StringAlignmentHV.MiddleCenter
                For i = 0 To RowsCount
                    ' Each record's selector cell merges down over its remaining lines and shows
                    ' the record number; the header block's cell stays unnumbered.
                    .Cell(i * shtRowses, 0).MergeDown = shtRowses - 1
                    .Cell(i * shtRowses, 0).BackColor = Color.Silver
                    If i <> 0 Then
                        .Cell(i * shtRowses, 0).Value = i
                    End If
                Next i
            End If
        End With
        'スプレットシート列属性の設定
        For i = shtFixedCol To shtColumns - 1
            '列幅設定
            grd.Col(i).Width = CInt(usrGridColumns(0).shtWidth(i - shtFixedCol) * grd.Font.SizeInPoints * 1.2)
            ' Settings are applied per cell, not per column, because each line of a record can use
            ' a different control kind, format and alignment: grid row j * shtRowses + m takes
            ' definition m.
            For j = 1 To RowsCount
                For m = 0 To shtRowses - 1
                    With grd.Cell(j * shtRowses + m, i)
                        Select Case usrGridColumns(m).shtControl(i - shtFixedCol)
                            Case 0
                                .CellType = CellTypes.Text
                            Case 1
                                .CellType = CellTypes.Combo
                                .ComboItem = Split(usrGridColumns(m).strDropdownList(i - shtFixedCol), "|")
                            Case 2

                            Case 3
                                .CellType = CellTypes.CheckBox
                        End Select
                        .CanFocus = Not usrGridColumns(m).blnControlLock(i - shtFixedCol)
                        '書式文字列
                        .TextStyle.FormatString = usrGridColumns(m).strFormat(i - shtFixedCol)
                        '文字寄せ
                        Select Case usrGridColumns(m).shtAlignment(i - shtFixedCol)
                            ' Uses the same alignment mapping as the single-line layout, applied
                            ' cell by cell.
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.BottomLeft) '1
                                .TextStyle.Alignment = StringAlignmentHV.BottomLeft
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.BottomCenter) '2
                                .TextStyle.Alignment = StringAlignmentHV.BottomCenter
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.BottomRight) '4
                                .TextStyle.Alignment = StringAlignmentHV.BottomRight
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft) '16
                                .TextStyle.Alignment = StringAlignmentHV.MiddleLeft
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter) '32
                                .TextStyle.Alignment = StringAlignmentHV.MiddleCenter
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.MiddleRight) '64
                                .TextStyle.Alignment = StringAlignmentHV.MiddleRight
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.TopLeft) '256
                                .TextStyle.Alignment = StringAlignmentHV.TopLeft
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.TopCenter) '512
                                .TextStyle.Alignment = StringAlignmentHV.TopCenter
                            Case CShort(System.Windows.Forms.DataGridViewContentAlignment.TopRight) '1024
                                .TextStyle.Alignment = StringAlignmentHV.TopRight
                            Case Else
                                .TextStyle.Alignment = StringAlignmentHV.MiddleCenter
                        End Select
                        'ＩＭＥモード
                        .ImeMode = CType(usrGridColumns(m).shtIMEMode(i - shtFixedCol), System.Windows.Forms.ImeMode)
                    End With
                Next m
            Next j
        Next i

        With grd
            For i = shtFixedCol To shtColumns - 1
                For j = 0 To shtRowses - 1
                    .Cell(j, i).TextStyle.Alignment = StringAlignmentHV.MiddleCenter
                    ' Header line j takes its captions from definition j, so each line of the
                    ' header block labels its own line of the records.
                    .Values.ValueString(j, i) = usrGridColumns(j).strCaption(i - shtFixedCol)

                    ' Icons are also per line: in each record, only the rows of line j receive
                    ' them.
                    If usrGridColumns(j).shtControl(i - shtFixedCol) = 2 Then
                        For m = 1 To RowsCount
                            '列見出しにアイコンを追加されるよう改造
                            .Values.Icon(m * shtRowses + j, i) = New Icon(usrGridColumns(j).strFields(i - shtFixedCol))
                        Next m
                    End If
                Next j

            Next i
        End With

    End Sub
    '-------------------------------------------------------------------------------------
    '機能：ＫｓＧｒｉｄクリア（ＤｅｆａｕｌｔＣｅｌｌに表示されたテキストを削除する）
    '引数：grd 　－ KsGridコントロール
    Public Sub basKsGridClear(ByRef grd As KsGrid)
        ' Clears the text of every non-fixed cell and resets its text color to black. Headers and
        ' the record-selector column lie in the fixed area and are left untouched.
        Dim i, j As Short
        With grd
            For i = .FixedRows To .Rows - 1
                For j = .FixedCols To .Cols - 1
                    .Cell(i, j).Value = ""
                    .Cell(i, j).ForeColor = Color.Black
                Next j
            Next i
        End With
    End Sub
    '-------------------------------------------------------------------------------------
    '機能：ＫｓＧｒｉｄ表示開始行・列にフォーカスを設定する
    '引数：grd 　        －    KsGridコントロール
    '　　  shtTopRow 　　－    グリッドに表示する最初の行  
    '　　  shtTopCol    －    グリッドに表示する最初列  
    Public Sub basKsGridSetFocus(ByRef grd As KsGrid, ByVal shtTopRow As Short, ByVal shtTopCol As Short)
        ' If focus sits in a fixed row or column, it moves to the start cell. Otherwise it stays
        ' where it is when the start cell already has text and moves to the start cell when that
        ' cell is empty. SetFocus is called on every path, including the one that keeps the
        ' current cell.
        With grd
            'フォーカスに値がない場合開始フィックスデータ行・列にフォーカス設定
            If .Focusing.Row < .FixedRows OrElse .Focusing.Col < .FixedCols Then
                .SetFocus(shtTopRow, shtTopCol, True)
            Else
                'フォーカスの値が設定OR開始フィックスデータ行・列へ移動済の場合
                'フィックスデータ行・列の値が入って無い場合
                If fncStringConvert(.Cell(shtTopRow, shtTopCol).Value).Length Then
                    'フォーカスをそのままにする（ファンクションのコンペアイベントにて使用），再描画は必要
                    .SetFocus(.Focusing.Row, .Focusing.Col, True)
                Else
                    .SetFocus(shtTopRow, shtTopCol, True)

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the text of the editor that is active for the column's control kind. shtCol is
    ''' reduced by one to index the definitions, which matches a grid with a selector column at
    ''' index 0. Any kind other than 0 or 1 reads the check box editor, whose Boolean becomes the
    ''' string "True" or "False".
    ''' </summary>
    Public Function fncCurrentCellValueGet(ByRef ksg As KsGrid, ByVal shtCol As Short, ByRef usrGrid As usrSplitColumnsTag) As String
        'コントロールタイプで値を設定する
        Select Case usrGrid.shtControl(shtCol - 1)
            Case 0
                'テキストボックス(標準)のセルタイプ
                fncCurrentCellValueGet = fncStringConvert(ksg.Focusing.EditerTextBox.Text)
            Case 1
                'コンボボックスのセルタイプ
                fncCurrentCellValueGet = fncStringConvert(ksg.Focusing.EditerComboBox.Text)
            Case Else
                fncCurrentCellValueGet = ksg.Focusing.EditerCheckBox.Checked
        End Select
    End Function
    ''' <summary>
    ''' Multi-line variant: the definition is chosen by shtRow Mod shtMultiLine. Data rows begin at
    ''' multiples of the line count, so row 7 with two lines uses usrGrid(1), the second line of its
    ''' record.
    ''' </summary>
    Public Function fncCurrentCellValueGet(ByRef ksg As KsGrid, _
                                           ByVal shtRow As Short, _
                                           ByVal shtCol As Short, _
                                           ByRef usrGrid() As usrSplitColumnsTag, _
                                           Optional ByVal shtMultiLine As Short = 2) As String
        'コントロールタイプで値を設定する

        Select Case usrGrid(CShort(shtRow Mod shtMultiLine)).shtControl(shtCol - 1)
            Case 0
                'テキストボックス(標準)のセルタイプ
                fncCurrentCellValueGet = fncStringConvert(ksg.Focusing.EditerTextBox.Text)
            Case 1
                'コンボボックスのセルタイプ
                fncCurrentCellValueGet = fncStringConvert(ksg.Focusing.EditerComboBox.Text)
            Case Else
                fncCurrentCellValueGet = ksg.Focusing.EditerCheckBox.Checked
        End Select
    End Function


    ''' <summary>
    ''' On a text column, the editor is emptied, shown and refocused so the user can type again; on
    ''' a combo column it is left as it is, and no message is shown.
    ''' </summary>
    Public Sub fncCurrentCellValueError(ByRef ksg As KsGrid, ByVal shtCol As Short, ByRef usrGrid As usrSplitColumnsTag)
        'コントロールタイプで値を設定する
        Select Case usrGrid.shtControl(shtCol - 1)
            Case 0
                'テキストボックス(標準)のセルタイプ

                With ksg.Focusing
                    .EditerTextBox.Clear()
                    .EditerTextBox.Show()
                    .EditerTextBox.Focus()
                End With
            Case 1
                'コンボボックスのセルタイプ
        End Select

    End Sub
    '-------------------------------------------------------------------------------------
    '機能：ＣｕｒｒｅｎｔＣｅｌｌＭｅｓｓａｇｅエラー（対象KSGrid)
    '        エラーメッセージポップアップ
    '        エラー内容へ移動
    '引数：Ksg                      -KSグリッドコントロール
    '　　　strErrorMessage          -メッセージテキスト
    '　　　strErrorCaption           -タイトルテキスト
    '　　　shtRow                   -エラー行
    '　　　shtCol                   -エラー列
    '　　  usrGrid                  -列設定が収容された構造体
    Public Sub basCurrentCellValueError(ByRef Ksg As KsGrid, ByRef usrKsEvents As usrKsGridEventTag, _
                                        ByVal strErrorMessage As String, ByVal strErrorCaption As String, _
                                        ByVal shtRow As Short, ByVal shtCol As Short, ByRef usrGrid As usrSplitColumnsTag)
        ' Both cancel flags are raised on the caller's structure, passed ByRef, before the message
        ' box opens, and this method never lowers them; usrKsGridEventTag.Initialize resets them.
        Dim shtControl As Short
        '制御タイプ
        shtControl = usrGrid.shtControl(shtCol - 1)


        usrKsEvents.blnEditerLeaveEvent = True
        usrKsEvents.blnMouseDownEvent = True
        MessageBox.Show(strErrorMessage, _
             strErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        '項目初期化
        Select Case shtControl
            Case 0
                'テキストボックス(標準)のセルタイプ
                With Ksg.Focusing
                    .EditerTextBox.Clear()
                    .EditerTextBox.Show()
                    .EditerTextBox.Focus()
                End With
            ' On a combo column, the selection is cleared instead of the text.
            Case 1
                'コンボボックスのセルタイプ
                Ksg.Focusing.EditerComboBox.SelectedIndex = -1
        End Select

        ' After the user closes the message, focus returns to the cell that held the invalid
        ' input.
        Ksg.SetFocus(shtRow, shtCol, True)
    End Sub
    ''' <summary>
    ''' Multi-line variant: the definition is chosen by shtRow Mod shtMultiLine, as in the matching
    ''' fncCurrentCellValueGet overload, and everything else follows the single-line version.
    ''' </summary>
    Public Sub basCurrentCellValueError(ByRef Ksg As KsGrid, _
                                        ByRef usrKsEvents As usrKsGridEventTag, _
                                        ByVal strErrorMessage As String, _
                                        ByVal strErrorCaption As String, _
                                        ByVal shtRow As Short, _
                                        ByVal shtCol As Short, _
                                        ByRef usrGrid() As usrSplitColumnsTag, _
                                        Optional ByVal shtMultiLine As Short = 2)
        Dim shtControl As Short
        '制御タイプ
        shtControl = usrGrid(CShort(shtRow Mod shtMultiLine)).shtControl(shtCol - 1)


        usrKsEvents.blnEditerLeaveEvent = True
        usrKsEvents.blnMouseDownEvent = True
        MessageBox.Show(strErrorMessage, _
             strErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        '項目初期化
        Select Case shtControl
            Case 0
                'テキストボックス(標準)のセルタイプ
                With Ksg.Focusing
                    .EditerTextBox.Clear()
                    .EditerTextBox.Show()
                    .EditerTextBox.Focus()
                End With
            Case 1
                'コンボボックスのセルタイプ
                Ksg.Focusing.EditerComboBox.SelectedIndex = -1
        End Select

        Ksg.SetFocus(shtRow, shtCol, True)
    End Sub

End Class
