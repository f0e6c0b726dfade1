' Keeps fifty numbered print-setting slots in memory, saves them to and loads them from
' PrintEnviron.Xml in the application data folder, and applies one slot to a Crystal Reports
' report before it is printed or previewed. fncPrintEnvironRead must run before any slot is used:
' it creates the file with fifty placeholder rows when the file is absent, then copies each row
' into usrPrintEnviron. basPrintEnvironMemorySave changes a slot only in memory, and
' basPrintEnvironWrite writes all fifty slots back to the file. fncReportEnvironSetting loads a
' report, stores it in the shared cryRpt and applies the slot named by the report's tag, so it
' must run before basPrinterPrint, which prints whatever cryRpt holds.
Imports System.Xml
Imports Npgsql
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Module basPrint

    'Crystal Reports
    Public cryRpt As ReportClass
#Region "印刷設定タグ定義"

    ' ===================================================================================================================================
    ' 印刷設定タグ定義
    ' ===================================================================================================================================
    Public Structure usrPrintEnvironTag
        Dim strPrinterName As String        '④印刷先プリンタ
        Dim strBasePaperSize As String      '①基本用紙サイズ
        Dim strPrintPaperSize As String     '②印刷用紙サイズ
        Dim strThickness As String          '③紙厚
        Dim strOrientation As String        '⑥向き
        Dim strPaperBin As String           '⑦給紙方式
        ''' <summary>
        ''' Margins are kept in millimetres and converted to twips only when a report is prepared in
        ''' fncReportEnvironSetting.
        ''' </summary>
        Dim shtTopMargin As Short           '上側余白(mm)
        Dim shtLeftMargin As Short          '左側余白(mm)
        Dim shtRightMargin As Short         '右側余白(mm)
        Dim shtBottomMargin As Short        '下側余白(mm)
    End Structure

    ''' <summary>
    ''' Upper bound 49 gives fifty slots, indexes 0 to 49; the create, read and write loops
    ''' hard-code the same range, so changing the size means changing them too.
    ''' </summary>
    Public usrPrintEnviron(49) As usrPrintEnvironTag '印刷設定

#End Region

#Region "印刷設定ファイル取り扱い関連"

    ' ********************************************************************************************************
    '
    '
    '       順番は絶対
    '
    '
    '
    ' ********************************************************************************************************

    Private Sub subPrintEnvironDataTableSet(ByRef dset As System.Data.DataSet, ByRef dtbl As System.Data.DataTable)

        '項目作成
        dtbl = dset.Tables.Add("PrintValue")
        ' dtbl is ByRef and from here refers to the table owned by the DataSet, named PrintValue
        ' to match the table fncPrintEnvironRead looks up. Columns are added in a fixed order
        ' because subPrintEnvironCreate fills rows by position: each value in its Rows.Add list
        ' lands in the column at the same position, so reordering here would put strings into the
        ' Int16 margin columns.
        With dtbl
            .Columns.Add("PrinterName", System.Type.GetType("System.String"))      '①プリンター名
            .Columns.Add("BasePaperSize", System.Type.GetType("System.String"))    '②基本用紙サイズ
            .Columns.Add("PrintPaperSize", System.Type.GetType("System.String"))   '③印刷用紙サイズ
            .Columns.Add("Thickness", System.Type.GetType("System.String"))        '④紙厚
            .Columns.Add("Orientation", System.Type.GetType("System.String"))      '⑤向き
            .Columns.Add("PaperBin", System.Type.GetType("System.String"))         '⑥給紙方式
            .Columns.Add("TopMargin", System.Type.GetType("System.Int16"))         '上側余白
            .Columns.Add("LeftMargin", System.Type.GetType("System.Int16"))        '左側余白
            .Columns.Add("RightMargin", System.Type.GetType("System.Int16"))       '右側余白
            .Columns.Add("BottomMargin", System.Type.GetType("System.Int16"))      '下側余白
        End With

    End Sub

    ''' <summary>
    ''' Writes a new settings file holding fifty rows of empty text and zero margins, so the
    ''' fixed-range loop in fncPrintEnvironRead finds every row it indexes.
    ''' </summary>
    Private Sub subPrintEnvironCreate(ByVal strFileName As String)
        Dim Dset As System.Data.DataSet
        Dim Dtbl As System.Data.DataTable
        Dim nwtStreamWriter As System.IO.StreamWriter
        Dim nwtShort As Short

        'dataset生成(新規作成でも読み込みでも、Datasetは必要)
        Dset = New System.Data.DataSet("PrintValue")
        Dtbl = New System.Data.DataTable

        '項目作成
        subPrintEnvironDataTableSet(Dset, Dtbl)

        For nwtShort = 0 To 49
            '全ポイントに仮データセット
            '行データ作成
            Dtbl.Rows.Add("", "", "", "", "", "", 0, 0, 0, 0)
        Next

        '書き込み
        nwtStreamWriter = New System.IO.StreamWriter(strFileName, False, System.Text.Encoding.Default)
        Try
            ' False in the constructor overwrites any existing file, and WriteSchema stores the
            ' column types ahead of the data so ReadXml can restore the margins as Int16.
            Dset.WriteXml(nwtStreamWriter, System.Data.XmlWriteMode.WriteSchema)
        Finally
            '後処理
            If Not IsNothing(nwtStreamWriter) Then
                DirectCast(nwtStreamWriter, System.IDisposable).Dispose()
            End If
        End Try
        ' These objects are disposed only on the normal path; if WriteXml throws, the writer is
        ' still closed by Finally and the exception propagates to the caller.
        Dset.Dispose()
        Dtbl.Dispose()
    End Sub

    ''' <summary>
    ''' Fills usrPrintEnviron from rows 0 to 49 of the PrintValue table, creating the file first if
    ''' absent; a file with fewer than fifty rows, or without that table, makes the row lookup fail
    ''' instead of leaving slots unset.
    ''' </summary>
    Public Sub fncPrintEnvironRead()
        Dim Dset As System.Data.DataSet
        Dim Dtbl As System.Data.DataTable
        Dim nwtshort As Short
        Dim strFilePath As String = basUtility.strApplicationDataFolder & "\PrintEnviron.Xml"
        Dim srReader As System.IO.StreamReader

        'ファイル存在チェック
        Dset = New System.Data.DataSet("PrintValue")
        nwtshort = 0

        If System.IO.File.Exists(strFilePath) = False Then
            '存在しない場合
            '新規ファイル作成
            '起動時のみの制御なので問題ない
            Call subPrintEnvironCreate(strFilePath)
        End If

        'ファイル読み込み
        srReader = New System.IO.StreamReader(strFilePath, System.Text.Encoding.Default)
        ' Encoding.Default is used by every reader and writer here, so text written by
        ' basPrintEnvironWrite is read back in the same encoding.
        Try
            'XMLファイル読込
            Dset.ReadXml(srReader)

            'Table取得
            Dtbl = Dset.Tables("PrintValue")
            '文字変換
            For nwtshort = 0 To 49
                usrPrintEnviron(nwtshort).strPrinterName = Dtbl.Rows(nwtshort).Item("PrinterName").ToString
                usrPrintEnviron(nwtshort).strBasePaperSize = Dtbl.Rows(nwtshort).Item("BasePaperSize").ToString
                usrPrintEnviron(nwtshort).strPrintPaperSize = Dtbl.Rows(nwtshort).Item("PrintPaperSize").ToString
                usrPrintEnviron(nwtshort).strThickness = Dtbl.Rows(nwtshort).Item("Thickness").ToString
                usrPrintEnviron(nwtshort).strOrientation = Dtbl.Rows(nwtshort).Item("Orientation").ToString
                usrPrintEnviron(nwtshort).strPaperBin = Dtbl.Rows(nwtshort).Item("PaperBin").ToString
                ' Margins pass through basUtility.fncNumericConvert before Convert.ToInt16; a
                ' stored value outside the Int16 range raises an overflow and stops the load
                ' part-way through the array.
                usrPrintEnviron(nwtshort).shtTopMargin = Convert.ToInt16(basUtility.fncNumericConvert(Dtbl.Rows(nwtshort).Item("TopMargin")))
                usrPrintEnviron(nwtshort).shtLeftMargin = Convert.ToInt16(basUtility.fncNumericConvert(Dtbl.Rows(nwtshort).Item("LeftMargin")))
                usrPrintEnviron(nwtshort).shtRightMargin = Convert.ToInt16(basUtility.fncNumericConvert(Dtbl.Rows(nwtshort).Item("RightMargin")))
                usrPrintEnviron(nwtshort).shtBottomMargin = Convert.ToInt16(basUtility.fncNumericConvert(Dtbl.Rows(nwtshort).Item("BottomMargin")))
            Next
        Finally
            '後処理
            If Not IsNothing(srReader) Then
                DirectCast(srReader, System.IDisposable).Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the table from all fifty slots and overwrites the file, so edits made with
    ''' basPrintEnvironMemorySave reach the file only when this runs.
    ''' </summary>
    Public Sub basPrintEnvironWrite()
        Dim Dset As System.Data.DataSet
        Dim Dtbl As System.Data.DataTable
        Dim nwtshort As Short
        Dim strFilePath As String = basUtility.strApplicationDataFolder & "\PrintEnviron.Xml"
        Dim swWriter As System.IO.StreamWriter

        'dataset生成(新規作成でも読み込みでも、Datasetは必要)
        Dset = New System.Data.DataSet("PrintValue")
        Dtbl = New System.Data.DataTable

        '項目作成
        subPrintEnvironDataTableSet(Dset, Dtbl)

        'データセット
        With Dtbl
            For nwtshort = 0 To 49
                '行データ作成
                .Rows.Add(.NewRow)

                ' The table starts empty, so the row just added always sits at index nwtshort and
                ' these assignments fill that same row.
                .Rows(nwtshort).Item("PrinterName") = usrPrintEnviron(nwtshort).strPrinterName
                .Rows(nwtshort).Item("BasePaperSize") = usrPrintEnviron(nwtshort).strBasePaperSize
                .Rows(nwtshort).Item("PrintPaperSize") = usrPrintEnviron(nwtshort).strPrintPaperSize
                .Rows(nwtshort).Item("Thickness") = usrPrintEnviron(nwtshort).strThickness
                .Rows(nwtshort).Item("Orientation") = usrPrintEnviron(nwtshort).strOrientation
                .Rows(nwtshort).Item("PaperBin") = usrPrintEnviron(nwtshort).strPaperBin
                .Rows(nwtshort).Item("TopMargin") = usrPrintEnviron(nwtshort).shtTopMargin
                .Rows(nwtshort).Item("LeftMargin") = usrPrintEnviron(nwtshort).shtLeftMargin
                .Rows(nwtshort).Item("RightMargin") = usrPrintEnviron(nwtshort).shtRightMargin
                .Rows(nwtshort).Item("BottomMargin") = usrPrintEnviron(nwtshort).shtBottomMargin
            Next
        End With

        '書き込み
        swWriter = New System.IO.StreamWriter(strFilePath, False, System.Text.Encoding.Default)
        Try
            Dset.WriteXml(swWriter, System.Data.XmlWriteMode.WriteSchema)
        Finally
            '後処理
            If Not IsNothing(swWriter) Then
                DirectCast(swWriter, System.IDisposable).Dispose()
            End If
        End Try

    End Sub

#End Region

#Region "印刷設定"

    ' ********************************************************************************************************
    '   機能      : 印刷設定をメモリー上に保存する
    '   返り値    : 無し 
    '   機能説明  : usrPrintEnviron()にセットする
    ' ********************************************************************************************************
    Public Sub basPrintEnvironMemorySave(ByVal shtSavePosition As Short, ByVal strPrinterName As String, ByVal strBasePaperSize As String, ByVal strPrintPaperSize As String, ByVal strThickness As String, ByVal strOrientation As String, ByVal strPaperBin As String, ByVal shtTopMargin As Short, ByVal shtLeftMargin As Short, ByVal shtRightMargin As Short, ByVal shtBottomMargin As Short)

        ' shtSavePosition must be 0 to 49, or the array access throws; the slot is overwritten in
        ' memory only.
        With usrPrintEnviron(shtSavePosition)
            .strPrinterName = strPrinterName
            .strBasePaperSize = strBasePaperSize
            .strPrintPaperSize = strPrintPaperSize
            .strThickness = strThickness
            .strOrientation = strOrientation
            .strPaperBin = strPaperBin
            .shtTopMargin = shtTopMargin
            .shtLeftMargin = shtLeftMargin
            .shtRightMargin = shtRightMargin
            .shtBottomMargin = shtBottomMargin
        End With

    End Sub
    ''' <summary>
    ''' Upper-cases the name before the Contains check, so any mix of upper and lower case in the
    ''' vendor text matches; a Nothing name throws rather than returning False.
    ''' </summary>
    Public Function fncRichoPrinterJudge(ByVal strPrinterName As String) As Boolean

        'プリンタ名がRICOHを含んでいればTrue、含んでいなければFalse
        If strPrinterName.ToUpper.Contains("RICOH") Then
            fncRichoPrinterJudge = True
        Else
            fncRichoPrinterJudge = False
        End If

    End Function


    ''' <summary>
    ''' args must hold at least fifteen entries, because indexes 0 to 14 are forwarded to
    ''' basCrystalReport.cryGetReport; the returned tag supplies both the report object and the slot
    ''' number used for every setting below, and that slot number is returned to the caller.
    ''' </summary>
    Public Function fncReportEnvironSetting(ByVal strReportName As String, ByVal objStartCode As Object, ByVal objEndCode As Object, ParamArray args() As Object) As Short

        Dim crMargins As PageMargins
        Dim cryTag As basCrystalReport.usrCrystalReportTag

        cryTag = basCrystalReport.cryGetReport(strReportName, objStartCode, objEndCode, args(0), args(1), args(2), args(3), args(4), args(5), args(6), args(7), args(8), args(9), args(10), args(11), args(12), args(13), args(14))

        cryRpt = cryTag.cryObject
        With cryRpt
            crMargins = .PrintOptions.PageMargins
            crMargins = .PrintOptions.PageMargins
            ' 56.69291338582678 is 1440 / 25.4, the number of twips in a millimetre, since Crystal
            ' Reports page margins are measured in twips; Int truncates, so a 10 mm margin becomes
            ' Int(566.93) = 566 twips.
            crMargins.leftMargin = Int(56.69291338582678 * usrPrintEnviron(cryTag.shtReportEnviron).shtLeftMargin)  'shtReportEnvironはRCDタグに入っているモノ
            crMargins.topMargin = Int(56.69291338582678 * usrPrintEnviron(cryTag.shtReportEnviron).shtTopMargin)
            crMargins.rightMargin = Int(56.69291338582678 * usrPrintEnviron(cryTag.shtReportEnviron).shtRightMargin)
            crMargins.bottomMargin = Int(56.69291338582678 * usrPrintEnviron(cryTag.shtReportEnviron).shtBottomMargin)
            ' Edits to crMargins take effect only once they are passed back through
            ' ApplyPageMargins.
            .PrintOptions.ApplyPageMargins(crMargins)
            ' The report is bound to the dataset built by cryGetReport before the printer options
            ' below are set.
            .SetDataSource(cryTag.npgDataSet)
        End With

        ' An error raised while setting the printer shows a message. Any error raised while setting
        ' the paper size, orientation or feed is ignored, and the next assignment still runs. A
        ' value that matches no case shows a message and leaves the report's own setting in place.
        On Error Resume Next
        With cryRpt.PrintOptions
            .PrinterName = usrPrintEnviron(cryTag.shtReportEnviron).strPrinterName
            If Err.Number <> 0 Then
                MessageBox.Show("印刷先プリンタが見つかりません", "印刷設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Err.Clear()
            End If
            ' Only the base paper size chooses the paper. Values are compared as exact text, so,
            ' for example, a slot holding a4 in lower case falls into Case Else.
            Select Case usrPrintEnviron(cryTag.shtReportEnviron).strBasePaperSize
                Case "A3"
                    .PaperSize = PaperSize.PaperA3
                Case "A4"
                    .PaperSize = PaperSize.PaperA4
                Case "A5"
                    .PaperSize = PaperSize.PaperA5
                Case "B4"
                    .PaperSize = PaperSize.PaperB4
                Case "B5"
                    .PaperSize = PaperSize.PaperB5
                Case Else
                    MessageBox.Show("用紙サイズが不正です", "印刷設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            ' Orientation here and the feed below also use exact text matching, so labels saved in
            ' a slot must be spelled exactly as in these Case lines.
            Select Case usrPrintEnviron(cryTag.shtReportEnviron).strOrientation
                Case "横向き"
                    .PaperOrientation = PaperOrientation.Landscape
                Case "縦向き"
                    .PaperOrientation = PaperOrientation.Portrait
                Case Else
                    MessageBox.Show("用紙の向きが不正です", "印刷設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            Select Case usrPrintEnviron(cryTag.shtReportEnviron).strPaperBin
                Case "手差し"
                    .PaperSource = PaperSource.Manual
                Case "自動"
                    .PaperSource = PaperSource.Auto
                Case Else
                    MessageBox.Show("給紙方法が不正です", "印刷設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End With
        ' Normal error handling resumes from here, so errors after this point are no longer
        ' skipped silently.
        On Error GoTo 0

        ' The returned slot number lets basReportPrintCommand read the same settings when it calls
        ' basPrinterPrint.
        fncReportEnvironSetting = cryTag.shtReportEnviron

    End Function

    ''' <summary>
    ''' Prints one collated copy of cryRpt between the given pages; fncReportEnvironSetting must
    ''' have prepared cryRpt first, or there is nothing valid to print.
    ''' </summary>
    Public Sub basPrinterPrint(ByVal strPrinterName As String, ByVal strBasePaperSize As String, ByVal strPrintPaperSize As String, ByVal strThickness As String, ByVal strPaperBin As String, ByVal shtStartPage As Short, ByVal shtEndPage As Short)

        cryRpt.PrintToPrinter(1, True, shtStartPage, shtEndPage)

    End Sub


    ''' <summary>
    ''' blnMode True prints directly and False opens a preview; in both branches args must hold at
    ''' least fifteen entries.
    ''' </summary>
    Public Sub basReportPrintCommand(ByVal blnMode As Boolean, ByVal strReportName As String, ByVal objStartCode As Object, ByVal objEndCode As Object, ParamArray args() As Object)
        Dim shtPrintSettingNo As Short

        If blnMode = True Then
            '直接印刷
            shtPrintSettingNo = fncReportEnvironSetting(strReportName, objStartCode, objEndCode, args)
            ' Start and end page 0 ask Crystal Reports to print every page of the report.
            basPrinterPrint(usrPrintEnviron(shtPrintSettingNo).strPrinterName, usrPrintEnviron(shtPrintSettingNo).strBasePaperSize, usrPrintEnviron(shtPrintSettingNo).strPrintPaperSize, usrPrintEnviron(shtPrintSettingNo).strThickness, usrPrintEnviron(shtPrintSettingNo).strPaperBin, 0, 0)
        Else
            'プレビュー
            Using frmView As New frmPrintView()
                ' The preview form receives the report name, both codes and the first fifteen
                ' parameters and is shown modally; the Using block disposes it once the dialog
                ' closes.
                With frmView
                    .PrintStartCode = objStartCode
                    .PrintEndCode = objEndCode
                    .Parameter1 = args(0)
                    .Parameter2 = args(1)
                    .Parameter3 = args(2)
                    .Parameter4 = args(3)
                    .Parameter5 = args(4)
                    .Parameter6 = args(5)
                    .Parameter7 = args(6)
                    .Parameter8 = args(7)
                    .Parameter9 = args(8)
                    .Parameter10 = args(9)
                    .Parameter11 = args(10)
                    .Parameter12 = args(11)
                    .Parameter13 = args(12)
                    .Parameter14 = args(13)
                    .Parameter15 = args(14)
                    .CrystalReportName = strReportName
                    .ShowDialog()
                End With
            End Using
        End If
    End Sub

#End Region

End Module
