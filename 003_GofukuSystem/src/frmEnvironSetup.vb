''' <summary>
''' 環境設定(Environ.xml)の編集。ファイルが無い時(初回起動)は空の 100 行で作ってから読む。
''' </summary>
Public Class frmEnvironSetup

    '編集する設定の番号と項目名
    Private ReadOnly shtEnvironIndex() As Short = {1, 2, 11, 12, 13, 19, 20, 25, 26, 27, 28, 30, 96, 97, 99}
    ''' <summary>
    ''' Parallel to shtEnvironIndex: the caption at position i labels setting number
    ''' shtEnvironIndex(i), so both arrays must keep the same length and order.
    ''' </summary>
    Private ReadOnly strEnvironCaption() As String = {"データベースサーバー", "写真フォルダー", "チェック項目名１", "チェック項目名２", "チェック項目名３", _
        "起動時に全顧客名簿を開く(1=開く)", "振込手数料を当社負担にする金額", "伝票サイズ(A4/A5)", "自動バックアップ(0=しない/1=毎日/2=曜日別)", _
        "請求書の日付(0=月日/1=年月日)", "請求書に入金明細を印字(1=する)", "起動パスワード", "エクスポートフォルダー", "バックアップフォルダー", "管理者のコンピューター名"}

    Private Sub frmEnvironSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On first run the file is written with 100 empty string rows and an embedded schema. This
        ' gives slots 0 to 99, so basEnvironRead can read every setting number listed here.
        If Not System.IO.File.Exists(strEnvironFilePath) Then
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strEnvironFilePath))
            Using dsetEnviron As New DataSet("EnvironValue")
                dsetEnviron.Tables.Add("EnvironTable").Columns.Add("Value", GetType(String))
                For shtCount As Short = 0 To 99
                    dsetEnviron.Tables(0).Rows.Add("")
                Next
                dsetEnviron.WriteXml(strEnvironFilePath, XmlWriteMode.WriteSchema)
            End Using
        End If
        basEnvironRead(0, strEnvironFilePath)

        For shtCount As Short = 0 To shtEnvironIndex.Length - 1
            ' Grid columns are setting number, caption and current value.
            dgvEnviron.Rows.Add(shtEnvironIndex(shtCount), strEnvironCaption(shtCount), usrEnviron(shtEnvironIndex(shtCount)).strValue)
        Next
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Commits a cell still being edited so its value is included in the save.
        dgvEnviron.EndEdit()
        For Each dgvRow As DataGridViewRow In dgvEnviron.Rows
            ' Each row writes back by the setting number in column 0, so the order of the grid
            ' rows does not affect which setting is updated.
            usrEnviron(CShort(dgvRow.Cells(0).Value)).strValue = fncStringConvert(dgvRow.Cells(2).Value)
        Next
        basEnvironWrite(0, strEnvironFilePath)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
