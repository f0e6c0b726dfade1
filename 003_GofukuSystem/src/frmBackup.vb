' Backs up or restores the database tables through a folder of CSV files, one file per table, with
' the mode chosen from the form's Tag when it loads. cmdSelect_Click fills lblFilePath, and
' cmdOK_Click opens its own connection and passes it to subBackup or subRestore. Both return an
' error message, and an empty string means success. subRestore checks that the folder's CSV files
' and the table list match exactly before it deletes and reloads every table inside one
' transaction.
Imports Npgsql
Imports System.IO

Public Class frmBackup

    ''' <summary>
    ''' Set from Me.Tag at load. Only "Backup" selects backup, and any other value selects restore.
    ''' </summary>
    Dim strProcessName As String
    Dim strMessageBoxCaption As String

    Private Function subBackup(ByVal cn As NpgsqlConnection) As String
        Dim strErrMsg As String

        ' strErrMsg holds the target folder here, not a message. With "\\srv\bk\" and the box
        ' checked on day 5 it becomes "\\srv\bk\5_Day\", so day folders are reused each month.
        strErrMsg = lblFilePath.Text
        If chkDayBackup.Checked = True Then
            strErrMsg = strErrMsg & Now.Day.ToString & "_Day\"
        End If

        subBackup = fncBackup(cn, strErrMsg, lblStatus)

    End Function

    Private Function subExcludeFile(ByVal strFileName As String) As Boolean

        ' InStr returns 0 when the text is absent, so the sum is 0 only when neither "temp" nor
        ' "process" appears in the name.
        subExcludeFile = InStr(1, strFileName, "temp") + InStr(1, strFileName, "process")
        If subExcludeFile = 0 Then
            subExcludeFile = False
        Else
            subExcludeFile = True
        End If

    End Function

    Private Function subRestore(ByVal cn As NpgsqlConnection) As String

        Dim strErrMsg As String = ""
        Dim hstTable As Hashtable
        Dim strFileName As String
        Dim strSQL As String
        Dim sngFile As String
        Dim duplicFlag As Boolean
        Dim n As Int16

        ' Maps each table name to "0", meaning no CSV seen yet, or "1", meaning exactly one
        ' matching file was found.
        hstTable = New Hashtable()
        If Directory.Exists(lblFilePath.Text) = False Then Return "フォルダーが存在しません"

        strSQL = cntBackupTableListSQL

        Using ds As New DataSet
            Using da As New NpgsqlDataAdapter
                pglCursorOpen(cn, strSQL, "TableList", da, ds)
                With ds.Tables(0)
                    For n = 0 To (.Rows.Count - 1)
                        strErrMsg = .Rows(n).Item("TableName").ToString
                        If subExcludeFile(strErrMsg) = False Then
                            hstTable.Add(strErrMsg, "0")
                        End If
                    Next
                End With
            End Using
        End Using

        duplicFlag = False
        For Each sngFile In Directory.GetFiles(lblFilePath.Text, "*.csv")
            strFileName = Path.GetFileName(sngFile).ToLower
            ' Drops the 4-character extension, so "Customer.CSV" gives "customer". Hashtable keys
            ' compare case-sensitively, so the table names must be lowercase to match.
            strErrMsg = strFileName.Substring(0, strFileName.Length - 4)
            If subExcludeFile(strErrMsg) = False Then
                ' A missing key reads as Nothing and fails this test, so a CSV with no matching
                ' table and a second file for the same table both count as a mismatch.
                If hstTable(strErrMsg) = "0" Then
                    hstTable(strErrMsg) = "1"
                Else
                    duplicFlag = True
                    Exit For
                End If
            End If
        Next

        If duplicFlag = True Then
            subRestore = strErrMsg & "がバックアップデータと一致していません"
            Exit Function
        End If

        Dim setValue As DictionaryEntry
        ' Any table still at "0" has no CSV. The message reports only the last such table found.
        For Each setValue In hstTable
            If setValue.Value = "0" Then
                strErrMsg = CType(setValue.Key, String)
                duplicFlag = True
            End If
        Next

        If duplicFlag = True Then
            subRestore = strErrMsg & "がバックアップされていません"
            Exit Function
        End If

        ' Every delete and COPY runs in one transaction, so one failure rolls back all tables to
        ' their earlier contents.
        pglBeginTransaction(cn)
        For n = 0 To (hstTable.Count - 1)
            strErrMsg = hstTable.Keys(n)
            If subExcludeFile(strErrMsg) = False Then
                ' For example "(3/12) customerリストアー中". DoEvents lets the label repaint during the
                ' long loop.
                lblStatus.Text = "(" & (n + 1) & "/" & hstTable.Count & ") " & strErrMsg & "リストアー中"
                My.Application.DoEvents()
                'リストアーする前にテーブルの消去を行う
                duplicFlag = pglExcute(cn, "DELETE FROM """ & Replace(strErrMsg, """", """""") & """;")
                If duplicFlag = True Then
                    Exit For
                End If
                strFileName = LCase(Replace(lblFilePath.Text, "\", "/") & strErrMsg & ".CSV")
                ' COPY ... FROM 'file' is read by the PostgreSQL server process, so the path must
                ' be reachable from the server. Quotes are doubled to escape the identifier and
                ' the literal.
                strSQL = "Copy """ & Replace(strErrMsg, """", """""") & """ FROM '" & Replace(strFileName, "'", "''") & "' CSV HEADER;"
                duplicFlag = pglExcute(cn, strSQL)
                If duplicFlag = True Then
                    Exit For
                End If
            End If
        Next

        If duplicFlag = True Then
            pglRollbackTransaction(cn)
            subRestore = "処理中にエラーが発生しました"
        Else
            pglCommitTransaction(cn)
            ' Reloads company data through the shared Cnn, not the local cn, after the restored
            ' data is committed.
            fncCompanyRead(Cnn)
            subRestore = ""
        End If

    End Function

    Private Sub frmBackup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmBackup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        strProcessName = Me.Tag
        lblStatus.Visible = False

        lblFilePath.Text = usrEnviron(97).strValue

        If strProcessName = "Backup" Then
            Me.Text = "バックアップ"
            chkDayBackup.Enabled = True
        Else
            Me.Text = "リストアー"
            chkDayBackup.Enabled = False
        End If
        strMessageBoxCaption = Me.Text


    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim strFilePath As String

        strFilePath = fncOpenFolderDialog("保存フォルダを指定してください。", usrEnviron(97).strValue)

        ' An empty path means the dialog was cancelled.
        If strFilePath.Length = 0 Then
            '処理終わり
        Else
            If usrEnviron(1).strValue = "localhost" Then
                'ローカルならドライブレターの記述を認める
                lblFilePath.Text = strFilePath & "\"
                If strProcessName = "Backup" Then
                    usrEnviron(97).strValue = lblFilePath.Text
                    basEnvironWrite(0, strEnvironFilePath)
                End If
            Else
                ' On a remote server the folder must be a UNC path, so that the server can also
                ' reach it for COPY.
                If strFilePath.Substring(0, 2) <> "\\" Then
                    MessageBox.Show("ネットワークから選択して下さい", strProcessName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    lblFilePath.Text = strFilePath & "\"
                    ' Only backup mode saves the chosen folder to the environment file. A restore
                    ' folder lasts only for the open form.
                    If strProcessName = "Backup" Then
                        usrEnviron(97).strValue = lblFilePath.Text
                        basEnvironWrite(0, strEnvironFilePath)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Me.Cursor = Cursors.WaitCursor

        Dim cn As NpgsqlConnection = pglCnn(usrEnviron(1).strValue, LCase("DataDB"), "postgres", "password")

        Dim strErrMsg As String

        ' If subBackup or subRestore throws, Finally still closes the connection and restores the
        ' controls, but no message box is shown.
        Try
            With lblStatus
                .Visible = True
                .Text = ""
            End With

            cmdOK.Enabled = False
            cmdSelect.Enabled = False

            If strProcessName = "Backup" Then
                strErrMsg = subBackup(cn)
            Else
                strErrMsg = subRestore(cn)
            End If

        Finally
            cn.Close()
            cn.Dispose()

            lblStatus.Visible = False
            cmdOK.Enabled = True
            cmdSelect.Enabled = True

            Me.Cursor = Cursors.Default
        End Try

        ' Any non-empty text returned by subBackup or subRestore is shown as an error.
        If strErrMsg.Length <> 0 Then
            MessageBox.Show(strErrMsg, strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            MessageBox.Show("処理を完了しました", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

End Class
