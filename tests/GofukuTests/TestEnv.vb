
''' <summary>
''' Shared test plumbing: one UI thread for every form, an answerer for modal dialogs and message
''' boxes, the test database and the settings file.
''' </summary>
Public Module TestEnv

    '---------------------------------------------------------------- UI thread
    Private uiThread As Thread
    Private ReadOnly uiWork As New BlockingCollection(Of Action)
    Private WithEvents dialogTimer As System.Windows.Forms.Timer

    ''' <summary>Runs body on the UI thread and rethrows what it throws.</summary>
    Public Sub Ui(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      dialogTimer = New System.Windows.Forms.Timer With {.Interval = 150, .Enabled = True}
                                      For Each a As Action In uiWork.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim err As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        uiWork.Add(Sub()
                       Try
                           body()
                       Catch ex As Exception
                           err = ex
                       Finally
                           done.Set()
                       End Try
                   End Sub)
        done.WaitOne()
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>Lets the UI thread process its messages for a while (call on the UI thread).</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 300)
        Dim limit As Date = Now.AddMilliseconds(ms)
        Do While Now < limit
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Starts the menu (frmSelect) as the program does, runs body with it on the UI thread, then closes it.</summary>
    Public Sub WithMenu(ByVal body As Action(Of GofukuSystem.frmSelect))
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               Try
                   body(menu)
               Finally
                   menu.Close()
               End Try
           End Sub)
    End Sub

    '---------------------------------------------------------------- dialogs
    ''' <summary>Texts of the message boxes shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answer given to a message box; the default takes OK or Yes.</summary>
    Public MessageAnswer As Func(Of String, DialogResult) = Function(s) DialogResult.Yes
    Private ReadOnly dialogHandlers As New Queue(Of Action(Of Form))
    Private ReadOnly seenDialogs As New HashSet(Of Form)

    ''' <summary>Queues what to do with the next modal form (other than a message box).</summary>
    Public Sub OnDialog(ByVal handler As Action(Of Form))
        dialogHandlers.Enqueue(handler)
    End Sub

    ''' <summary>Forgets earlier messages and queued dialog answers.</summary>
    Public Sub ResetDialogs()
        Messages.Clear()
        dialogHandlers.Clear()
        MessageAnswer = Function(s) DialogResult.Yes
    End Sub

    Private Sub dialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles dialogTimer.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not frm.Visible OrElse Not frm.Modal OrElse seenDialogs.Contains(frm) Then Continue For
            seenDialogs.Add(frm)
            If frm.GetType.Name = "MessageBoxForm" Then
                Dim text As String = CStr(frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
                Messages.Add(text)
                Dim answer As DialogResult = MessageAnswer(text)
                Dim allowed() As DialogResult
                Select Case CType(frm.GetType.GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), MessageBoxButtons)
                    Case MessageBoxButtons.OKCancel : allowed = {DialogResult.OK, DialogResult.Cancel}
                    Case MessageBoxButtons.YesNo : allowed = {DialogResult.Yes, DialogResult.No}
                    Case MessageBoxButtons.YesNoCancel : allowed = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                    Case MessageBoxButtons.RetryCancel : allowed = {DialogResult.Retry, DialogResult.Cancel}
                    Case MessageBoxButtons.AbortRetryIgnore : allowed = {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
                    Case Else : allowed = {DialogResult.OK}
                End Select
                frm.DialogResult = If(allowed.Contains(answer), answer, allowed(0))
            ElseIf dialogHandlers.Count Then
                ' run after the tick returns, so dialogs that the handler opens are answered too
                Dim handler As Action(Of Form) = dialogHandlers.Dequeue()
                frm.BeginInvoke(Sub() handler(frm))
            Else
                Messages.Add("unexpected dialog: " & frm.Name)
                frm.DialogResult = DialogResult.Cancel
            End If
        Next
        seenDialogs.RemoveWhere(Function(f) f.IsDisposed OrElse Not f.Visible)
    End Sub

    '---------------------------------------------------------------- database
    ''' <summary>Host the programs connect to (Environ.xml index 1).</summary>
    Public ReadOnly Property DbHost As String
        Get
            Return If(Environment.GetEnvironmentVariable("GOFUKU_DB_HOST"), "localhost")
        End Get
    End Property

    Public ReadOnly Property RepoRoot As String
        Get
            Dim dir As String = Path.GetDirectoryName(GetType(TestEnv).Assembly.Location)
            Do Until Directory.Exists(Path.Combine(dir, "003_GofukuSystem"))
                dir = Path.GetDirectoryName(dir)
            Loop
            Return dir
        End Get
    End Property

    ''' <summary>Drops and recreates datadb from schema.sql.</summary>
    Public Sub DbReset()
        Dim psi As New ProcessStartInfo("bash", "003_GofukuSystem/db/setup.sh --reset") With {
            .WorkingDirectory = RepoRoot, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        psi.EnvironmentVariables("PGHOST") = If(DbHost = "localhost", "", DbHost)
        psi.EnvironmentVariables("PGPASSWORD") = "password"
        Using p As Process = Process.Start(psi)
            Dim output As String = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
            p.WaitForExit()
            Assert.True(p.ExitCode = 0, output)
        End Using
        NpgsqlConnection.ClearAllPools()   ' pooled connections died with the dropped database
    End Sub

    Private Function Connect() As NpgsqlConnection
        Dim cn As New NpgsqlConnection("Server=" & DbHost & ";Port=5432;User Id=postgres;Password=password;Database=datadb;")
        cn.Open()
        Return cn
    End Function

    ''' <summary>Runs SQL as postgres; values are passed as @p0, @p1, ...</summary>
    Public Sub Sql(ByVal text As String, ParamArray values() As Object)
        Using cn As NpgsqlConnection = Connect(), cmd As New NpgsqlCommand(text, cn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>First column of the first row, or Nothing.</summary>
    Public Function Scalar(ByVal text As String, ParamArray values() As Object) As Object
        Using cn As NpgsqlConnection = Connect(), cmd As New NpgsqlCommand(text, cn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            Dim result As Object = cmd.ExecuteScalar()
            Return If(IsDBNull(result), Nothing, result)
        End Using
    End Function

    ''' <summary>All rows of a query.</summary>
    Public Function Rows(ByVal text As String, ParamArray values() As Object) As DataRowCollection
        Using cn As NpgsqlConnection = Connect(), da As New NpgsqlDataAdapter(text, cn)
            For i As Integer = 0 To values.Length - 1
                da.SelectCommand.Parameters.AddWithValue("p" & i, values(i))
            Next
            Dim dt As New DataTable
            da.Fill(dt)
            Return dt.Rows
        End Using
    End Function

    '---------------------------------------------------------------- settings file
    Public ReadOnly Property AppDataFolder As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "GofukuSystem")
        End Get
    End Property

    ''' <summary>Writes Environ.xml (100 values) with the database host and the given index/value pairs.</summary>
    Public Sub WriteEnviron(ParamArray pairs() As Object)
        Dim values(99) As String
        values(1) = DbHost
        values(99) = SystemInformation.ComputerName.ToLower
        For i As Integer = 0 To pairs.Length - 1 Step 2
            values(CInt(pairs(i))) = CStr(pairs(i + 1))
        Next
        Directory.CreateDirectory(AppDataFolder)
        Using ds As New DataSet("EnvironValue")
            ds.Tables.Add("EnvironTable").Columns.Add("Value", GetType(String))
            For Each v As String In values
                ds.Tables(0).Rows.Add(If(v, ""))
            Next
            ds.WriteXml(Path.Combine(AppDataFolder, "Environ.xml"), XmlWriteMode.WriteSchema)
        End Using
        ' the program adds each read to the rows it read before; start it afresh as a new process would
        CType(GetType(GofukuSystem.frmSelect).Assembly.GetType("GofukuSystem.basUtility").GetField("dsetEnvironValue", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), DataSet).Tables.Clear()
    End Sub

End Module

''' <summary>
''' A program started as its own process by the README's start command (run.sh), driven through
''' the X display with xdotool.
''' </summary>
Public Class ProgramProcess
    Implements IDisposable

    Public ReadOnly Proc As Process

    Public Sub New(ByVal program As String, ParamArray env() As String)
        Dim psi As New ProcessStartInfo("bash", "run.sh " & program) With {.WorkingDirectory = RepoRoot, .UseShellExecute = False}
        For i As Integer = 0 To env.Length - 1 Step 2
            psi.EnvironmentVariables(env(i)) = env(i + 1)
        Next
        Proc = Process.Start(psi)
    End Sub

    Public Shared Function Xdo(ByVal args As String, Optional ByVal program As String = "xdotool") As String
        Dim psi As New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text.Trim()
        End Using
    End Function

    ''' <summary>Id of the newest top-level window whose title matches the pattern, waiting up to 30 seconds.</summary>
    Public Function WaitWindow(ByVal title As String, Optional ByVal other As String = "") As String
        For i As Integer = 1 To 150
            For Each line As String In Xdo("-root -children", "xwininfo").Split(ControlChars.Lf).Reverse()
                Dim m As Match = Regex.Match(line, "^\s*(0x[0-9a-f]+) ""(.*)"":")
                If m.Success AndAlso m.Groups(1).Value <> other AndAlso Regex.IsMatch(m.Groups(2).Value, title) AndAlso Xdo("-id " & m.Groups(1).Value, "xwininfo").Contains("IsViewable") Then
                    Thread.Sleep(1000)
                    Xdo("windowfocus " & m.Groups(1).Value)
                    Return m.Groups(1).Value
                End If
            Next
            Thread.Sleep(200)
        Next
        Xdo("-window root /tmp/ww.png", "import")
        Throw New TimeoutException("no window: " & title & vbLf & Xdo("-root -children", "xwininfo"))
    End Function

    ''' <summary>Clicks at a point given in the form's design coordinates (scaled to the real window size).</summary>
    Public Sub Click(ByVal window As String, ByVal designSize As Size, ByVal x As Integer, ByVal y As Integer)
        Dim geometry() As String = Xdo("getwindowgeometry --shell " & window).Split(ControlChars.Lf)
        Dim width As Integer = CInt(geometry.First(Function(l) l.StartsWith("WIDTH=")).Substring(6))
        Dim height As Integer = CInt(geometry.First(Function(l) l.StartsWith("HEIGHT=")).Substring(7))
        Xdo("mousemove --window " & window & " " & CInt(x * width / designSize.Width) & " " & CInt(y * height / designSize.Height))
        Thread.Sleep(300)
        Xdo("click 1")
    End Sub

    Public Sub Keys(ByVal keys As String)
        Thread.Sleep(300)
        Xdo("key --delay 100 " & keys)
    End Sub

    Public Sub Type(ByVal text As String)
        Thread.Sleep(300)
        Xdo("type --delay 50 """ & text & """")
    End Sub

    Public Sub WaitExit()
        Assert.True(Proc.WaitForExit(60000), "program did not end")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Proc.HasExited Then Proc.Kill()
    End Sub
End Class
