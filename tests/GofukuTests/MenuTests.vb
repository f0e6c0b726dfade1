Public Class MenuTests
    <Fact>
    Public Sub MenuStarts()
        DbReset()
        Sql("INSERT INTO T_Company(Name) VALUES ('テスト呉服店')")
        WriteEnviron()
        ResetDialogs()
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump(500)
               Assert.Contains("Ver.", menu.Text)
               menu.Close()
           End Sub)
        Assert.Empty(Messages)
    End Sub
End Class
