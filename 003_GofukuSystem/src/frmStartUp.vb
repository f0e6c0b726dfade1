''' <summary>
''' 起動設定: 起動時に全顧客名簿を開くか(環境設定19)と起動パスワード(環境設定30)。次回の起動から有効。
''' </summary>
Public Class frmStartUp

    Private Sub frmStartUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting 19 is kept as the string "1" or "0", and any value other than "1" shows as
        ' unchecked.
        chkAllUserList.Checked = (usrEnviron(19).strValue = "1")
        txtPassword.Text = usrEnviron(30).strValue
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        usrEnviron(19).strValue = IIf(chkAllUserList.Checked, "1", "0")
        usrEnviron(30).strValue = txtPassword.Text
        ' Both settings are written to the file only here. Cancel closes without touching
        ' usrEnviron, so its edits are dropped.
        basEnvironWrite(0, strEnvironFilePath)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
