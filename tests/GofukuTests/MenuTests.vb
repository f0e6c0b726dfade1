''' <summary>GofukuSystem's start and its menu (frmSelect).</summary>
Public Class MenuTests

    <Fact>
    Public Sub FirstStartWritesTheSettingsThenTheCompanyThenShowsTheMenu()
        ' The database is emptied so T_Company has no row, which is what sends the second start
        ' into the company screen.
        DbReset()
        ' 1st start, no Environ.xml: 環境設定 after the password, then the program ends
        Dim config As String = Path.Combine(Path.GetTempPath(), "gofuku-first-" & Guid.NewGuid.ToString("N"))
        Using program As New ProgramProcess("GofukuSystem", "XDG_CONFIG_HOME", config)
            Dim password As String = program.WaitWindow("^環境設定$")
            program.Type("password")
            program.Keys("Return")
            Thread.Sleep(3000)
            ' The prompt and the settings screen match the same title pattern, so the prompt's
            ' window is handed to this second wait; the three-second sleep before it gives the
            ' prompt time to close.
            Dim setup As String = program.WaitWindow("^環境設定$", password)
            program.Keys("Right Right")
            program.Type(DbHost)
            ' The keys follow the screen's field order: two Right presses come before the host,
            ' then Return and thirteen Down presses reach the field that takes the lower-case
            ' computer name, so reordering the screen's fields breaks this test.
            program.Keys("Return Down Down Down Down Down Down Down Down Down Down Down Down Down")
            program.Type(SystemInformation.ComputerName.ToLower)
            program.Keys("Return")
            ' The point is taken relative to a window of the given size, so it meets 保存 only while
            ' that layout stays.
            program.Click(setup, New Size(724, 490), 533, 460)     ' 保存
            ' On a first start the program ends after saving, so waiting for the exit makes sure
            ' Environ.xml is written before the copy.
            program.WaitExit()
        End Using
        Directory.CreateDirectory(AppDataFolder)
        ' The copy overwrites the file WriteEnviron has just written, so the assertion sees only
        ' what the launched program saved.
        WriteEnviron()
        File.Copy(Path.Combine(config, "GofukuSystem", "Environ.xml"), Path.Combine(AppDataFolder, "Environ.xml"), True)
        Assert.Contains("<Value>" & DbHost & "</Value>", File.ReadAllText(Path.Combine(AppDataFolder, "Environ.xml")))

        ' 2nd start: no company yet, so the company screen opens and saves through frmSave
        ResetDialogs()
        ' Handlers are used in queue order: the company screen is filled and closed, and the
        ' second handler presses 保存 on the frmSave that the close brings up.
        OnDialog(Sub(f)
                     Dim company As GofukuSystem.frmCompany = f
                     company.txtName.inpExValue = "テスト呉服店"
                     company.txtAddress1.inpExValue = "京都市中京区"
                     company.txtZipCode.inpExValue = "604-0000"
                     company.txtTELNo.inpExValue = "075-000-0000"
                     company.txtBankName1.inpExValue = "京都銀行"
                     company.cboBankClass1.SelectedIndex = 0
                     company.txtBankCode1.inpExValue = "1234567"
                     company.txtStartDate.inpExValue = "2026/04/01"
                     company.txtEndDate.inpExValue = "2027/03/31"
                     company.cboTaxRound.SelectedIndex = 1
                     company.txtDemandDay.inpExValue = "20"
                     company.cboTaxInput.SelectedIndex = 0
                     company.cboSlipCodeMode.SelectedIndex = 1
                     company.cboStockItemCodeMode.SelectedIndex = 1
                     company.cboDate.SelectedIndex = 0
                     company.Close()
                 End Sub)
        OnDialog(Sub(f) DirectCast(f, GofukuSystem.frmSave).cmdSave.PerformClick())
        ' Pump processes the messages left by Show, so the company screen and its save finish
        ' before the database is queried.
        Ui(Sub()
               GofukuSystem.My.MyProject.Forms.frmSelect.Show()
               Pump()
           End Sub)
        Assert.Equal("テスト呉服店", Scalar("SELECT Name FROM T_Company"))
        Assert.Equal(1, Scalar("SELECT SalesSlipInputMode FROM T_Company"))

        ' 3rd start: the menu, with the version in its caption
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               Assert.Contains("Ver.8.5.1.0", menu.Text)
               Assert.True(menu.Visible)
               menu.Close()
           End Sub)
        ' No message box appeared in any of the three starts.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub NoDatabaseOffersTheSettingsAndCloses()
        WriteEnviron(1, "/nonexistent")
        ResetDialogs()
        ' The handler records the opened form's Tag before closing it; the expected Tag 環境設定 names
        ' the prompt that the failed start offered.
        Dim password As String = Nothing
        OnDialog(Sub(f)
                     password = CStr(f.Tag)
                     f.Close()
                 End Sub)
        Dim errors As New List(Of String)
        ' UI-thread exceptions raised during Show and Pump are collected here, and the handler is
        ' removed within the same block so it does not outlive this test.
        Dim onError As New ThreadExceptionEventHandler(Sub(s, ev) errors.Add(ev.Exception.Message))
        Ui(Sub()
               AddHandler Application.ThreadException, onError
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               RemoveHandler Application.ThreadException, onError
               ' After the failed connection the menu is no longer visible once the start-up
               ' messages are pumped.
               Assert.False(menu.Visible)
           End Sub)
        Assert.Empty(errors)
        Assert.Equal("環境設定", password)
        Assert.Equal("データベースに接続できません。", Messages.Last)
    End Sub

    <Fact>
    Public Sub MenuButtonColourIsKeptForTheNextStart()
        DbReset()
        Sql("INSERT INTO T_Company(Name) VALUES ('テスト呉服店')")
        WriteEnviron()
        ' Deleting the saved colour file makes the last check depend only on what this test saves.
        File.Delete(Path.Combine(AppDataFolder, "MenuButtonColor.dat"))
        ResetDialogs()
        OnDialog(Sub(f)
                     Dim colour As GofukuSystem.frmSystemColor = f
                     colour.lstColor.SelectedItem = "Red"
                     colour.cmdOK.PerformClick()
                 End Sub)
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               Dim corner As Point = menu.cmdItemEntry.PointToScreen(New Point(5, 5))
               ' The point five pixels inside the button's corner, in screen coordinates, gets an
               ' X button-3 (right) click.
               ProgramProcess.Xdo("mousemove " & corner.X & " " & corner.Y & " click 3")
               Pump()
               ' The colour dialog this opens is answered by the queued handler, which picks Red
               ' and presses OK.
               menu.cmdColorSelect.PerformClick()
               ' ToArgb is compared because Color equality also looks at whether a colour is
               ' named, so Color.FromArgb(255, 0, 0) does not equal Color.Red.
               Assert.Equal(Color.Red.ToArgb, menu.cmdItemEntry.BackColor.ToArgb)
               menu.Close()
               Pump()
           End Sub)
        Ui(Sub()
               ' This second Show has to take the colour back from MenuButtonColor.dat.
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               Assert.Equal(Color.Red.ToArgb, menu.cmdItemEntry.BackColor.ToArgb)
               menu.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub StartUpSettingOpensTheAllCustomerListOnTheNextStart()
        DbReset()
        Sql("INSERT INTO T_Company(Name) VALUES ('テスト呉服店')")
        WriteEnviron()
        ResetDialogs()
        OnDialog(Sub(f)
                     Dim startUp As GofukuSystem.frmStartUp = f
                     startUp.chkAllUserList.Checked = True
                     startUp.cmdOK.PerformClick()
                 End Sub)
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               ' The queued handler ticks the all-customer list and presses OK; the list is still
               ' hidden because the setting acts on a later start.
               menu.cmdStartup.PerformClick()
               Assert.False(GofukuSystem.frmList.AllUserInstance.Visible)
               menu.Close()
               Pump()
           End Sub)
        Using saved As New DataSet
            saved.ReadXml(Path.Combine(AppDataFolder, "Environ.xml"))
            ' The setting is checked in the saved file itself: the first column of row 19 in its
            ' first table must read "1".
            Assert.Equal("1", saved.Tables(0).Rows(19)(0))
        End Using
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               Assert.True(GofukuSystem.frmList.AllUserInstance.Visible)
               ' The list is closed before the menu so no window stays open after the test.
               GofukuSystem.frmList.AllUserInstance.Close()
               menu.Close()
               Pump()
           End Sub)
    End Sub

    <Fact>
    Public Sub StartUpPasswordLeftWithoutOKGivesTheGuestSession()
        DbReset()
        Sql("INSERT INTO T_Company(Name) VALUES ('テスト呉服店')")
        WriteEnviron(30, "shop123")
        ResetDialogs()
        ' キャンセル at the start-up prompt: guest; 環境設定 → キャンセル goes back to the menu
        OnDialog(Sub(f) DirectCast(f, GofukuSystem.frmPassword).cmdCancel.PerformClick())
        OnDialog(Sub(f) DirectCast(f, GofukuSystem.frmPassword).cmdCancel.PerformClick())
        WithMenu(Sub(menu)
                     Assert.True(GofukuSystem.basUtility.blnGuest)
                     menu.cmdEnviron.PerformClick()
                     Assert.True(menu.Visible)
                     ' Stock slip entry stays disabled in the guest session, even after the menu
                     ' comes back from the cancelled 環境設定 prompt.
                     Assert.False(menu.cmdStockSlipEntry.Enabled)
                     Pump()
                 End Sub)
        ' the right password: the full menu
        OnDialog(Sub(f)
                     Dim password As GofukuSystem.frmPassword = f
                     password.txtPassword.Text = "shop123"
                     password.cmdOK.PerformClick()
                 End Sub)
        ' WithMenu starts the menu anew, so the queued handler meets a fresh start-up prompt and
        ' types the right password, and the guest flag ends up cleared.
        WithMenu(Sub(menu) Assert.False(GofukuSystem.basUtility.blnGuest))
        Assert.Empty(Messages)
    End Sub

End Class
