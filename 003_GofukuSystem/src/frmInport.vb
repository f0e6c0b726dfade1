' Imports delimited Shift-JIS text files into the database in one of two modes, chosen by the
' form's Tag at load: a postal code table (T_ZipNew), or a new customer list (one T_NewUser row
' plus two T_NewUserMenber rows per line). The user picks a file and a separator, previews the
' first line in the grid, and sets in grid column 2 which target field each column feeds. These
' choices are kept per mode in an XML settings file through subInportRead and subInportWrite.
' cmdInport_Click checks the inputs, takes the system lock and runs the whole file in one
' transaction. It hands each split line to subNewZipConvert or subReadNewUserConvert, where a True
' result means failure and ends the loop. Per-line key and control-code counters live in
' usrConvertStatus, and on success they are reported to the owner form through its Tag.
Imports System.IO
Imports System.Text

Public Class frmInport
    ''' <summary>
    ''' Toggles the enabled state of the form's controls around long operations; every disable call
    ''' in this form is followed by a matching enable call.
    ''' </summary>
    Dim clsCtl As New clsControlEnabel

    Private Encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")

    ''' <summary>
    ''' Sets the number of grid rows, the number of rows in the settings file, and the field limit
    ''' for an imported line; every loop over columns uses it.
    ''' </summary>
    Private cntConvertColumnMax As Object = 50
    '列最大数を定義　　初期値は[50]
    Private strProcess As String
    '実行元処理名を設定
    Private usrGrid As clsDataView.usrSplitColumnsTag
    ''' <summary>
    ''' Set by editing keys in frm_KeyDown and cleared once frmInport_Load has loaded the saved
    ''' settings.
    ''' </summary>
    Private blnDataChanged As Boolean = False
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    ''' <summary>
    ''' Builds the display grid from usrGrid in frmInport_Load.
    ''' </summary>
    Private clsList As New clsDataView
    '基本情報を設定
    '変換区切り文字
    Private strSeparator As String() = New String() {"タブ", "(;)セミコロン", "(,)カンマ"}
    '変換区切り文字２（実際に使用する文字）
    Private strSeparatorChar As String() = New String() {vbTab, ";", ","}
    '兄弟構成の有無の設定状態
    Private blnRelation As Boolean = False

    '処理終了時にメイン画面のタグに設定する変数
    Private usrConvertStatus As usrConvertStatusTag

    '*****************************************************
    '**関数名:subFilePathGet
    '**機能:インポート情報保存ファイルのパスを取得する
    '**引数:なし
    '**戻値:パス
    '*****************************************************
    Private Function subFilePathGet() As String

        ' Each import mode keeps its own settings file, named after the process name taken from
        ' the form Tag, e.g. 郵便番号インポート.Xml in the application data folder.
        Return basUtility.strApplicationDataFolder & "\" & strProcess & ".Xml"
        '関数の戻り値を設定

    End Function
    '*****************************************************
    '**関数名:subInportDataTableSet
    '**機能:データテーブル作成
    '**引数:なし
    '**戻値:なし
    '*****************************************************
    Private Sub subInportDataTableSet(ByRef dset As DataSet, ByRef dtbl As DataTable)
        '作業テーブルを追加 
        dtbl = dset.Tables.Add("InportValue")
        With dtbl
            ' The creator and the writer share this schema: row 0 holds the file name, header flag
            ' and separator, and every row holds the target field for one grid row.
            .Columns.Add("FileName", System.Type.GetType("System.String"))
            .Columns.Add("FirstRow", System.Type.GetType("System.Boolean"))
            .Columns.Add("Separator", System.Type.GetType("System.String"))
            .Columns.Add("FieldType", System.Type.GetType("System.String"))
        End With

    End Sub
    '*****************************************************
    '**関数名:subInportFileCreate
    '**機能:インポートファイルを作成する
    '**引数:なし
    '**戻値:なし
    '*****************************************************
    Private Sub subInportFileCreate()
        Dim dset As New DataSet("SplitSetup")
        Dim dtbl As New DataTable
        Dim intLoop As Int16
        'データテーブルを作成する

        Call subInportDataTableSet(dset, dtbl)

        ' Writes cntConvertColumnMax blank rows so that subInportRead, which fetches rows 0 to
        ' cntConvertColumnMax - 1 by index, finds every row it asks for.
        For intLoop = 0 To cntConvertColumnMax - 1
            dtbl.Rows.Add("", False, "", "")
        Next intLoop

        Using objStreamWriter As New StreamWriter(subFilePathGet, False, System.Text.Encoding.Default)
            ' WriteSchema stores the column types with the rows, so ReadXml rebuilds the same
            ' typed table.
            dset.WriteXml(objStreamWriter, XmlWriteMode.WriteSchema)
        End Using
        '分割設定をファイルに保存する
        dset.Dispose()
        dtbl.Dispose()
    End Sub
    '*****************************************************
    '**関数名:subInportRead
    '**機能:保存したインポート情報を読み込む
    '**引数:なし
    '**戻値:なし
    '*****************************************************
    Private Sub subInportRead()

        Dim dset As New DataSet("SplitSetup")
        Dim dtbl As DataTable
        Dim drow As DataRow
        Dim intLoop As Int16 = 0

        'インポート設定ファイルが存在しない場合は新規作成する
        If File.Exists(subFilePathGet) = False Then
            ' Creating the default file first means the read below never meets a missing file.
            Call subInportFileCreate()
        End If
        'インポート設定ファイルからデータセットに読み込む
        Using objStreamReader As New StreamReader(subFilePathGet, System.Text.Encoding.Default)
            ' The settings file is read in the system default encoding, the same one both writers
            ' use.
            dset.ReadXml(objStreamReader)

            'データ内容、転送方法を表示するテーブルを設定する
            For intLoop = 0 To cntConvertColumnMax - 1
                '行データを作業行に取り込む
                drow = dset.Tables(0).Rows(intLoop)
                ' Only row 0 carries the file, header and separator settings; the other rows hold
                ' just a field type.
                If intLoop = 0 Then
                    'ファイル名、先頭行がデータでない、区切り文字を設定
                    lblInportFile.Text = drow("FileName").ToString
                    chkFirstRow.Checked = drow("FirstRow")
                    ' Setting Text selects the matching separator item, and the SelectedIndex
                    ' lookups at split time depend on that selection.
                    cboSeparator.Text = drow("Separator").ToString
                End If

                ' Column 2 of the grid holds the chosen target field for each row.
                ksgList.Cell(intLoop, 2).Value = drow("FieldType").ToString
                '転送方法をデータセットより取り込む
                drow = Nothing
            Next intLoop
        End Using

        '読み込んだ結果をデータリストに描画
        ksgList.Draw()

    End Sub
    '*****************************************************
    '**関数名:subInportWrite
    '**機能:インポート情報を保存する
    '**引数:なし
    '**戻値:なし
    '*****************************************************
    Private Sub subInportWrite()
        Dim dset As New DataSet("SplitSetup")
        Dim dtbl As New DataTable
        Dim intLoop As Int16

        'ファイル作成時と同じスキーマを作成する
        Call subInportDataTableSet(dset, dtbl)
        '空のデータセットを作成する

        dset.Tables(0).Rows.Clear()
        'データテーブルから行をクリアする
        With dtbl
            ' Rebuilds all cntConvertColumnMax rows from the current screen and overwrites the
            ' whole file, so the row count stays what subInportRead expects.
            For intLoop = 0 To cntConvertColumnMax - 1
                .Rows.Add(.NewRow())
                If intLoop = 0 Then
                    .Rows(intLoop)("FileName") = lblInportFile.Text
                    .Rows(intLoop)("FirstRow") = chkFirstRow.Checked
                    .Rows(intLoop)("Separator") = cboSeparator.Text
                End If

                .Rows(intLoop)("FieldType") = ksgList.Cell(intLoop, 2).Value
                'データセットに内容を反映する()
            Next intLoop
        End With


        Using objStreamWriter As New StreamWriter(subFilePathGet, False, System.Text.Encoding.Default)
            dset.WriteXml(objStreamWriter, XmlWriteMode.WriteSchema)
        End Using
        '分割設定をファイルに保存する
    End Sub

    '*****************************************************
    '**関数名:subInportFileCheck
    '**機能:ファイル情報をチェックする
    '**引数:なし
    '**戻値:エラーがある場合True
    '*****************************************************
    Private Function subInportFileCheck() As Boolean

        ' The checks run in order: file name, file existence, then separator. Only the first
        ' failing check is reported.
        Dim strMSG As String = ""


        'ファイルの入力を確認する
        If lblInportFile.Text.Length = 0 Then
            strMSG = "ファイル名が指定されていません"
        Else
            'ファイルの存在を確認する
            If File.Exists(lblInportFile.Text) = False Then
                strMSG = "ファイルが存在しません"
            Else
                '区切り文字が選択されているかを確認する
                If cboSeparator.Text.Length < 1 Then
                    strMSG = "区切り文字の指定がありません"
                End If
            End If
        End If

        ' True means an error that has already been shown; callers stop on True.
        If strMSG.Length <> 0 Then
            MessageBox.Show(strMSG, "インポート", MessageBoxButtons.OK, _
                 MessageBoxIcon.Warning)
            subInportFileCheck = True
            Exit Function
        End If

        subInportFileCheck = False

    End Function
    Private Sub frmInport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'フォームをメモリ上から破棄する
        Me.Dispose()

    End Sub


    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' ProductName is the product name of the assembly the active control comes from; the Enter
        ' handling below uses it to tell the grid and the input controls apart.
        Dim fncActive As String = Me.ActiveControl.ProductName


        Select Case e.KeyCode
            'Delキー
            Case (Keys.Back), (Keys.Delete), (Keys.Space) _
                , Keys.D0 To Keys.D9 _
                , Keys.A To Keys.Z _
                , Keys.NumPad0 To Keys.Divide _
                , Keys.Oem1 To Keys.ProcessKey

                ' Any editing key marks the data as changed.
                blnDataChanged = True

            Case (Keys.Return)
                e.Handled = False
                ' Enter is left to the grid, to controls whose product is NewInput and to unnamed
                ' controls. On any other control it moves focus along the tab order and is marked
                ' handled.
                If fncActive = "KsGrid" Then

                ElseIf fncActive = "NewInput" Then
                ElseIf Me.ActiveControl.Name = "" Then
                Else
                    'エンターキーでタブオーダー移動
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    e.Handled = True
                End If


            Case Else

        End Select

    End Sub

    Private Sub frmInport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Cursor = Cursors.WaitCursor

        ' The form's Tag, read here at load, selects the import mode. The same string names the
        ' settings file and serves as the caption of the result messages.
        strProcess = Me.Tag
        Dim strColumn As String = ""
        Select Case strProcess

            Case ("郵便番号インポート")
                ' Target field choices for the 転送方法 column, separated by '|'. The conversion
                ' methods match these exact strings, so a renamed entry must also be renamed in
                ' their Case lists.
                strColumn = "郵便番号|よみ（県）|よみ（市郡）|よみ（町村）|住所（県）|住所２（市郡）|住所３（町村）| "
                Label3.Enabled = False
                txtControlCode.Enabled = False
                Label4.Enabled = False
                txtGroupYear.Enabled = False
                Me.Text = "郵便番号インポート"

            Case ("新規名簿インポート")
                strColumn = "郵便番号|住所1-1|住所1-2|住所1-3|住所1-4|住所1-5|住所2-1|住所2-2|住所2-3|住所2-4|住所2-5|電話番号|苗字のみ|親氏名(氏+名)|親氏名(名のみ)|親続柄コード|親生年月日の年号|親生年月日|対象者氏名(氏+名)|対象者氏名(名のみ)|対象者続柄コード|対象者生年月日の年号|対象者生年月日|"
                ' The control code prefix and the group year are used only by the new customer
                ' import, so they are enabled only in this mode.
                Label3.Enabled = True
                txtControlCode.Enabled = True
                Label4.Enabled = True
                txtGroupYear.Enabled = True
                Me.Text = "新規名簿インポート"

        End Select


        '分割列を表示するグリッドを初期化する
        usrGrid.Initialize(2)
        '分割時列結果のグリッドの項目を設定する
        usrGrid.Add(0, "データ内容", "Data", "String", 25, "", _
                    dgvAlignment.MiddleLeft, 20, dgvAlignment.MiddleLeft, False, _
                    16, Nothing)
        usrGrid.Add(1, "転送方法", "Result", "String", 10, "", _
                    dgvAlignment.MiddleLeft, 15, dgvAlignment.MiddleCenter, False, _
                    16, strColumn)

        '表示用のグリッドを準備する
        Call clsList.KsGridSingleLineAttch(ksgList, cntConvertColumnMax, True, usrGrid, False)


        '変換区別文字列をコンボボックスに取り込む
        cboSeparator.Items.AddRange(strSeparator)

        'インポート情報を読み込む
        Call subInportRead()
        ' Loading settings writes into the grid, so the change flag is cleared afterwards.
        ' Owner.Tag is cleared so the owner sees a result only when an import completes.
        blnDataChanged = False
        Owner.Tag = ""
        lblStatus.Text = ""


        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFile.Click

        'ファイルの場所を指定する
        Dim strFileName As String = fncOpenFileDialog(strProcess, lblInportFile.Text, _
                                                "テキストファイル(*.csv;*.txt)|*.csv;*.txt", False)

        ' An empty result leaves the previous file name in place.
        If strFileName.Length = 0 Then
            Exit Sub
        End If

        lblInportFile.Text = strFileName

    End Sub


    Private Sub cmdTestRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestRead.Click

        ' When the check returns True its message has already been shown, and nothing is read.
        If subInportFileCheck() = True Then
            Exit Sub
        End If

        'ボタン、入力コントロールを操作不能にする
        Call clsCtl.basControlEnabel(Me, False)
        ' The data file is read as Shift-JIS, unlike the settings file.
        Dim Encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Using objStreamReader As New StreamReader(lblInportFile.Text, Encode)
            ' Only the first line is read, to show sample values beside each target field.
            Dim strReadText As String = objStreamReader.ReadLine
            ' strSeparator and strSeparatorChar are index-aligned, so the combo's SelectedIndex
            ' picks the real character; e.g. index 2, (,)カンマ, splits on ','.
            Dim strText() As String = Split(strReadText, strSeparatorChar(cboSeparator.SelectedIndex))
            Dim shtIndex As Int16

            With ksgList
                For shtIndex = 0 To strText.Length - 1
                    If shtIndex < cntConvertColumnMax Then
                        ' Values go to column 1 starting at grid row 1, and fields past
                        ' cntConvertColumnMax are dropped; e.g. the line "a",b split on ',' shows
                        ' a and b.
                        .Cell(shtIndex + 1, 1).Value = subQuotationDelete(strText(shtIndex))
                    End If
                Next shtIndex
            End With
        End Using

        ksgList.Draw()
        'ボタン、入力コントロールを操作可能にする
        Call clsCtl.basControlEnabel(Me, True)


    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click


        'インポート情報を保存する 
        Call clsCtl.basControlEnabel(Me, False)

        ' The whole settings table is rewritten on every save.
        Call subInportWrite()
        MessageBox.Show("保存を完了しました", "保存", MessageBoxButtons.OK, _
        MessageBoxIcon.Information)
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    ''' <summary>
    ''' After fncStringConvert, a value starting with a double or single quote loses its first and
    ''' last characters, e.g. "ABC" becomes ABC. The last character is removed without being
    ''' checked, and an empty value returns empty.
    ''' </summary>
    Private Function subQuotationDelete(ByVal strText As String) As String

        strText = fncStringConvert(strText)

        If strText.Length = 0 Then
            Return ""
        End If

        If strText.First = """" OrElse strText.First = "'" Then
            Return strText.Substring(1, strText.Length - 2)
        Else
            Return strText
        End If

    End Function

    Private Function subZipCodeConvert(ByVal strValue As String) As String

        ' Full-width characters are narrowed and quotes removed before the format is judged.
        strValue = subQuotationDelete(StrConv(strValue, VbStrConv.Narrow))
        Dim strRet As String
        'ダブルコーテーション、シングルコーテーションを削除する
        If strValue.IndexOf("-") > 0 Then

            If strValue.Length = 8 Then
                strRet = strValue
            Else
                strRet = ""
            End If

            Return strRet

        End If

        If strValue.Length = 7 Then
            Return strValue.Substring(0, 3) & "-" & strValue.Substring(3, 4)
        Else
            Return ""
        End If

    End Function

    Private Function subAddressOverSet(ByVal strValue As String) As String

        ' Keeps showing the input box with the current text while the value is 50 characters or
        ' longer. After each dialog the text is taken from this form's Tag, and the loop checks
        ' that value again.
        While strValue.Length >= 50
            With frmInputBox
                .Caption = "インポート"
                .Message = "住所の文字オーバーです。修正してください"
                .InputMode = InputEx.InputEx.eInputMode.AllowJpnHiragana
                .InputLength = 50
                .InputIMEMode = ImeMode.Hiragana
                .InputCharacterCasing = InputEx.InputEx.eCharacterCast.NONE
                .InputDefaultValue = strValue
                Call .ShowDialog(Me)
                strValue = Me.Tag
            End With
        End While
        subAddressOverSet = strValue
    End Function

    Private Function subDateConvert(ByVal strValue As String) As String

        strValue = subQuotationDelete(StrConv(strValue, VbStrConv.Narrow))
        Dim strRet As String

        'ダブルコーテーション、シングルコーテーションを削除する
        If strValue.IndexOf("/") > 0 Then
            'スラッシュがある場合

            If IsDate(strValue) = True Then
                strRet = strValue
            Else
                strRet = ""
            End If
            Return strRet

        End If


        ' Eight characters are read as year, month and day, e.g. 19850412 becomes 1985/04/12. Six
        ' characters split 2-2-2, e.g. 600412 becomes 60/04/12. Each is kept only if IsDate
        ' accepts it, and any other length gives an empty string.
        If strValue.Length = 8 Then
            strRet = strValue.Substring(0, 4) & "/" & strValue.Substring(4, 2) & "/" & strValue.Substring(6, 2)

            If IsDate(strRet) = True Then
                Return strRet
            Else
                Return ""
            End If
        End If


        If strValue.Length = 6 Then
            strRet = strValue.Substring(0, 2) & "/" & strValue.Substring(2, 2) & "/" & strValue.Substring(4, 2)

            If IsDate(strRet) = True Then
                Return strRet
            Else
                Return ""
            End If
        End If

        Return ""
    End Function

    ''' <summary>
    ''' Builds one T_ZipNew row from a split line, using the target field chosen in grid column 2
    ''' for each field and intIndex as ZipKey. Fields with no recognised target are ignored. Returns
    ''' pglExcute's result, and the caller stops the import on True.
    ''' </summary>
    Private Function subNewZipConvert(ByVal intIndex As Integer, ByVal strReadText() As String) As Boolean

        Dim shtIndex As Int16
        Dim usrZip As New usrNewZipTag
        Dim strField As String
        Dim strSQL As String

        usrZip.Clear()

        For shtIndex = 0 To strReadText.Length - 1
            'パラメータを設定する
            strField = subQuotationDelete(fncStringConvert(strReadText(shtIndex)))
            Select Case ksgList.Cell(shtIndex + 1, 2).Value

                Case ("郵便番号")
                    ' Seven digits get the hyphen after the third, e.g. 1234567 becomes 123-4567; a
                    ' code of any other form is stored empty, as for the prospect import.
                    usrZip.strZipCode = subZipCodeConvert(strField)
                Case ("よみ（県）")
                    ' Padding to 50 and then cutting to 50 caps the length without failing on
                    ' short values, and Trim removes the padding again; e.g. a 60-character
                    ' reading keeps its first 50 characters.
                    usrZip.strSubAddress1 = Trim(strField.PadRight(50).Substring(0, 50))
                Case ("よみ（市郡）")
                    usrZip.strSubAddress2 = Trim(strField.PadRight(50).Substring(0, 50))
                Case ("よみ（町村）")
                    usrZip.strSubAddress3 = Trim(strField.PadRight(50).Substring(0, 50))
                Case ("住所（県）")
                    usrZip.strAddress1 = Trim(strField.PadRight(50).Substring(0, 50))
                Case ("住所２（市郡）")
                    usrZip.strAddress2 = Trim(strField.PadRight(50).Substring(0, 50))
                Case ("住所３（町村）")
                    usrZip.strAddress3 = Trim(strField.PadRight(50).Substring(0, 50))
            End Select
        Next shtIndex

        ' The registration date and the edit date are both today's date.
        strSQL = "INSERT INTO T_ZipNew (ZipKey, ZipCode, SubAddress1, SubAddress2, SubAddress3, Address1, Address2, Address3, EntryDate, EditDate) VALUES (" _
                    & intIndex.ToString & ", " _
                    & fncDatabaseString(usrZip.strZipCode, False) & ", " _
                    & fncDatabaseString(usrZip.strSubAddress1, False) & ", " _
                    & fncDatabaseString(usrZip.strSubAddress2, False) & ", " _
                    & fncDatabaseString(usrZip.strSubAddress3, False) & ", " _
                    & fncDatabaseString(usrZip.strAddress1, False) & ", " _
                    & fncDatabaseString(usrZip.strAddress2, False) & ", " _
                    & fncDatabaseString(usrZip.strAddress3, False) & ", " _
                    & fncDatabaseDate(1, Now.Date) & ", " _
                    & fncDatabaseDate(1, Now.Date) & ");"
        subNewZipConvert = pglExcute(Cnn, strSQL)
    End Function

    ''' <summary>
    ''' Builds one new customer row plus two member rows, index 0 for the parent and index 1 for the
    ''' target person, from a split line. A line with no fields, or with cntConvertColumnMax or more
    ''' fields, returns True, which stops the whole import.
    ''' </summary>
    Private Function subReadNewUserConvert(ByRef strReadText() As String) As Boolean

        '新規に転送するデータを作成する
        If strReadText.Length >= cntConvertColumnMax OrElse strReadText.Length < 1 Then
            '列数が範囲外の行は処理を中断する
            Return True
        End If

        Dim usrConvert As New usrConvertTag
        Dim shtIndex As Int16
        Dim shtPosition As Int16
        Dim blnRet As Boolean
        Dim strSQL As String

        usrConvert.Clear()

        ' Each field goes where grid column 2 on row shtIndex + 1 points; unmapped fields are
        ' skipped.
        For shtIndex = 0 To strReadText.Length - 1
            'パラメータを設定する

            Select Case ksgList.Cell(shtIndex + 1, 2).Value

                Case "郵便番号"
                    usrConvert.strZipCode = subZipCodeConvert(strReadText(shtIndex))

                Case "住所1-1", "住所1-2", "住所1-3", "住所1-4", "住所1-5"
                    '住所１の入力位置を取り込む
                    shtPosition = CShort(CStr(ksgList.Cell(shtIndex + 1, 2).Value.ToString.Last)) - 1
                    usrConvert.strAddress1(shtPosition) = subQuotationDelete(strReadText(shtIndex))

                Case "住所2-1", "住所2-2", "住所2-3", "住所2-4", "住所2-5"
                    '住所２の入力位置を取り込む
                    shtPosition = CShort(CStr(ksgList.Cell(shtIndex + 1, 2).Value.ToString.Last)) - 1
                    usrConvert.strAddress2(shtPosition) = subQuotationDelete(strReadText(shtIndex))

                Case "電話番号"
                    usrConvert.strTel = subQuotationDelete(strReadText(shtIndex))

                Case "苗字のみ"
                    usrConvert.strFirstName = subQuotationDelete(strReadText(shtIndex))

                Case "親氏名(氏+名)"
                    usrConvert.strParentsName = subQuotationDelete(strReadText(shtIndex))
                Case "親氏名(名のみ)"
                    usrConvert.strParentsLastName = subQuotationDelete(strReadText(shtIndex))

                Case "親続柄コード"
                    ' Relationship codes pass through fncNumericConvert. Mapping either code
                    ' column sets blnRelation, which nothing here resets and which is reported to
                    ' the owner.
                    usrConvert.shtParentsAttr = Convert.ToInt16(fncNumericConvert(subQuotationDelete(strReadText(shtIndex))))
                    blnRelation = True

                Case "親生年月日の年号"
                    usrConvert.strParentsYearChar = subQuotationDelete(strReadText(shtIndex))

                Case "親生年月日"
                    usrConvert.strParentsYearBarthday = subDateConvert(strReadText(shtIndex))

                Case "対象者氏名(氏+名)"
                    usrConvert.strGirlName = subQuotationDelete(strReadText(shtIndex))

                Case "対象者氏名(名のみ)"
                    usrConvert.strGirlLastName = subQuotationDelete(strReadText(shtIndex))
                Case "対象者続柄コード"
                    usrConvert.shtGirlAttr = Convert.ToInt16(fncNumericConvert(subQuotationDelete(strReadText(shtIndex))))
                    blnRelation = True

                Case "対象者生年月日の年号"
                    usrConvert.strGirlYearChar = subQuotationDelete(strReadText(shtIndex))

                Case "対象者生年月日"
                    usrConvert.strGirlYearBarthday = subDateConvert(strReadText(shtIndex))
            End Select
        Next shtIndex

        Dim strAddress(1) As String
        ' The five parts are joined in order and passed to subAddressOverSet, so an address of 50
        ' characters or more must be shortened by the user before insertion.
        strAddress(0) = subAddressOverSet(usrConvert.strAddress1(0) & usrConvert.strAddress1(1) & usrConvert.strAddress1(2) & usrConvert.strAddress1(3) & usrConvert.strAddress1(4))
        strAddress(1) = subAddressOverSet(usrConvert.strAddress2(0) & usrConvert.strAddress2(1) & usrConvert.strAddress2(2) & usrConvert.strAddress2(3) & usrConvert.strAddress2(4))

        'テーブルに登録する
        With usrConvert
            If .strParentsName.Length < 1 AndAlso .strFirstName.Length > 0 Then
                .strParentsName = Trim(.strFirstName & "　" & .strParentsLastName)
            End If

            If .strGirlName.Length < 1 AndAlso .strFirstName.Length > 0 Then
                .strGirlName = Trim(.strFirstName & "　" & .strGirlLastName)
            End If

            ' An era is joined to the date with a space and kept only if IsDate accepts the
            ' result; an invalid combination clears the birthday. Without an era the converted
            ' date stands as is.
            If .strParentsYearChar.Length <> 0 Then
                If IsDate(.strParentsYearChar & " " & .strParentsYearBarthday) = True Then
                    .strParentsYearBarthday = .strParentsYearChar & " " & .strParentsYearBarthday
                Else
                    .strParentsYearBarthday = ""
                End If
            End If

            If .strGirlYearChar.Length <> 0 Then
                If IsDate(.strGirlYearChar & " " & .strGirlYearBarthday) = True Then
                    .strGirlYearBarthday = .strGirlYearChar & " " & .strGirlYearBarthday
                Else
                    .strGirlYearBarthday = ""
                End If
            End If

        End With


        ' intPrimaryKey becomes NewUserCode. The control code is the prefix typed in
        ' txtControlCode followed by the running counter, e.g. prefix K and counter 3 give K3.
        strSQL = "INSERT INTO T_NewUser (NewUserCode, TelNo, UserControlCode, ChageMenberCode, IntroductionMenberCode, HouseRenge, ZipCode, Address1, Address2, AriaCode, HouseMark, Check1, Check2, Check3, GuidanceSendName, Comment, EntryDate, EditDate) VALUES (" _
                    & usrConvertStatus.intPrimaryKey & ", " _
                    & fncDatabaseString(usrConvert.strTel, False) & ", " _
                    & fncDatabaseString(txtControlCode.inpExValue & usrConvertStatus.intControlCode.ToString, False) & ", " _
                    & "0, " _
                    & "0, " _
                    & "0, " _
                    & fncDatabaseString(usrConvert.strZipCode, False) & ", " _
                    & fncDatabaseString(strAddress(0), False) & ", " _
                    & fncDatabaseString(strAddress(1), False) & ", " _
                    & "Null, " _
                    & "Null, " _
                    & "0, " _
                    & "0, " _
                    & "0, " _
                    & "Null, " _
                    & "Null, " _
                    & fncDatabaseDate(1, Now.Date) & ", " _
                    & fncDatabaseDate(1, Now.Date) & ");"
        blnRet = pglExcute(Cnn, strSQL)

        'メンバーファイルの保存
        If blnRet = False Then

            ' The parent row uses member index 0 and group year 0; GagePoint is filled with 60
            ' zeros and GageSize with 360 spaces.
            strSQL = "INSERT INTO T_NewUserMenber(NewUserCode, UserMenberIndex, UserName, GroupupYear, Berthday, RelationCode, JobCode, MenberComment, GagePoint, GageSize, GageComment) VALUES (" _
                & usrConvertStatus.intPrimaryKey & ", " _
                     & "0, " _
                     & fncDatabaseString(usrConvert.strParentsName, False) & ", " _
                     & "0, " _
                     & fncDatabaseDate(0, usrConvert.strParentsYearBarthday) & ", " _
                     & usrConvert.shtParentsAttr & "," & "0 , Null, " _
                     & fncDatabaseString(New String("0"c, 60), False) & ", " _
                     & fncDatabaseString(New String(" "c, 360), False) & ", " _
                     & "Null);"
            blnRet = pglExcute(Cnn, strSQL)

            If blnRet = False Then
                '対象者を登録する
                strSQL = "INSERT INTO T_NewUserMenber(NewUserCode, UserMenberIndex, UserName, GroupupYear, Berthday, RelationCode, JobCode, MenberComment, GagePoint, GageSize, GageComment) VALUES (" _
                        & usrConvertStatus.intPrimaryKey & ", " _
                        & "1, " _
                        & fncDatabaseString(usrConvert.strGirlName, False) & ", " _
                        & fncNumericConvert(txtGroupYear.inpExValue) & ", " _
                        & fncDatabaseDate(0, usrConvert.strGirlYearBarthday) & ", " _
                     & usrConvert.shtGirlAttr & "," & "0 , Null, " _
                     & fncDatabaseString(New String("0"c, 60), False) & ", " _
                     & fncDatabaseString(New String(" "c, 360), False) & ", " _
                     & "Null);"
                blnRet = pglExcute(Cnn, strSQL)
            End If
        End If

        ' Both counters advance for every line handled here. After a full run, intPrimaryKey is
        ' one past the last key used, which is the value passed to the owner.
        usrConvertStatus.intPrimaryKey += 1
        usrConvertStatus.intControlCode += 1

        subReadNewUserConvert = blnRet

    End Function

    Private Sub cmdInport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInport.Click

        If subInportFileCheck() = True Then
            Exit Sub
        End If

        'システムを排他ロックする
        Dim strLockStatus As String = fncSystemLockControl(Cnn, "SystemLock")

        ' A non-empty string from the lock call is the message to show. The import does not start,
        ' and no controls have been disabled yet.
        If strLockStatus.Length <> 0 Then
            MessageBox.Show(strLockStatus, "インポート", MessageBoxButtons.OK, _
                  MessageBoxIcon.Warning)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        My.Application.DoEvents()

        'ボタン、入力コントロールを操作不能にする
        Call clsCtl.basControlEnabel(Me, False)

        ksgList.SetNoFocus()

        'インポートを開始する

        Dim intCounter As Int32
        Dim intReadRow As Int32 = 0
        Dim blnRet As Boolean = False


        ' The whole import is one transaction, so a failed or unreadable row leaves the tables as
        ' they were.
        pglBeginTransaction(Cnn)
        Try
            Select Case strProcess
                '転送前の処理

                Case ("郵便番号インポート")
                    ' The zip table is emptied inside the transaction, so a rollback also brings
                    ' back the old rows.
                    blnRet = pglExcute(Cnn, "DELETE FROM T_ZipNew;")

                Case ("新規名簿インポート")
                    ' The first new customer key comes from fncPrimaryKeyNextCodeGet, and control
                    ' codes restart at 1 for each import; blnRet stays False in this mode.
                    usrConvertStatus.intPrimaryKey = fncPrimaryKeyNextCodeGet(Cnn, "T_NewUser", "NewUserCode")
                    usrConvertStatus.intControlCode = 1

            End Select

            ' At this point blnRet is True only if the zip table delete failed.
            If blnRet = False Then

                'テキストファイルから１行ずつデータを読み込み

                Dim Encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
                Using objStreamReader As New StreamReader(lblInportFile.Text, Encode)
                    Dim strReadText As String = objStreamReader.ReadLine
                    Dim strText() As String


                    ' The loop stops at the first empty line, at end of file and after the first
                    ' failed row. Nothing returned by ReadLine compares equal to "" in Visual Basic,
                    ' so any rows after a blank line are not imported.
                    While strReadText <> "" AndAlso blnRet = False
                        intReadRow = intReadRow + 1
                        lblStatus.Text = intReadRow.ToString & "行目を処理中"
                        My.Application.DoEvents()

                        ' intReadRow also counts the skipped header, so the first data line is row
                        ' 2, and in the zip import that number becomes its ZipKey.
                        If intReadRow = 1 AndAlso chkFirstRow.Checked = True Then
                            '先頭にデータ内容がなかった場合は、１行目を取り込まない
                            strReadText = objStreamReader.ReadLine
                            Continue While

                        End If


                        ' The separator character comes from the same index-aligned arrays as the
                        ' test read.
                        strText = Split(strReadText, strSeparatorChar(cboSeparator.SelectedIndex))

                        Select Case strProcess

                            Case ("郵便番号インポート")
                                blnRet = subNewZipConvert(intReadRow, strText)

                            Case ("新規名簿インポート")
                                blnRet = subReadNewUserConvert(strText)
                                ' intCounter counts the new customer lines handled and is the
                                ' first value the owner receives; zip imports leave it at 0.
                                intCounter += 1
                        End Select
                        strReadText = objStreamReader.ReadLine

                    End While
                End Using
            End If
        Catch ex As Exception
            ' A field that cannot be converted ends the import like a failed row.
            blnRet = True
        End Try

        ' The transaction is committed or rolled back before the system lock is released.
        If blnRet = True Then
            Call pglRollbackTransaction(Cnn)
        Else
            Call pglCommitTransaction(Cnn)
        End If

        fncSystemLockControl(Cnn, "SystemUnLock")
        'システムの排他ロックを解除する

        'ボタン、入力コントロールを操作可能にする
        Call clsCtl.basControlEnabel(Me, True)
        Me.Cursor = Cursors.Default


        If blnRet = True Then
            MessageBox.Show("インポート処理を中断しました", strProcess, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("インポート処理を完了しました。終了します", strProcess, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Passes the owner the line count, the next primary key and the relation flag,
            ' separated by tabs; e.g. twelve lines starting at key 93 give 12, 105 and True.
            Owner.Tag = intCounter.ToString & vbTab & usrConvertStatus.intPrimaryKey.ToString & vbTab & blnRelation.ToString
            '処理が終了した時点で画面を終了する
            Me.Close()
        End If
        lblStatus.Text = ""

    End Sub

#Region "入力データ構造体"

    ''' <summary>
    ''' Holds one new customer line between parsing and insertion. Clear must run before use because
    ''' it allocates the two address arrays. It also sets both relationship codes to -1, which is
    ''' the value inserted when no code column is mapped.
    ''' </summary>
    Private Structure usrConvertTag
        Public strZipCode As String
        Public strAddress1() As String
        Public strAddress2() As String
        Public strTel As String
        Public strFirstName As String
        Public strParentsName As String
        Public strParentsLastName As String
        Public shtParentsAttr As Int16
        Public strParentsYearChar As String
        Public strParentsYearBarthday As String
        Public strGirlName As String
        Public strGirlLastName As String
        Public shtGirlAttr As Int16
        Public strGirlYearChar As String
        Public strGirlYearBarthday As String

        Public Sub Clear()

            ' ReDim with upper bound 4 gives five elements, one for each address part 1 to 5.
            ReDim strAddress1(4)
            ReDim strAddress2(4)

            Array.Clear(strAddress1, 0, 5)
            Array.Clear(strAddress2, 0, 5)

            strZipCode = ""
            strTel = ""
            strFirstName = ""

            strParentsName = ""
            strParentsLastName = ""
            shtParentsAttr = -1

            strParentsYearChar = ""
            strParentsYearBarthday = ""

            strGirlName = ""
            strGirlLastName = ""
            shtGirlAttr = -1

            strGirlYearChar = ""
            strGirlYearBarthday = ""

        End Sub

    End Structure

    ''' <summary>
    ''' Fields of one T_ZipNew row; Clear empties the strings so unmapped columns are inserted as
    ''' empty values.
    ''' </summary>
    Private Structure usrNewZipTag

        Public intZipKey As Int32
        Public strZipCode As String
        Public strSubAddress1 As String
        Public strSubAddress2 As String
        Public strSubAddress3 As String
        Public strAddress1 As String
        Public strAddress2 As String
        Public strAddress3 As String

        Public Sub Clear()

            strZipCode = ""
            strSubAddress1 = ""
            strSubAddress2 = ""
            strSubAddress3 = ""
            strAddress1 = ""
            strAddress2 = ""
            strAddress3 = ""
        End Sub

    End Structure

    ''' <summary>
    ''' Running counters for the new customer import, set at the start of cmdInport_Click and
    ''' advanced per line by subReadNewUserConvert.
    ''' </summary>
    Private Structure usrConvertStatusTag

        Public intControlCode As Int32
        Public intPrimaryKey As Int32

    End Structure


#End Region


End Class
