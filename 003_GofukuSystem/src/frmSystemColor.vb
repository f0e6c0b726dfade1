''' <summary>
''' メニューボタンの色を選ぶ。呼び出し元の Tag に色名(選ばなかった時は空文字)を返す。
''' </summary>
Public Class frmSystemColor

    Private Sub frmSystemColor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lists every named colour except system colours and Transparent, by the name
        ' Color.FromName accepts.
        For Each knc As KnownColor In [Enum].GetValues(GetType(KnownColor))
            If Not Color.FromKnownColor(knc).IsSystemColor AndAlso knc <> KnownColor.Transparent Then
                lstColor.Items.Add(knc.ToString)
            End If
        Next
    End Sub

    Private Sub frmSystemColor_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Clears the owner's Tag each time the form is shown, so closing without OK returns an
        ' empty string.
        If Me.Visible Then Me.Owner.Tag = ""
    End Sub

    Private Sub lstColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstColor.SelectedIndexChanged
        lblSample.BackColor = Color.FromName(lstColor.Text)
    End Sub

    ''' <summary>
    ''' Also handles double-click; with nothing selected, the owner's Tag stays empty.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click, lstColor.DoubleClick
        If lstColor.SelectedIndex >= 0 Then Me.Owner.Tag = lstColor.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
