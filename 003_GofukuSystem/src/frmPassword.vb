''' <summary>
''' パスワード入力ダイアログ。Tag が見出し(起動パスワード/環境設定)。
''' 結果は呼び出し元の Tag に「1 TAB 入力値」で返す。OK 以外(キャンセル、閉じる)で閉じたときは
''' 空のパスワード「1 TAB 」(誤りとして扱われる)を返す。
''' </summary>
Public Class frmPassword

    ''' <summary>
    ''' Runs each time the dialog becomes visible, so a shown-again instance clears the old entry
    ''' and rewrites the default result before any input.
    ''' </summary>
    Private Sub frmPassword_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            Me.Text = fncStringConvert(Me.Tag)
            Me.Owner.Tag = "1" & vbTab
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Only this button replaces the default result set when the dialog appeared; Cancel and
        ' the close box leave it.
        Me.Owner.Tag = "1" & vbTab & txtPassword.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
