' Finds the GofukuSystem settings file, reads it, and on the update button swaps the ItemCount and
' SalesPrice columns of every T_StockedSlip row inside one transaction. On load it also registers
' a one-shot idle handler that closes the form if the main program or its help viewer is running.
' The settings file is searched for in the roaming, common and then local application data
' folders, and the update button is disabled if none of them has it. Helper routines build file
' paths, collect subfolders recursively and run a semicolon-delimited SQL script one statement at
' a time.
Imports Npgsql
Imports NpgsqlTypes
Imports System
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO

Public Class frmUpdate

    Private Const cntProgram As String = "GofukuSystem.exe"

    ' ※ユーザ環境フォルダー(フルパス)
    Private strEnvironPath As String

    ' ※ダウンロードフォルダー(フルパス)
    Private strDownPath As String

    ' ※実行フォルダー(フルパス)
    Private strMyPath As String

    ' ※更新フォルダー(フルパス)
    Private strNewVersion As String

    ' **
    ' *サブディレクトリ情報を取得
    ' *DirPath  ：起点となるディレクトリ
    ' *Dirs     ：サブフォルダーパス一覧
    ' *          ：呼び出し元ディレクトリ自身は含まない
    ' *戻り値：なし
    ' **
    Private Sub GetSubDirectories(ByVal DirPath As String, ByRef Dirs As List(Of String))

        Dim subDir As String
        Dim sub_Dirs() As String

        '指定したディレクトリ内のすべてのサブディレクトリを取得する()
        sub_Dirs = IO.Directory.GetDirectories(DirPath)
        ' Depth-first: each child is added before its own descendants, so Dirs fills as A, A\x, B.
        ' The list is appended to, never cleared.
        For Each subDir In sub_Dirs
            'サブフォルダー名をリストに追加する
            Dirs.Add(subDir)

            '再帰処理
            GetSubDirectories(subDir, Dirs)
        Next

    End Sub

    ''' <summary>
    ''' Adds a backslash only when the folder lacks one, so "C:\Data" and "C:\Data\" both give
    ''' "C:\Data\Environ.xml". An empty folder throws, because Last needs at least one character.
    ''' </summary>
    Private Function subFileFullPathGet(ByVal strFolder As String, _
                                        ByVal strFile As String) As String

        If CStr(strFolder.Last()) = "\" Then
            subFileFullPathGet = strFolder + strFile
        Else
            subFileFullPathGet = strFolder + "\" + strFile
        End If

    End Function

    ''' <summary>
    ''' Reads a Shift-JIS script, gathering trimmed non-blank lines until one ends in ";", then runs
    ''' that batch and clears it. Returns False when every batch succeeds or the file has none.
    ''' </summary>
    Private Function subSQLFileExcute(ByVal strSQLFileName As String) As Boolean

        Dim strText As String
        Dim strWork As String
        Dim strMSG As String
        Dim blnExcute As Boolean

        Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim cSr As StreamReader = New StreamReader(strSQLFileName, encoding)

        strText = ""
        strMSG = ""

        Do While cSr.Peek() >= 0
            strWork = Trim(cSr.ReadLine())
            If strWork.Length <> 0 Then
                If strMSG.Length = 0 Then
                    strMSG = strWork
                End If
                If InStr(strWork, "/*", CompareMethod.Text) = 0 Then
                    strText = strText & strWork & vbCrLf
                End If
                ' Text after the last ";" is never executed.
                If CStr(strWork.Last()) = ";" Then
                    lblStatus.Text = strMSG
                    My.Application.DoEvents()
                    ' A True result is treated as failure, as in cmdUpdate_Click; the loop stops
                    ' and the file is closed.
                    blnExcute = pglExcute(Cnn, strText)
                    If blnExcute Then
                        Exit Do
                    End If
                    strText = ""
                    strMSG = ""
                End If
            End If
        Loop

        cSr.Close()

        subSQLFileExcute = blnExcute

    End Function

    ' ※呉服屋が起動中かどうか？
    Private Sub Application_Idle(ByVal sender As Object, ByVal e As EventArgs)

        Dim p As System.Diagnostics.Process
        Dim strProgram As String = ""

        ' 注意 Visual Studio でデバッグ中の場合は、VSHost が呼ばれてしまう（制御不可）
        For Each p In System.Diagnostics.Process.GetProcesses
            ' 呉服屋起動中
            Select Case p.ProcessName
                Case "GofukuSystem"
                    strProgram = "呉服屋システム"

                Case "hh"
                    strProgram = "呉服屋システム用ヘルプ"

            End Select
        Next

        ' If both processes run, the message names whichever was enumerated last.
        If strProgram.Length <> 0 Then
            MessageBox.Show(strProgram & "が起動されています。停止して下さい", _
                            "バージョンアップ", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            Me.Close()
        End If

        ' Removing the handler makes the scan run once, on the first idle after the form appears.
        RemoveHandler Application.Idle, AddressOf Application_Idle

    End Sub

    ' ※フォームクロージング
    Private Sub frmUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.Dispose()

    End Sub

    ' ※フォームロード
    Private Sub frmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblStatus.Text = ""

        ' Deferred to Application.Idle so the check runs after the form is shown.
        AddHandler Application.Idle, AddressOf Application_Idle

        lblFilePath.Text = ""

        strEnvironPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\GofukuSystem"
        If Not File.Exists(subFileFullPathGet(strEnvironPath, "Environ.xml")) Then
            strEnvironPath = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\GofukuSystem"
            If Not File.Exists(subFileFullPathGet(strEnvironPath, "Environ.xml")) Then
                strEnvironPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\GofukuSystem"
                If Not File.Exists(subFileFullPathGet(strEnvironPath, "Environ.xml")) Then
                    MessageBox.Show("環境設定ファイルが存在しません", "更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmdUpdate.Enabled = False
                    Exit Sub
                End If
            End If
        End If

        ' ※環境設定情報の取得
        strEnvironFilePath = subFileFullPathGet(strEnvironPath, "Environ.xml")
        lblFilePath.Text = strEnvironFilePath
        ' strEnvironFilePath is what cmdUpdate_Click later tests for emptiness.
        basEnvironRead(0, strEnvironFilePath)

        Dim strInitial As String
        ' ※実行パス(DB作成フォルダー位置)
        strInitial = subFileFullPathGet(My.Application.Info.DirectoryPath, cntProgram)

    End Sub

    ' ※環境フォルダーを選択するボタンが押された？
    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click

        Dim frmFileSelect As New OpenFileDialog

        ' Choosing a file re-enables the update button, but the chosen path is only shown in
        ' lblFilePath and is not used by the update.
        frmFileSelect.FileName = cntProgram
        frmFileSelect.InitialDirectory = "C:\"
        frmFileSelect.Filter = "プログラム|GofukuSystem.exe"
        frmFileSelect.Title = "呉服屋システムを選択してください"
        frmFileSelect.RestoreDirectory = True
        frmFileSelect.CheckFileExists = True
        frmFileSelect.CheckPathExists = True
        If frmFileSelect.ShowDialog = Windows.Forms.DialogResult.OK Then
            lblFilePath.Text = frmFileSelect.FileName
            cmdUpdate.Enabled = True
        End If

    End Sub

    ' ※更新ボタンが押された？
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click

        Dim blnExcute As Boolean

        ' ※環境設定読み込み
        If strEnvironFilePath.Length < 1 Then
            MessageBox.Show("環境設定ファイルが存在しません", "更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The update runs only when settings entry 1 is "localhost"; any other value does nothing
        ' and shows no message.
        If usrEnviron(1).strValue = "localhost" Then
            Cnn = pglCnn(usrEnviron(1).strValue, LCase("DataDB"), "postgres", "password")
            If Cnn.State.ToString() <> "Open" Then
                MessageBox.Show("データベースに接続できません", "更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            pglBeginTransaction(Cnn)
            ' Both SET expressions read the old row values, so the columns swap: ItemCount 3 with
            ' SalesPrice 5000 becomes 5000 and 3. Running it twice restores the data.
            blnExcute = pglExcute(Cnn, " Update T_StockedSlip SET ItemCount=SalesPrice, SalesPrice=ItemCount;")
            ' On failure the transaction is rolled back, so no row is half-swapped.
            If blnExcute Then
                pglRollbackTransaction(Cnn)
                MessageBox.Show("更新に失敗しました。", "更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                pglCommitTransaction(Cnn)
            End If
            MessageBox.Show("更新が完了しました。", "更新", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
End Class
