''' <summary>
''' 郵便番号検索。frmListの"郵便番号"一覧(Q_ZipList)に、郵便番号データの取込
''' (frmInportの"郵便番号インポート"、T_ZipNewを入れ替える)ボタンを足したもの。
''' </summary>
Public Class frmZipSearch
    Inherits frmList

    Private WithEvents cmdInport As New ToolStripButton("取込")

    Public Sub New()
        ' Tag selects the 郵便番号 list of frmList and must be set before the form loads.
        Tag = "郵便番号"
        cmdInport.ToolTipText = "郵便番号データを取り込みます"
        cmdInport.TextAlign = ContentAlignment.BottomCenter
        cmdInport.AutoSize = False
        ' Sized like cmdGridSet, since AutoSize is off.
        cmdInport.Size = cmdGridSet.Size
        ToolStrip1.Items.Add(cmdInport)
    End Sub

    Private Sub cmdInport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInport.Click
        ' Tag chooses the import that frmInport runs, so it is set before ShowDialog.
        frmInport.Tag = "郵便番号インポート"
        frmInport.ShowDialog(Me)

        '取り込んだ内容で一覧を表示し直す
        cmdFilterOff.PerformClick()
    End Sub

End Class
