' Main menu form for the application. On load it sets up the per-user data folder, restores saved
' button colors from a fixed-record random-access file, reads environment settings, opens the
' shared connection Cnn, registers a login and asks for an optional startup password. Most menu
' buttons disable the form's controls, open a child screen (modal, or a shown instance that stays
' open), re-enable the controls and call the Activated handler again, so role-based button
' disabling and the daily automatic backup check run again. Screens that edit shared master data
' first take a system lock through fncSystemLockControl and release it once their modal dialog
' returns. Right-click recoloring is kept in hashCommand and written back to the color file only
' while the form closes.
Imports System.IO

Public Class frmSelect
    ''' <summary>
    ''' Each button handler passes Me and False to it before a child screen opens and Me and True
    ''' afterwards; the auto backup does the same around its run.
    ''' </summary>
    Dim clsCtl As New clsControlEnabel
    ''' <summary>
    ''' Record layout of MenuButtonColor.dat. Both fields are fixed at 20 characters, so every
    ''' record has the same length and Random-mode FilePut and FileGet can address record n
    ''' directly. Names longer than 20 characters are cut to fit when written.
    ''' </summary>
    Private Structure usrMenuButtonColorTag
        <VBFixedString(20)> Public strButtonName As String
        <VBFixedString(20)> Public strColorName As String
        ''' <summary>
        ''' Fills both fields to their full 20 characters so the shared buffer has its fixed shape
        ''' before Load opens the file with Len of this buffer as the record length.
        ''' </summary>
        Public Sub Initialize()
            strButtonName = New String(" ", 20)
            strColorName = New String(" ", 20)
        End Sub
    End Structure
    ''' <summary>
    ''' Single record buffer shared by Load, which reads into it, and FormClosing, which writes from
    ''' it. Its Len is the record length on both sides, so the two must keep the same layout.
    ''' </summary>
    Dim usrMenuButtonColorFile As usrMenuButtonColorTag
    Dim strMenuButtonColorFile As String
    ''' <summary>
    ''' Set by color select and clear. FormClosing rewrites the color file only when it is True, so
    ''' a session with no color change leaves the file untouched.
    ''' </summary>
    Dim blnMenuBottonColorChage As Boolean = False
    ''' <summary>
    ''' Maps button Name to color name. Load adds only records whose color is not "Default". Clear
    ''' stores "Default" instead of removing the key, so that record is still written at closing and
    ''' the next Load skips it.
    ''' </summary>
    Dim hashCommand As New Hashtable
    ''' <summary>
    ''' Set when the shared context menu opens and read by the select and clear handlers, so one
    ''' menu serves every button it is attached to.
    ''' </summary>
    Dim strContextMenuButtonName As String
    ''' <summary>
    ''' frmSystemColor is shown modally and its result is read back from this form's Tag. A
    ''' non-empty Tag is stored for the button under the context menu, or replaces the earlier
    ''' value, and the button is repainted with Color.FromName.
    ''' </summary>
    Private Sub cmdColorSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColorSelect.Click
        frmSystemColor.ShowDialog(Me)
        ' Length is used as a Boolean: zero means no color came back, and nothing changes.
        If Me.Tag.ToString.Length Then
            If hashCommand.ContainsKey(strContextMenuButtonName) Then
                hashCommand.Item(strContextMenuButtonName) = Me.Tag
            Else
                hashCommand.Add(strContextMenuButtonName, Me.Tag)
            End If
            ' Find with True also searches nested containers, so a button inside a panel or group
            ' is found. The first match is the one recolored.
            Dim fcButton() As Control = Me.Controls.Find(strContextMenuButtonName, True)
            fcButton(0).BackColor = Drawing.Color.FromName(Me.Tag)
            blnMenuBottonColorChage = True
        End If
    End Sub
    ''' <summary>
    ''' Acts only on a button that already has an entry in hashCommand. A button never recolored
    ''' this session, and not loaded from the file, keeps its color.
    ''' </summary>
    Private Sub cmdColorClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColorClear.Click
        If hashCommand.ContainsKey(strContextMenuButtonName) Then
            hashCommand.Item(strContextMenuButtonName) = "Default"
            Dim fcButton() As Control = Me.Controls.Find(strContextMenuButtonName, True)
            fcButton(0).BackColor = Drawing.Color.FromName("WhiteSmoke")
            blnMenuBottonColorChage = True
        End If
    End Sub
    ''' <summary>
    ''' SourceControl is the control the menu was opened on. Keeping its Name lets the menu items,
    ''' whose own sender is the menu item, find the button to change.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening1(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        With CType(sender, ContextMenuStrip)
            strContextMenuButtonName = .SourceControl.Name
        End With

    End Sub

    ''' <summary>
    ''' Runs at most once per calendar day, using the last-access time of a marker file as the day
    ''' stamp. A value below 1 in usrEnviron(26) turns it off. A value of 2 appends a day-of-month
    ''' folder: on the 5th the target becomes usrEnviron(97) &amp; "5_Day\", which rotates through
    ''' up to 31 folders. Any other value writes to the one folder each time.
    ''' </summary>
    Private Sub subAutoBackupCommand()
        If fncNumericConvert(usrEnviron(26).strValue) < 1 Then Exit Sub
        Dim dteDataCangeFileDay, dteNowDay As DateTime
        dteNowDay = Nothing
        Dim strFilePath As String = strApplicationDataFolder & "\StartDate"
        ' The marker's text is only a note; only its access time matters. On the day the file is
        ' first created its access time is already today, so the first automatic backup runs on a
        ' later day.
        If Not System.IO.File.Exists(strFilePath) Then
            Dim myStreamWriter As New StreamWriter(strFilePath, True, System.Text.Encoding.GetEncoding("Shift_Jis"))
            myStreamWriter.WriteLine("1日回の起動をさせる為のアクセス日付取得ファイル")
            myStreamWriter.Close()
            myStreamWriter.Dispose()
        End If

        dteDataCangeFileDay = System.IO.File.GetLastAccessTime(strFilePath)
        ' Only the date parts are compared. A last access at 23:50 yesterday and a check at 00:10
        ' today differ, so the backup runs.
        If dteDataCangeFileDay.Date = Now.Date Then Exit Sub
        ' The stamp is written before the backup starts, so a backup that fails is not tried again
        ' the same day.
        System.IO.File.SetLastAccessTime(strFilePath, DateTime.Now)

        ' Only the machine whose database host setting is "localhost" runs the backup. Other
        ' clients still stamp their own marker and return.
        If usrEnviron(1).strValue = "localhost" Then
            ' Controls and the close box stay disabled during the backup so no screen can be
            ' opened and the form cannot be closed while it runs.
            clsCtl.basControlEnabel(Me, False)
            Me.ControlBox = False
            Dim intDateFormat As Int16 = CShort(fncNumericConvert(usrEnviron(26).strValue))
            Dim strBackupFilePath As String = usrEnviron(97).strValue
            If intDateFormat = 2 Then strBackupFilePath &= Now.Day.ToString & "_Day\"
            ' A separate connection is opened only for the backup and closed afterwards; Cnn is
            ' not used. fncBackup returns an error text, and an empty text means it succeeded.
            Dim cnnDataBase As Npgsql.NpgsqlConnection = pglCnn(usrEnviron(1).strValue, LCase("DataDB"), "postgres", "password")
            Dim strErrorMessage As String
            strErrorMessage = fncBackup(cnnDataBase, strBackupFilePath, lblCompayDate)
            If strErrorMessage.Length Then
                MessageBox.Show(strErrorMessage, "自動バックアップ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            cnnDataBase.Close()
            cnnDataBase.Dispose()

            clsCtl.basControlEnabel(Me, True)
            Me.ControlBox = True
        End If
    End Sub
    ''' <summary>
    ''' Called by Windows on activation and also directly at the end of almost every button handler.
    ''' It only ever disables buttons: guest mode disables purchasing, stock, export and settings,
    ''' and non-administrators lose backup, restore, yearly update and similar functions. The
    ''' company period label is rebuilt each time, so edits made in the company or yearly update
    ''' screens show at once.
    ''' </summary>
    Private Sub frmSelect_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If blnGuest = True Then


            cmdSupplierEntry.Enabled = False
            cmdStockSlipEntry.Enabled = False
            cmdPaySlipEntry.Enabled = False
            cmdStockLedger.Enabled = False
            cmdStockMonthReprt.Enabled = False
            cmdStockItem.Enabled = False
            cmdStockedList.Enabled = False
            cmdTanaoroshi.Enabled = False
            cmdExport.Enabled = False
            cmdStartup.Enabled = False
            cmdEnviron.Enabled = False
        End If
        If blnAdministrator = False Then
            cmdBackup.Enabled = False
            cmdRestore.Enabled = False
            cmdYearUpdate.Enabled = False
            cmdUserAccunt.Enabled = False
            cmdPayControl.Enabled = False
            cmdTanaoroshi.Enabled = False
            cmdTaxCalender.Enabled = False
        End If
        ' Runs on every activation; the marker file's date check keeps the backup itself to once a
        ' day.
        subAutoBackupCommand()
        lblCompayDate.Text = "会計期間: " & usrCompany.dteStartDate.ToString("yyyy年MM月dd日" & "　から ") & usrCompany.dteEndDate.ToString("yyyy年MM月dd日")

    End Sub
    ''' <summary>
    ''' Closing is refused while any form other than frmList and this one is open, for example an
    ''' open item screen. OpenForms is copied into an ArrayList before the loop, so a change to the
    ''' live collection during the loop cannot break it.
    ''' </summary>
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim blnFindForm As Boolean = False

        For Each fmForm As Form In New Collections.ArrayList(Application.OpenForms)
            Select Case fmForm.Name.ToString
                Case "frmList"

                Case "frmSelect"

                Case Else
                    blnFindForm = True

            End Select
        Next

        If blnFindForm = True Then

            MessageBox.Show("他の画面が表示されている時は、終了できません", "呉服屋システム", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            e.Cancel = True
            Exit Sub
        End If
        ' Records are written from number 1 in the hash table's own order, one record per entry,
        ' using the same record length that Load reads with.
        If blnMenuBottonColorChage = True Then
            Dim intRowCount As Int16 = 1
            Dim intFile As Int16 = FreeFile()

            Try
                FileOpen(intFile, strMenuButtonColorFile, OpenMode.Random, , , Len(usrMenuButtonColorFile))
            Catch objException As Exception
                MsgBox(objException.Message)
            End Try
            For Each objEntry As Object In hashCommand
                Dim dicEntry As DictionaryEntry = objEntry
                ' The key and value are typed as Object in the DictionaryEntry and are converted
                ' to String here. The fixed-length attributes set their size in the file.
                usrMenuButtonColorFile.strButtonName = dicEntry.Key
                usrMenuButtonColorFile.strColorName = dicEntry.Value
                FilePut(intFile, usrMenuButtonColorFile, intRowCount)
                intRowCount += 1
            Next
            FileClose(intFile)
        End If

        ' Order matters here. Child screens close and sizes are saved before the session logs out.
        ' Logout goes through Cnn, so Cnn is closed only after it; a start that could not open Cnn
        ' has no session to log out.
        basChildFormClose(Me)
        basFormSizeWrite()
        If Cnn.State = ConnectionState.Open Then fncSystemLockControl(Cnn, "Logout")
        Cnn.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' The order of steps matters: folders and the color file come first, then environment
    ''' settings, then Cnn, then login, company data, sizes and print settings, and only then the
    ''' role checks that depend on usrEnviron.
    ''' </summary>
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Global folder used by the color file, Environ.xml and the auto-backup marker. It sits
        ' under the roaming AppData of the signed-in Windows user.
        strApplicationDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & "GofukuSystem"
        strApplicationProgramFolder = My.Application.Info.DirectoryPath
        colBackColor = Me.BackColor
        Dim objControl As Control()
        Dim objFileVersionInfo As System.Diagnostics.FileVersionInfo
        Dim intFile As Int16
        Dim intRowCount As Int16 = 1
        usrMenuButtonColorFile.Initialize()
        intFile = FreeFile()
        strMenuButtonColorFile = strApplicationDataFolder & "\MenuButtonColor.dat"
        ' Random mode creates the file when it is missing. An empty file is at EOF at once, so no
        ' colors are applied.
        FileOpen(intFile, strMenuButtonColorFile, OpenMode.Random, , , Len(usrMenuButtonColorFile))
        Dim usrButtonColor As usrMenuButtonColorTag
        Do Until EOF(intFile)
            FileGet(intFile, usrMenuButtonColorFile, intRowCount)
            intRowCount += 1
            usrButtonColor.strButtonName = fncStringConvert(usrMenuButtonColorFile.strButtonName)
            usrButtonColor.strColorName = fncStringConvert(usrMenuButtonColorFile.strColorName)
            ' The first record for a button wins; later records with the same name are skipped,
            ' which also keeps Add from throwing on a duplicate key.
            If hashCommand.ContainsKey(usrButtonColor.strButtonName) Then
                Continue Do
            End If

            ' "Default" records are neither loaded nor applied, so those buttons keep their
            ' designer color.
            If Not usrButtonColor.strColorName = "Default" Then
                hashCommand.Add(usrButtonColor.strButtonName, usrButtonColor.strColorName)
                objControl = Me.Controls.Find(usrButtonColor.strButtonName, True)
                objControl(0).BackColor = Drawing.Color.FromName(usrButtonColor.strColorName)
            End If
        Loop
        FileClose(intFile)
        objFileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\GofukuSystem.exe")
        Me.Text = "呉服屋システムズ.net　Ver." & objFileVersionInfo.FileVersion
        strEnvironFilePath = strApplicationDataFolder & "\Environ.xml"

        ' With no Environ.xml yet, the password-gated setup screen is offered first. A correct
        ' entry there ends the process after setup.
        If Not System.IO.File.Exists(strEnvironFilePath) Then

            cmdEnviron_Click(sender, e)
        End If
        basEnvironRead(0, strEnvironFilePath)
        ' The Windows computer name is the database user name, so each workstation connects as its
        ' own role.
        Cnn = pglCnn(usrEnviron(1).strValue, LCase("DataDB"), strComputerName, "password")
        ' On a failed connection the setup screen is offered so the host can be corrected, and the
        ' form then closes. FormClosing sees Cnn not open and skips the logout.
        If Cnn.State.ToString <> "Open" Then
            MessageBox.Show("データベースに接続できません。", "接続エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmdEnviron_Click(sender, e)
            Me.Close()
            Exit Sub
        End If

        Dim strErrorMessage As String
        ' Registers this session. A non-empty text means the login was refused, and the form is
        ' closed.
        strErrorMessage = fncSystemLockControl(Cnn, "Login")
        If strErrorMessage.Length Then
            MessageBox.Show(strErrorMessage, "起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
        ' When fncCompanyRead returns True, a placeholder company row is inserted, the company
        ' screen is opened to fill it in, and the form closes.
        If fncCompanyRead(Cnn) Then
            pglExcute(Cnn, "INSERT INTO T_Company(Name) VALUES ('ダミー');")
            cmdCompanyEntry_Click(sender, e)
            Me.Close()
        End If
        fncFormSizeRead()
        fncPrintEnvironRead()
        ' Administrator rights go only to the workstation whose computer name matches
        ' usrEnviron(99).
        blnAdministrator = IIf(usrEnviron(99).strValue = strComputerName, True, False)
        blnGuest = False
        ' An empty usrEnviron(30) means no startup password. Otherwise frmPassword leaves
        ' "flag<Tab>text" in this form's Tag. For example, "1<Tab>abc" checked against a setting
        ' of "xyz" drops to guest mode without administrator rights. A flag other than "1" keeps
        ' the roles already set.
        If usrEnviron(30).strValue.Length Then
            frmPassword.Tag = "起動パスワード"
            frmPassword.ShowDialog(Me)
            Dim tags As String() = Split(Me.Tag, vbTab)
            If tags(0) = "1" Then
                If Not tags(1) = usrEnviron(30).strValue Then
                    blnAdministrator = False
                    blnGuest = True
                End If
            End If
        End If
        ' Opens the all-customer list minimized at startup. frmList is one of the two forms that
        ' FormClosing allows to stay open on exit.
        If usrEnviron(19).strValue = "1" Then
            frmList.AllUserInstance.Show()
            frmList.AllUserInstance.WindowState = FormWindowState.Minimized
        End If
        basGageEnvironRead()
        ' Caches every item with ItemCode above 0 as code and index pairs in usrItemUserGet, sized
        ' to the row count. With no rows the cache is left as it was.
        Dim strSQLMoji As String = "SELECT ItemCode, ItemIndex FROM T_Item Where ItemCode>0;"
        Using dsDataSetMaster As New DataSet
            Using myDataAdapter As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQLMoji, "T_Item", myDataAdapter, dsDataSetMaster)
                With dsDataSetMaster.Tables(0)
                    If .Rows.Count Then
                        usrItemUserGet.Initialize(.Rows.Count)
                        For intRecordCount As Short = 0 To .Rows.Count - 1
                            usrItemUserGet.Add(intRecordCount, .Rows.Item(intRecordCount)("ItemCode"), .Rows.Item(intRecordCount)("ItemIndex"))
                        Next
                    End If

                End With
            End Using
        End Using
        cryRpt = New rptDummyReport
        cryRpt.Load()
        cryRpt.Dispose()


    End Sub
    ''' <summary>
    ''' The setup screen is gated by frmPassword. Only flag "1" with an entry that matches the fixed
    ''' value in code goes on: open child screens are closed, setup is shown, and End then stops the
    ''' process at once. End does not raise FormClosing, so no color save or logout runs. A wrong or
    ''' cancelled entry just re-enables the menu.
    ''' </summary>
    Private Sub cmdEnviron_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnviron.Click
        clsCtl.basControlEnabel(Me, False)
        frmPassword.Tag = "環境設定"
        frmPassword.ShowDialog(Me)
        Dim tags As String() = Split(Me.Tag, vbTab)
        If tags(0) = "1" Then
            If tags(1) = "password" Then

                basChildFormClose(Me)

                frmEnvironSetup.ShowDialog()

                End
            End If
        End If
        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    ''' <summary>
    ''' Standard pattern for a non-locking screen: disable the menu, open it through
    ''' basSelectFormActive with a tag text, re-enable, and re-apply the Activated rules.
    ''' </summary>
    Private Sub cmdZipEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZipEntry.Click

        clsCtl.basControlEnabel(Me, False)

        basSelectFormActive(frmZipSearch, "")


        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)

    End Sub
    ''' <summary>
    ''' Locking pattern for shared master data. When fncSystemLockControl returns a message, the
    ''' lock was refused and the message is shown. Otherwise child screens are closed, the modal
    ''' dialog runs, and the lock is released only after it returns.
    ''' </summary>
    Private Sub cmdCompanyEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCompanyEntry.Click
        Dim strErrorMessage As String
        strErrorMessage = fncSystemLockControl(Cnn, "SystemLock")
        If strErrorMessage.Length Then
            MessageBox.Show(strErrorMessage, "会社情報基本設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            basChildFormClose(Me)

            clsCtl.basControlEnabel(Me, False)

            frmCompany.ShowDialog(Me)

            fncSystemLockControl(Cnn, "SystemUnLock")
            clsCtl.basControlEnabel(Me, True)
            frmSelect_Activated(sender, e)
        End If
    End Sub
    '＊＊＊従業員登録
    Private Sub cmdMenberEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenberEntry.Click

        clsCtl.basControlEnabel(Me, False)


        basSelectFormActive(frmMenber, "")


        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    '＊＊＊寸法登録
    Private Sub cmdGageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGageSetup.Click
        Dim strErrorMessage As String
        ' Unlike the other locked screens, a refused lock here closes nothing and shows no
        ' message.
        strErrorMessage = fncSystemLockControl(Cnn, "SystemLock")
        If strErrorMessage.Length < 1 Then

            basChildFormClose(Me)
            clsCtl.basControlEnabel(Me, False)


            frmGageSetup.ShowDialog(Me)

            fncSystemLockControl(Cnn, "SystemUnLock")
            clsCtl.basControlEnabel(Me, True)
            frmSelect_Activated(sender, e)
        End If
    End Sub

    '＊＊＊ローン手数料率
    Private Sub cmdSalesFreeEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalesFreeEntry.Click
        Dim strErrorMessage As String
        strErrorMessage = fncSystemLockControl(Cnn, "SystemLock")
        If strErrorMessage.Length Then
            MessageBox.Show(strErrorMessage, "ローン手数料率", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            basChildFormClose(Me)

            clsCtl.basControlEnabel(Me, False)


            frmSalesFree.ShowDialog(Me)

            fncSystemLockControl(Cnn, "SystemUnLock")
            clsCtl.basControlEnabel(Me, True)
            frmSelect_Activated(sender, e)
        End If
    End Sub

    '部門／住居名／商品単位／続柄名／職業名／催事名登録
    Private Sub cmdMsterEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    cmdDepartment.Click, _
    cmdHouse.Click, _
    cmdItemUnit.Click, _
    cmdFamilyMenber.Click, _
    cmdJob.Click, _
    cmdEvbents.Click

        ' One handler serves six master-list buttons. The button's Name picks the title, and
        ' frmMaster.Tag carries it so a single form edits each list. An unlisted Name leaves the
        ' title empty.
        Dim strTitle As String = ""
        Dim strErrorMessage As String
        Dim btnButton As Button

        btnButton = CType(sender, Button)
        Select Case btnButton.Name
            Case "cmdHouse"
                strTitle = "住居名登録"
            Case "cmdDepartment"
                strTitle = "部門名登録"
            Case "cmdItemUnit"
                strTitle = "商品単位名登録"
            Case "cmdJob"
                strTitle = "職業名登録"
            Case "cmdFamilyMenber"
                strTitle = "続柄名登録"
            Case "cmdEvbents"
                strTitle = "催事名登録"
        End Select
        strErrorMessage = fncSystemLockControl(Cnn, "SystemLock")
        If strErrorMessage.Length Then
            MessageBox.Show(strErrorMessage, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            basChildFormClose(Me)

            clsCtl.basControlEnabel(Me, False)


            frmMaster.Tag = strTitle
            frmMaster.ShowDialog(Me)

            fncSystemLockControl(Cnn, "SystemUnLock")
            clsCtl.basControlEnabel(Me, True)
            frmSelect_Activated(sender, e)
        End If
    End Sub
    '商品登録
    Private Sub cmdItemEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdItemEntry.Click

        clsCtl.basControlEnabel(Me, False)
        basSelectFormActive(frmItem, "")
        clsCtl.basControlEnabel(Me, True)

        frmSelect_Activated(sender, e)
    End Sub
    '仕入先登録
    Private Sub cmpSupplierEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    cmdSupplierEntry.Click

        clsCtl.basControlEnabel(Me, False)

        ' A new frmSupplier is made on each click and disposed by Using. Its Tag prefix selects
        ' the supplier list, and the expense handler below passes a different prefix to the same
        ' form.
        Using frmSupplier As New frmSupplier
            frmSupplier.Tag = "仕入先" & vbTab

            frmSupplier.ShowDialog(Me)
        End Using
        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub

    '経費先登録
    Private Sub cmdCostryEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    cmdCostryEntry.Click
        clsCtl.basControlEnabel(Me, False)

        Using frmSupplier As New frmSupplier
            frmSupplier.Tag = "経費先" & vbTab

            frmSupplier.ShowDialog(Me)
        End Using

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdUserAccunt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
cmdUserAccunt.Click
        clsCtl.basControlEnabel(Me, False)
        frmAccunt.ShowDialog(Me)
        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    ''' <summary>
    ''' Instance screens open non-modally, so the controls are re-enabled at once while the screen
    ''' stays open. FormClosing then refuses to exit until it is closed.
    ''' </summary>
    Private Sub cmdStockSlipEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStockSlipEntry.Click

        clsCtl.basControlEnabel(Me, False)

        frmSupplierSlip.SupplierSlipEntryInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdSlipClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlipClass.Click

        Dim strErrorMessage As String
        strErrorMessage = fncSystemLockControl(Cnn, "SystemLock")
        If strErrorMessage.Length Then
            MessageBox.Show(strErrorMessage, "入出金区分登録", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            basChildFormClose(Me)

            clsCtl.basControlEnabel(Me, False)


            frmSlipClass.ShowDialog(Me)

            fncSystemLockControl(Cnn, "SystemUnLock")
            clsCtl.basControlEnabel(Me, True)
            frmSelect_Activated(sender, e)
        End If
    End Sub
    Private Sub cmdPaySlipEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaySlipEntry.Click
        clsCtl.basControlEnabel(Me, False)

        frmPaySlip.PaySlipEntryInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdAllUserList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllUserList.Click
        clsCtl.basControlEnabel(Me, False)

        frmList.AllUserInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdSalesMonthReprt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalesMonthReprt.Click
        clsCtl.basControlEnabel(Me, False)

        frmMonthReport.SalesMonthReportInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdStockMonthReprt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStockMonthReprt.Click
        clsCtl.basControlEnabel(Me, False)

        frmMonthReport.StockMonthReportInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)

    End Sub
    Private Sub cmdUserEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUserEntry.Click

        clsCtl.basControlEnabel(Me, False)


        frmUser.UserEntryInstance("").Show()


        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub

    Private Sub cmdSalesSlipEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalesSlipEntry.Click

        clsCtl.basControlEnabel(Me, False)
        frmSalesSlip.SalesSlipEntryInstance("").Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)

    End Sub

    '＊＊＊入金伝票登録
    Private Sub cmdMoneySlipEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoneySlipEntry.Click
        clsCtl.basControlEnabel(Me, False)

        frmMoneySlip.MoneySlipEntryInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    '＊＊＊仕入元帳
    Private Sub cmdStockLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStockLedger.Click
        clsCtl.basControlEnabel(Me, False)

        frmLedger.StockLadgerInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)

    End Sub
    '＊＊＊売上元帳
    Private Sub cmdSalesLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalesLedger.Click

        clsCtl.basControlEnabel(Me, False)

        frmLedger.SalesLadgerInstance.Show()


        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    '＊＊＊新規顧客名簿登録
    Private Sub cmdNewUserEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewUserEntry.Click

        clsCtl.basControlEnabel(Me, False)

        frmNewUser.NewUserEntryInstance(0).Show()

        clsCtl.basControlEnabel(Me, True)

        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdPlanItemEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlanItemEntry.Click
        clsCtl.basControlEnabel(Me, False)

        basSelectFormActive(frmPlanItem, "")

        clsCtl.basControlEnabel(Me, True)

        frmSelect_Activated(sender, e)

    End Sub
    '＊＊＊新規顧客名簿変換
    Private Sub cmdNewUserConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewUserConvert.Click
        ' frmInport returns its result in this form's Tag as tab-separated fields. An empty result
        ' does nothing. A third field of "True" opens the relation setup, which receives the whole
        ' result string through its own Tag.
        Dim strReturn As String, strReturns As String()

        clsCtl.basControlEnabel(Me, False)


        frmInport.Tag = "新規名簿インポート"
        frmInport.ShowDialog(Me)
        strReturn = Me.Tag
        If strReturn.Length Then
            strReturns = Split(strReturn, vbTab)
            If strReturns(2) = "True" Then
                frmNewUserRelationSet.Tag = strReturn
                frmNewUserRelationSet.ShowDialog(Me)
            End If
        End If

        clsCtl.basControlEnabel(Me, True)

        frmSelect_Activated(sender, e)

    End Sub
    Private Sub cmdNewUserChageMenberEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewUserChageMenberEntry.Click

        clsCtl.basControlEnabel(Me, False)

        basSelectFormActive(frmNewUserMenebrSet, "新規客従業員登録")

        clsCtl.basControlEnabel(Me, True)

        frmSelect_Activated(sender, e)

    End Sub

    Private Sub cmdPayControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPayControl.Click
        clsCtl.basControlEnabel(Me, False)

        basSelectFormActive(frmPayControl, "支払管理")

        clsCtl.basControlEnabel(Me, True)

        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        clsCtl.basControlEnabel(Me, False)

        ' The same frmBackup handles both backup and restore; its Tag picks the mode, "Backup"
        ' here and "Restore" below.
        frmBackup.Tag = "Backup"
        frmBackup.ShowDialog(Me)
        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub

    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        clsCtl.basControlEnabel(Me, False)
        frmBackup.Tag = "Restore"
        frmBackup.ShowDialog(Me)
        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        clsCtl.basControlEnabel(Me, False)

        frmExport.Tag = ""
        basSelectFormActive(frmExport, "")


        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)

    End Sub

    Private Sub cmdStartup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartup.Click
        clsCtl.basControlEnabel(Me, False)

        frmStartUp.ShowDialog(Me)
        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdUserSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUserSearch.Click
        clsCtl.basControlEnabel(Me, False)

        basSelectFormActive(frmUserSearch, "")

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub

    Private Sub cmdDemand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDemand.Click
        clsCtl.basControlEnabel(Me, False)
        ' The Tag prefix with a trailing tab tells frmDemand which mode to open in, the same way
        ' frmSupplier is set up above.
        frmDemand.Tag = "一括" & vbTab
        frmDemand.ShowDialog(Me)

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdStockItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStockItem.Click
        clsCtl.basControlEnabel(Me, False)

        frmStockedSlip.StockedSlipEntryInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    '在庫明細表
    Private Sub cmdStockedList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStockedList.Click
        clsCtl.basControlEnabel(Me, False)

        basSelectFormActive(frmStockedList, "")

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    '在庫明細表（棚卸）
    Private Sub cmdTanaoroshi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTanaoroshi.Click
        clsCtl.basControlEnabel(Me, False)
        basSelectFormActive(frmTanaoroshi, "")
        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdSalesItemList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalesItemList.Click
        clsCtl.basControlEnabel(Me, False)

        frmList.SalesItemInstance.Show()

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdCrjitSimulation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCrjitSimulation.Click
        clsCtl.basControlEnabel(Me, False)


        basSelectFormActive(frmCrjitSimulation, "")


        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    '年次更新
    Private Sub cmdYearUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYearUpdate.Click
        Dim strErrorMessage As String
        ' Yearly update follows the locking pattern, so no other session can hold the system lock
        ' while it runs. The Activated call afterwards refreshes the period label.
        strErrorMessage = fncSystemLockControl(Cnn, "SystemLock")
        If strErrorMessage.Length Then
            MessageBox.Show(strErrorMessage, "年次更新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            basChildFormClose(Me)
            clsCtl.basControlEnabel(Me, False)


            frmYearUpdate.ShowDialog(Me)

            fncSystemLockControl(Cnn, "SystemUnLock")
            clsCtl.basControlEnabel(Me, True)
            frmSelect_Activated(sender, e)
        End If
    End Sub
    Private Sub cmdRental_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRental.Click

        clsCtl.basControlEnabel(Me, False)


        basSelectFormActive(frmRental, "")

        clsCtl.basControlEnabel(Me, True)
        frmSelect_Activated(sender, e)
    End Sub
    Private Sub cmdTaxCalender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTaxCalender.Click
        Dim strErrorMessage As String
        ' Tax rate setup also follows the locking pattern, with the lock released only after the
        ' modal dialog returns.
        strErrorMessage = fncSystemLockControl(Cnn, "SystemLock")
        If strErrorMessage.Length Then
            MessageBox.Show(strErrorMessage, "消費税率設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            basChildFormClose(Me)
            clsCtl.basControlEnabel(Me, False)


            frmTaxCalender.ShowDialog(Me)

            fncSystemLockControl(Cnn, "SystemUnLock")
            clsCtl.basControlEnabel(Me, True)
            frmSelect_Activated(sender, e)
        End If
    End Sub
End Class
