''' <summary>
''' ﾕｰｻﾞｱｶｳﾝﾄ設定: 各端末はコンピュータ名(小文字)とパスワード"password"でデータベースに接続する
''' (frmSelectのLoad)。そのログインの一覧と、プログラムに必要な権限(db/setup.shと同じ)を付けた追加、
''' 削除をpostgresの接続で行う。ロール名はパラメータにできないのでサーバー側でformat('%I')で引用する。
''' </summary>
Public Class frmAccunt
    ''' <summary>
    ''' This separate postgres connection is opened in Load and closed in FormClosing. Every query
    ''' on this form uses it instead of Cnn.
    ''' </summary>
    Private cnnAdmin As Npgsql.NpgsqlConnection

    Private Sub subAccuntListSet()
        lstAccunt.Items.Clear()
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                ' Superusers and roles that cannot log in are left out, so the list shows only
                ' ordinary login roles.
                pglCursorOpen(cnnAdmin, "SELECT rolname FROM pg_roles WHERE rolcanlogin AND NOT rolsuper ORDER BY rolname;", "Accunt", dtaGet, dtsGet)
                For Each dtrRow As DataRow In dtsGet.Tables(0).Rows
                    lstAccunt.Items.Add(dtrRow("rolname"))
                Next
            End Using
        End Using
    End Sub

    '   strSQLが@p0(ログイン名)と@p1(パスワード)から組み立てたSQLを実行する　戻り値 True=エラー
    Private Function fncAccuntExcute(ByVal strSQL As String, ByVal strName As String) As Boolean
        Try
            Using cmdBuild As New Npgsql.NpgsqlCommand(strSQL, cnnAdmin)
                cmdBuild.Parameters.AddWithValue("p0", strName)
                cmdBuild.Parameters.AddWithValue("p1", "password")
                ' The returned text holds several statements separated by semicolons, and all of
                ' them run in this one ExecuteNonQuery.
                Using cmdRun As New Npgsql.NpgsqlCommand(CStr(cmdBuild.ExecuteScalar()), cnnAdmin)
                    cmdRun.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Npgsql.NpgsqlException
            MessageBox.Show(ex.BaseMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return True
        End Try
        ' The list is reloaded only after success.
        subAccuntListSet()
        Return False
    End Function

    Private Sub frmAccunt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The host comes from usrEnviron(1), and LCase passes the database name as datadb.
        cnnAdmin = pglCnn(usrEnviron(1).strValue, LCase("DataDB"), "postgres", "password")
        subAccuntListSet()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The name is trimmed and lowercased, in line with the lowercase login names. A blank
        ' entry does nothing.
        Dim strName As String = LCase(Trim(txtComputerName.Text))
        If strName.Length = 0 Then Exit Sub
        If fncAccuntExcute("SELECT format('CREATE ROLE %1$I LOGIN PASSWORD %2$L; " & _
            "GRANT ALL ON ALL TABLES IN SCHEMA public TO %1$I; GRANT EXECUTE ON ALL FUNCTIONS IN SCHEMA public TO %1$I; " & _
            "ALTER DEFAULT PRIVILEGES FOR ROLE postgres IN SCHEMA public GRANT ALL ON TABLES TO %1$I;', @p0, @p1);", strName) = False Then
            ' The box is cleared only on success, so a rejected name stays for correction.
            txtComputerName.Text = ""
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If lstAccunt.SelectedIndex < 0 Then Exit Sub
        ' lstAccunt.Text is the role name of the selected item.
        Dim strName As String = lstAccunt.Text
        ' 使用中のこの端末のログインを消すと次回から起動できなくなる
        If strName = strComputerName Then
            MessageBox.Show("この端末のアカウントは削除できません", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If MessageBox.Show(strName & "を削除しますか", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' DROP OWNED BYで権限を外してからロールを消す
            fncAccuntExcute("SELECT format('DROP OWNED BY %1$I; DROP ROLE %1$I;', @p0);", strName)
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmAccunt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        cnnAdmin.Close()
        cnnAdmin.Dispose()
        Me.Dispose()
    End Sub

End Class
