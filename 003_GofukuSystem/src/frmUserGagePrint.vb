''' <summary>
''' Lets the user pick what to print. On load it titles itself with the name from its Tag and lists
''' the four captions from T_GageEnviron, adding a screen-copy item when the Tag's mode is "1". On
''' OK it writes the chosen index and two checkbox flags to the owner's Tag, which the caller reads
''' after ShowDialog.
''' </summary>
Public Class frmUserGagePrint

    Private Sub frmUserGagePrint_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub


    Private Sub frmUserGagePrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strTemp() As String

        strTemp = Split(Me.Tag, vbTab)
        'タイトルバーに'寸法印刷'を入れる
        Me.Text = strTemp(0) & "寸法印刷"
        'コンボボックスの中身を作る
        Dim strCaption() As String = pglExcuteScalarLine(Cnn, "SELECT Caption1, Caption2, Caption3, Caption4 FROM T_GageEnviron;")
        With Me.cboGageName
            .Items.Clear()
            .Items.AddRange(strCaption)
            If strTemp(1) = "1" Then
                .Items.Add("画面のコピー")
            End If
        End With

        ' Clearing the Tag first means that any close other than OK with a selection looks like a
        ' cancel to the caller.
        Me.Owner.Tag = ""

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Me.cboGageName.SelectedIndex < 0 Then
            ''印刷欄を選択していない
            ''印刷しない
        Else
            ' The three tab-separated fields are what the caller checks for before printing.
            Me.Owner.Tag = Me.cboGageName.SelectedIndex.ToString & vbTab & IIf(Me.chkHouseMark.Checked, "1", "0") & vbTab & IIf(Me.chkGageComment.Checked, "1", "0")
        End If

        Me.Close()

    End Sub
End Class
