''' <summary>GofukuUpdate: the update steps for an installed 8.4.0.0, started by run.sh.</summary>
Public Class UpdateTests

    ''' <summary>Writes a stand-in GofukuSystem.exe that carries only a file version.</summary>
    Private Shared Sub MakeProgram(ByVal folder As String, ByVal version As String)
        Directory.CreateDirectory(folder)
        Dim ab = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("GofukuSystem"), Emit.AssemblyBuilderAccess.Save, folder)
        ab.SetCustomAttribute(New Emit.CustomAttributeBuilder(GetType(AssemblyFileVersionAttribute).GetConstructor({GetType(String)}), {version}))
        ab.DefineDynamicModule("GofukuSystem.exe", "GofukuSystem.exe")
        ab.DefineVersionInfoResource()
        ab.Save("GofukuSystem.exe")
    End Sub

    <Fact>
    Public Sub UpdateFrom8400RunsTheStepsAndCopiesTheProgram()
        DbReset()
        ' a database as 8.4.0.0 left it: no item placeholders yet
        Sql("DELETE FROM T_Item; INSERT INTO T_Item(ItemCode, ItemName) VALUES (10, '訪問着'), (20, '帯');" &
            "INSERT INTO T_UserMenber(UserCode, UserMenberIndex, UserName) VALUES ('U1', 0, '山田 花子');" &
            "INSERT INTO T_SalesSlip(SlipCode, SalesDate, UserCode, UserName) VALUES ('1', '2026/12/01', 'U1', '山田　花子'), ('2', '2026/12/02', 'U1', '山田 花子');" &
            "INSERT INTO T_SalesSlipDetail(SlipCode, SerialNo, ItemCode, ItemNumber, ItemCount) VALUES ('1', 1, '10', 'A', 1), ('1', 2, '20', 'B', 1), ('2', 1, '10', 'C', 1)")
        WriteEnviron(1, "localhost")
        Dim runDir As String = Path.Combine(Path.GetTempPath(), "gofuku-update-" & Guid.NewGuid.ToString("N"))
        MakeProgram(Path.Combine(runDir, "old"), "8.4.0.0")
        ' the installation folder run.sh lays out; "C:\" is a plain folder name here, and bash keeps the name as it is
        ProgramProcess.Xdo("-c ""cd '" & runDir & "' && mkdir -p 'work/C:\/Program Files/呉服屋システム' && cp old/GofukuSystem.exe 'work/C:\/Program Files/呉服屋システム/'""", "bash")

        Using updater As New ProgramProcess("GofukuUpdate", "GOFUKU_UPDATE_DIR", runDir)
            updater.Click(updater.WaitWindow("8.5.1.0へアップグレード"), New Size(844, 142), 412, 84)    ' 更新
            updater.WaitWindow("^更新$")
            updater.Keys("Return")
            updater.WaitExit()
        End Using

        Assert.Equal("8.5.1.0", FileVersionInfo.GetVersionInfo(runDir & "/work/C:/Program Files/呉服屋システム/GofukuSystem.exe").FileVersion)
        Assert.Equal(500L, Scalar("SELECT count(*) FROM T_Item"))
        Assert.Equal("1,2", Scalar("SELECT string_agg(ItemIndex::text, ',' ORDER BY ItemCode) FROM T_Item WHERE ItemCode > 0"))
        ' item 10 (the first item read) sold twice, item 20 once
        Assert.Equal("21000", Scalar("SELECT substr(GetItem, 1, 5) FROM T_UserMenber"))
    End Sub

End Class
