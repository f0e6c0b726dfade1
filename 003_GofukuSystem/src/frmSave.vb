''' <summary>
''' 保存確認ダイアログ。Tag は「確認できなかった項目名、または理由の文 TAB 保存可否(True/False) TAB False」。
''' 保存=OK、保存しないで閉じる=Ignore、キャンセル(画面に戻る)=Cancel を返す。
''' </summary>
Public Class frmSave

    Private Sub frmSave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Two tabs are appended before splitting, so the array always has at least three elements
        ' and strTags(0) and strTags(1) can be read even when Tag has no tabs.
        Dim strTags() As String = Split(fncStringConvert(Me.Tag) & vbTab & vbTab, vbTab)

        ' 保存できるのは確認がすべて通った時だけ
        cmdSave.Enabled = (strTags(1) = "True")
        ' A non-zero Length counts as True, so any text in the first field shows the error message
        ' instead of the save prompt.
        If strTags(0).Length Then
            ' 項目名(「会社名」など)には「の入力が正しくありません」を付け、文(「…ません」「…です」など)はそのまま出す
            lblMessage.Text = strTags(0) & If(strTags(0) Like "*[んす。]", "", "の入力が正しくありません。") & vbCrLf & "このままでは保存できません。"
        Else
            lblMessage.Text = "変更されたデータを保存しますか？"
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Setting DialogResult on a modal form closes it and hands this value back to the caller's
        ' ShowDialog.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdIgnore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIgnore.Click
        Me.DialogResult = DialogResult.Ignore
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
