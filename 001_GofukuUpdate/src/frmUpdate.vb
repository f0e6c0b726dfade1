' Upgrades an installed program and its PostgreSQL database from the folder this updater runs in.
' On load, the form looks for the installed executable under a C:\Program* folder and picks the
' first of three app-data folders that holds Environ.xml. It reads the version of the executable
' bundled with the updater and hooks a one-shot idle check that closes the form if the program or
' its help viewer is running. On update, the installed version decides which database steps run,
' in a fixed order, each only when the step before it left no error text. The executable is then
' copied over, and the help file is copied only when it is newer. strDownPath and strNewVersion
' must be set before subSQLUpdate runs, and each database step reopens the shared Cnn.
Imports System.IO
Imports System.Text
Imports Npgsql

Public Class frmUpdate
    '更新対象プログラム
    Const cntProgram As String = "GofukuSystem.exe"

    ''' <summary>
    ''' Folder holding Environ.xml, chosen in frmUpdate_Load from the roaming, common and local
    ''' application data folders, tried in that order.
    ''' </summary>
    Private strEnvironPath As String
    ''' <summary>
    ''' strDownPath is the updater's own folder and strMyPath is the installed program's folder,
    ''' both set in cmdUpdate_Click; strNewVersion is the bundled executable's version, set on load
    ''' and used in subSQLUpdate's error text.
    ''' </summary>
    Private strDownPath, strMyPath, strNewVersion As String

    ''' <summary>
    ''' サブフォルダーのフルパスを取得
    ''' </summary>
    ''' <param name="DirPath">取得対象のフォルダー</param>
    Private Sub GetSubDirectories(ByVal DirPath As String, ByRef Dirs As List(Of String))
        ' Depth-first walk that adds each folder before its own subfolders, appending to the
        ' caller's list, so Dirs must already exist.
        For Each d As String In Directory.GetDirectories(DirPath)
            Dirs.Add(d)
            GetSubDirectories(d, Dirs)
        Next
    End Sub
    ''' <summary>
    ''' Adds a backslash only when the folder lacks one, so "C:\A" and "C:\A\" with "B.txt" both
    ''' give "C:\A\B.txt"; strFolder must be non-empty, because Last throws on an empty string.
    ''' </summary>
    Private Function subFileFullPathGet(ByVal strFolder As String, ByVal strFile As String) As String
        'フォルダー名とファイルを結合
        If strFolder.Last = "\" Then
            Return strFolder + strFile
        Else
            Return strFolder + "\" + strFile
        End If
    End Function
    ''' <summary>
    ''' Reads a Shift-JIS script line by line and builds each statement until a line ends in ";". It
    ''' returns True as soon as pglExcute reports a failure, and False for a script that runs
    ''' through or is empty.
    ''' </summary>
    Private Function subSQLFileExcute(ByVal strSQLFileName As String) As Boolean
        Dim strSQL As String = ""
        Dim strWork As String, strLabel As String = ""
        Dim objEncording As Encoding
        Dim srFile As StreamReader
        Dim pglRec As Boolean
        'SQL実行
        'Shift-JISの日本語で書かれたテキストファイルとして開く
        objEncording = Encoding.GetEncoding("Shift-JIS")
        'Shift-JISで読み込む
        srFile = New StreamReader(strSQLFileName, objEncording)
        Do While srFile.Peek >= 0
            strWork = Trim(srFile.ReadLine)
            If strWork.Length Then
                If strLabel.Length = 0 Then
                    strLabel = strWork
                End If
                '/* を含む行はコメントと判断
                If InStr(strWork, "/*", CompareMethod.Text) = 0 Then
                    strSQL &= strWork & vbNewLine
                End If
                ';で終わったら実行
                If strWork.Last = ";" Then
                    lblStatus.Text = strLabel
                    My.Application.DoEvents()
                    pglRec = pglExcute(Cnn, strSQL)
                    ' A True result from pglExcute is treated as failure, so the loop stops and
                    ' the True is returned; otherwise the buffers are cleared for the next
                    ' statement.
                    If pglRec Then
                        Exit Do
                    Else
                        strSQL = ""
                        strLabel = ""
                    End If
                End If
            End If
        Loop
        srFile.Close()
        Return pglRec
    End Function
    ''' <summary>
    ''' Runs on the first idle after load. It scans every process for the program ("GofukuSystem")
    ''' or the help viewer ("hh"); if both are running, the one found last is named in the message.
    ''' The form then closes.
    ''' </summary>
    Private Sub Application_Idle(ByVal sender As Object, ByVal e As EventArgs)
        Dim objProSesses() As Process = System.Diagnostics.Process.GetProcesses()
        Dim objProcess As System.Diagnostics.Process
        Dim strProgram As String = ""
        For Each objProcess In objProSesses
            Select Case objProcess.ProcessName
                Case "GofukuSystem"
                    strProgram = "呉服屋システム"
                Case "hh"
                    strProgram = "呉服屋システム用ヘルプ"
            End Select
        Next
        If strProgram.Length Then
            MessageBox.Show(strProgram & "が起動されています。停止して下さい", "バージョンアップ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If
        ' Unhooking makes the scan run once; without it, the process list would be rescanned on
        ' every idle.
        RemoveHandler Application.Idle, AddressOf Application_Idle
    End Sub
    Private Sub frmUpdate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strProgramPath As String
        Dim strWork As String = ""
        Dim strDirectory As String

        lblStatus.Text = ""
        AddHandler Application.Idle, AddressOf Application_Idle

        lblFilePath.Text = ""
        cmdUpdate.Enabled = False

        ' Searches top-level C:\ folders whose names start with "Program" and stops at the first
        ' that holds the executable. If none holds it, the label keeps the last path tried and the
        ' button stays disabled until one is picked with cmdSelect.
        For Each strDirectory In Directory.GetDirectories("C:\", "Program*")
            strWork = strDirectory & "\呉服屋システム\GofukuSystem.exe"
            If File.Exists(strWork) Then
                cmdUpdate.Enabled = True
                Exit For
            End If
        Next

        lblFilePath.Text = strWork
        '環境設定ファイルを取得
        strEnvironPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\GofukuSystem"
        ' If none of the three folders holds Environ.xml, the method exits before
        ' strEnvironFilePath and strNewVersion are set, and updating stays disabled.
        If File.Exists(subFileFullPathGet(strEnvironPath, "Environ.xml")) = False Then
            strEnvironPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + "\GofukuSystem"
            If File.Exists(subFileFullPathGet(strEnvironPath, "Environ.xml")) = False Then
                strEnvironPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) + "\GofukuSystem"
                If File.Exists(subFileFullPathGet(strEnvironPath, "Environ.xml")) = False Then
                    MessageBox.Show("環境設定ファイルが存在しません", "更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmdUpdate.Enabled = False
                    Exit Sub
                End If
            End If
        End If
        strEnvironFilePath = subFileFullPathGet(strEnvironPath, "Environ.xml")
        basEnvironRead(0, strEnvironFilePath)
        '自分のバージョン
        strProgramPath = subFileFullPathGet(My.Application.Info.DirectoryPath, cntProgram)
        strNewVersion = fncGetVersion(strProgramPath)
        Me.Text = strNewVersion & "へアップグレード"
    End Sub

    Private Sub cmdSelect_Click(sender As Object, e As EventArgs) Handles cmdSelect.Click
        Dim dlgOpen As New System.Windows.Forms.OpenFileDialog()


        ' The filter and default name restrict the choice to the exact program file name, and only
        ' a confirmed OK enables updating.
        dlgOpen.FileName = cntProgram
        dlgOpen.InitialDirectory = "C:\"
        dlgOpen.Filter = "プログラム|" & cntProgram
        dlgOpen.Title = "呉服屋システムを選択してください"
        dlgOpen.RestoreDirectory = True
        dlgOpen.CheckFileExists = True
        dlgOpen.CheckPathExists = True

        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblFilePath.Text = dlgOpen.FileName
            cmdUpdate.Enabled = True
        End If


    End Sub
    ''' <summary>
    ''' Returns True only when the downloaded copy is strictly newer. A missing file reports the
    ''' 1601 base date, so a missing installed copy always counts as older and a missing downloaded
    ''' copy is never copied.
    ''' </summary>
    Private Function subTimeStanpCheck(ByVal strFileName As String, ByVal strDownPath As String, ByVal strMyPath As String) As Boolean
        Dim dateNew, dateMy As Date
        '更新時間
        dateNew = File.GetLastWriteTime(subFileFullPathGet(strDownPath, strFileName))
        dateMy = File.GetLastWriteTime(subFileFullPathGet(strMyPath, strFileName))
        '新しいプログラムの方が新しければ、コピー
        If dateNew > dateMy Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Registers a PL/pgSQL function that maps 0 to 3 to month labels and anything else to NULL.
    ''' Doubled quotes escape quotes inside the single-quoted body, and the embedded tabs separate
    ''' the concatenated pieces. Cnn must already be open, and a True result means failure.
    ''' </summary>
    Private Function subFunctionEdit() As Boolean
        '関連する関数の登録
        Dim strSQLFile As String
        'F_CollectSiteName
        strSQLFile = "CREATE OR REPLACE FUNCTION F_CollectSiteName " _
         & "(Integer) RETURNS TEXT As " _
         & "'	BEGIN" _
         & "		IF $1 = 0 THEN" _
         & "			RETURN ''当月'';" _
         & "		ELSEIF $1 = 1 THEN" _
         & "			RETURN ''翌月'';" _
         & "		ELSEIF $1 = 2 THEN" _
         & "			RETURN ''翌々月'';" _
         & "		ELSEIF $1 = 3 THEN" _
         & "			RETURN ''翌々々月'';" _
         & "		ELSE" _
         & "			RETURN Null;" _
         & "		END IF;" _
         & "	END;'" _
         & "language 'plpgsql';"
        Return pglExcute(Cnn, strSQLFile)
    End Function

    Private Function subSQLUpdate(strFIleName As String) As String
        Dim pglRec As Boolean
        Dim strSQLFile As String = ""
        ' Database scripts run only when the first settings entry is "localhost"; for any other
        ' host the function returns "" and the caller treats the step as done.
        If usrEnviron(1).strValue = "localhost" Then
            Cnn = pglCnn(usrEnviron(1).strValue, LCase("DataDB"), "postgres", "password")
            If Cnn.State.ToString = "Open" Then
                ' The script is read from the updater's folder, so strDownPath must already be set
                ' by cmdUpdate_Click.
                pglRec = fncSQLFileExcute(Cnn, subFileFullPathGet(strDownPath, strFIleName), True)
                If pglRec Then
                    strSQLFile = strNewVersion & "SQLバージョンアップに失敗しました"
                End If
                'データベースを切断
                Cnn.Close()
            Else
                strSQLFile = strFIleName & ":データベースに接続できません"
            End If
        End If
        ' Returns "" on success, or the error text otherwise; the caller stops at the first
        ' non-empty result.
        Return strSQLFile
    End Function

    Private Function sub8500Update() As String
        ' Any script error makes the function return True, which as a String is "True", non-empty,
        ' so the caller stops and shows it.
        If subSQLUpdate("8500SQL.txt").Length Then
            Return True
        End If
        Dim pglRec As Boolean = False
        Dim strError As String = ""
        '商品の表示順登録
        Cnn = pglCnn(usrEnviron(1).strValue, LCase("DataDB"), "postgres", "password")
        If Cnn.State.ToString <> "Open" Then
            Return "sub8430Update:データベースに接続できません"
        End If

        'データベースを開く
        Dim strSQL As String = "SELECT ItemCode FROM T_Item Order By ItemCode;"
        Dim shtLoop1, shtIndex1 As Short
        Using dsItem As New DataSet
            Using dadItem As New NpgsqlDataAdapter
                pglCursorOpen(Cnn, strSQL, "T_Item", dadItem, dsItem)
                shtIndex1 = 1 '表示番号にセットするNo
                Dim dttData As DataTable = dsItem.Tables(0)
                shtLoop1 = dttData.Rows.Count
                '現在あるものの表示順を更新
                For shtLoop1 = 0 To shtLoop1 - 1
                    strSQL = "Update T_Item Set ItemIndex = " & shtIndex1.ToString _
                    & " Where ItemCode=" & dttData.Rows(shtLoop1)("ItemCode").ToString & ";"
                    pglRec = pglExcute(Cnn, strSQL)
                    If pglRec Then
                        strError = "Update T_Item Error"
                        Exit For
                    End If
                    shtIndex1 += 1
                Next
                dttData = Nothing
                If pglRec = False Then  '前のSQLでエラーが発生している場合は、実行しない
                    ' Fills the range up to 500 with placeholder rows that have negative codes.
                    ' For example, with 120 items the rows get codes -99880 through -99501 and
                    ' indexes 121 through 500. With 500 or more items, no row is added.
                    For shtLoop1 = shtLoop1 To 499
                        strSQL = "INSERT INTO T_Item (ItemCode, ItemIndex) VALUES (" & -(100000 - shtLoop1).ToString & _
                        ", " & shtIndex1 & ");"
                        pglRec = pglExcute(Cnn, strSQL)
                        If pglRec Then
                            strError = "INSERT INTO T_Itemm Error"
                            Exit For
                        End If
                        shtIndex1 += 1
                    Next
                End If
            End Using
        End Using
        If pglRec Then
            Return True
        End If
        ' Only positive codes are loaded, so the placeholders are left out of the usrItemUserGet
        ' arrays that are searched below.
        strSQL = "SELECT ItemCode, ItemIndex FROM T_Item Where ItemCode>0;"
        Using dsItem As New DataSet
            Using dadItem As New NpgsqlDataAdapter
                pglCursorOpen(Cnn, strSQL, "T_Item", dadItem, dsItem)
                Dim dttData As DataTable = dsItem.Tables(0)
                '項目の登録
                If dttData.Rows.Count Then
                    usrItemUserGet.Initialize(dttData.Rows.Count)
                    For shtIndex1 = 0 To dttData.Rows.Count - 1
                        usrItemUserGet.Add(shtIndex1, dttData.Rows(shtIndex1)("ItemCode"), dttData.Rows(shtIndex1)("ItemIndex"))
                    Next
                End If
                dttData = Nothing
            End Using
        End Using
        ' Counts sales rows with SlipClass 1 for each customer code, each name with full-width and
        ' half-width spaces removed, and each item code taken before the first "-" in GoodsCode.
        ' The ordering keeps each customer's rows together.
        strSQL = "SELECT UserCode, TRANSLATE(UserName,'　 ','') AS Name, split_part(GoodsCode,'-',1) as ItemCode, Count(UserCode) As GetCount  FROM Q_SalesLedger" &
        " Where SlipClass=1 GROUP BY UserCode, Name, ItemCode Order by UserCode, Name;"
        Using dsSlipList As New DataSet
            Using dadSlipList As New NpgsqlDataAdapter
                pglCursorOpen(Cnn, strSQL, "T_GetItemList", dadSlipList, dsSlipList)
                Dim strPrev(1) As String, strNew(1) As String, strGetItem As String = ""
                Dim shtWk(4) As Short
                Dim intLoop1 As Integer
                strPrev = {"", ""}
                strNew = {"", ""}
                strGetItem = ""
                Dim dttData As DataTable = dsSlipList.Tables(0)
                For intLoop1 = 0 To dttData.Rows.Count - 1
                    strNew(0) = fncStringConvert(dttData.Rows(intLoop1)("UserCode"))
                    strNew(1) = fncStringConvert(dttData.Rows(intLoop1)("Name"))
                    ' On a change of customer, the previous customer's edited GetItem is written
                    ' back, and then the new customer's stored GetItem is loaded for editing.
                    If strPrev(0) + strPrev(1) <> strNew(0) + strNew(1) Then
                        If strGetItem.Length Then
                            '前のレコードを登録
                            strSQL = "UPDATE T_UserMenber SET GetItem=" & fncDatabaseString(strGetItem, False) _
                        & " Where UserCode=" & fncDatabaseString(strPrev(0), False) & " And TRANSLATE(UserName,'　 ','')=" & fncDatabaseString(strPrev(1), False) & ";"
                            pglRec = pglExcute(Cnn, strSQL)
                            If pglRec Then
                                strError = "UPDATE T_UserMenber Error"
                                Exit For
                            End If
                        End If
                        'データが切り替わった場合
                        strPrev(0) = strNew(0)
                        strPrev(1) = strNew(1)
                        strSQL = "SELECT GetItem FROM T_UserMenber Where UserCode=" & fncDatabaseString(strPrev(0), False) _
                        & " And TRANSLATE(UserName,'　 ','')=" & fncDatabaseString(strPrev(1), False) & ";"

                        strGetItem = pglExcuteScalar(Cnn, strSQL)
                    End If
                    ' When a customer has an empty stored GetItem, none of that customer's rows
                    ' are applied.
                    If strGetItem.Length Then
                        '取得数に加算
                        shtWk(0) = fncNumericConvert(dttData.Rows(intLoop1)("ItemCode"))
                        shtWk(1) = fncNumericConvert(dttData.Rows(intLoop1)("GetCount"))
                        ' GetItem holds one digit per item at position ItemIndex. The count is
                        ' added and the digit is kept within 0 to 9. For example, digit 3 plus
                        ' GetCount 8 gives 11, which is stored as "9". Codes that Array.IndexOf
                        ' does not find (-1) are skipped.
                        shtWk(2) = Array.IndexOf(usrItemUserGet.shtItemCode, shtWk(0))
                        If shtWk(2) >= 0 Then
                            shtWk(3) = usrItemUserGet.shtItemIndex(shtWk(2))
                            ' Mid is 1-based, so ItemIndex 1, the first number the renumbering
                            ' gives, addresses the first character.
                            shtWk(4) = Mid(strGetItem, shtWk(3), 1)
                            shtWk(4) += shtWk(1)
                            If shtWk(4) < 0 Then
                                '取得数がマイナスになっている場合は0にします
                                shtWk(4) = 0
                            End If
                            If shtWk(4) > 9 Then
                                shtWk(4) = 9
                            End If
                            ' The Mid statement replaces the single character in place and keeps
                            ' the string's length.
                            Mid(strGetItem, shtWk(3), 1) = shtWk(4).ToString
                        End If
                    End If
                Next
                dttData = Nothing
                ' The last customer is still pending after the loop, so it is written here unless
                ' an earlier write failed.
                If strGetItem.Length > 0 And pglRec = False Then
                    strSQL = "UPDATE T_UserMenber SET GetItem=" & fncDatabaseString(strGetItem, False) _
                  & " Where UserCode=" & fncDatabaseString(strPrev(0), False) & " And TRANSLATE(UserName,'　 ','')=" & fncDatabaseString(strPrev(1), False) & ";"
                    pglRec = pglExcute(Cnn, strSQL)
                    If pglRec Then
                        strError = "UPDATE T_UserMenber Error"
                    End If
                End If
            End Using
        End Using
        Return strError
    End Function

    Private Sub cmdUpdate_Click(sender As Object, e As EventArgs) Handles cmdUpdate.Click
        Dim strSQLFile, strPath As String
        Dim strVersion As String

        If File.Exists(lblFilePath.Text) = False Then
            MessageBox.Show("システムが存在しません", "更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmdUpdate.Enabled = False
            Exit Sub
        End If
        If strEnvironFilePath.Length < 1 Then
            MessageBox.Show("環境設定ファイルが存在しません", "更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmdUpdate.Enabled = False
            Exit Sub
        End If
        ' Hiding the control box keeps the form from being closed mid-update, and each DoEvents
        ' repaints the status label.
        Me.Cursor = Cursors.WaitCursor
        Me.ControlBox = False
        lblStatus.Text = ""
        My.Application.DoEvents()
        '更新ファイルが有るフォルダー
        strDownPath = Path.GetDirectoryName(Application.ExecutablePath)
        lblStatus.Text = "ダウンロードしたフォルダ:" & strDownPath
        My.Application.DoEvents()
        '更新される側のフォルダー
        strMyPath = Path.GetDirectoryName(lblFilePath.Text)
        lblStatus.Text = "自分のPCのプログラムフォルダ:" & strMyPath
        My.Application.DoEvents()

        'まず現在のバージョンを調べる
        strVersion = fncGetVersion(subFileFullPathGet(strMyPath, cntProgram))
        lblStatus.Text = "プログラム本体のバージョン:" & strVersion
        My.Application.DoEvents()

        'プログラム全体が動く最低バージョンを決める
        '各バージョンで差分がある場合に記述する
        strSQLFile = ""
        'データベースの更新
        If strVersion < "8.4.1.0" Then
            strSQLFile = subSQLUpdate("8410SQL.txt")
        End If
        If strSQLFile.Length < 1 Then
            If strVersion < "8.4.2.0" Then
                strSQLFile = subSQLUpdate("8420SQL.txt")
            End If
        End If
        If strSQLFile.Length < 1 Then
            If strVersion < "8.5.0.0" Then
                strSQLFile = sub8500Update()
            End If
        End If
        If strSQLFile.Length < 1 Then
            If strVersion < "8.5.1.0" Then
                strSQLFile = subSQLUpdate("8510SQL.txt")
            End If
        End If
        ' Any error text ends the program before a file is copied, so the installed executable is
        ' left as it was.
        If strSQLFile.Length Then
            Me.Cursor = Cursors.Default
            My.Application.DoEvents()
            MessageBox.Show(strSQLFile, "更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            Exit Sub
        End If

        lblStatus.Text = "最新プログラムをコピー中"
        My.Application.DoEvents()
        strPath = subFileFullPathGet(strDownPath, cntProgram)
        lblStatus.Text = "Cpoy:" & strPath
        My.Application.DoEvents()
        ' The executable is always overwritten, whatever its time stamp, unlike the help file
        ' below.
        File.Copy(strPath, lblFilePath.Text, True)
        lblStatus.Text = "CpoyEnd:"
        My.Application.DoEvents()

        If subTimeStanpCheck("Help.chm", strDownPath, strMyPath) Then
            lblStatus.Text = "最新HELPをコピー中"
            My.Application.DoEvents()
            strPath = subFileFullPathGet(strDownPath, "Help.chm")
            File.Copy(strPath, subFileFullPathGet(strMyPath, "Help.chm"), True)
        End If

        lblStatus.Text = ""
        Me.Cursor = Cursors.Default
        My.Application.DoEvents()
        MessageBox.Show("更新が完了しました。", "更新", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Application.Exit()

    End Sub

End Class
