Imports System.Runtime.ExceptionServices
Imports System.Text.RegularExpressions
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: every test body runs on one UI thread; message boxes are answered and recorded,
''' other modal windows are handed to the test; a database is made by the program's own subs.
''' </summary>
Friend Module Kit
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    ' Answers for the next message boxes in turn, before Answer takes over.
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public OnDialog As Action(Of Form)
    Private uiThread As Thread
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)

    Public ReadOnly Property Cfg As Employee_Details_Management_System.My.MySettings
        Get
            Return Employee_Details_Management_System.My.MySettings.Default
        End Get
    End Property

    Public ReadOnly Property Forms As Employee_Details_Management_System.My.MyProject.MyForms
        Get
            Return Employee_Details_Management_System.My.MyProject.Forms
        End Get
    End Property

    Public Sub Ui(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      Do
                                          work.Take().Invoke()
                                      Loop
                                  End Sub) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         Messages.Clear()
                         Answer = DialogResult.Yes
                         Answers.Clear()
                         OnDialog = Nothing
                         Arm()
                         body()
                     Catch ex As Exception
                         err = ex
                     Finally
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                             f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ' A fresh timer for each tick, so a modal window opened from a tick is answered too.
    Private Sub Arm()
        Dim t As New System.Windows.Forms.Timer With {.Interval = 40}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               t.Dispose()
                               Arm()
                               Watch()
                           End Sub
        t.Start()
    End Sub

    Private Sub Watch()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                Messages.Add(f.Text & "|" & CStr(text))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), Answer)
                f.Close()
            ElseIf OnDialog IsNot Nothing Then
                OnDialog(f)
            End If
        Next
    End Sub

    ''' <summary>Pumps the message loop until the condition holds or the time runs out.</summary>
    Public Function WaitUntil(condition As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While sw.ElapsedMilliseconds < ms
        Return condition()
    End Function

    Public Sub Pump(Optional ms As Integer = 300)
        WaitUntil(Function() False, ms)
    End Sub

    ''' <summary>
    ''' Raises a control's protected On... event method, the way a key press or mouse action would: the
    ''' program's SendKeys reach no window under Xvfb without a window manager.
    ''' </summary>
    Public Sub Raise(target As Object, method As String, args As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ' Waits for the PDF that cups-pdf writes for a job sent after the given time and returns the
    ' texts drawn on it, read from its deflated page streams: one text operator after another,
    ' joined by "|", each page's stream after a form feed; pages counts its pages.
    Public Function Printed(since As DateTime, ByRef pages As Integer) As String
        Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim pdf As FileInfo = Nothing
        WaitUntil(Function()
                      pdf = New DirectoryInfo(dir).GetFiles("*.pdf").Where(Function(f) f.LastWriteTimeUtc >= since).OrderBy(Function(f) f.LastWriteTimeUtc).LastOrDefault()
                      Return pdf IsNot Nothing AndAlso File.ReadAllText(pdf.FullName).Contains("%%EOF")
                  End Function, 20000)
        Assert.NotNull(pdf)
        Dim bytes = File.ReadAllBytes(pdf.FullName)
        Dim raw = Text.Encoding.GetEncoding(28591).GetString(bytes)
        pages = Regex.Matches(raw, "/Type\s*/Page[^s]").Count
        Dim texts As New Text.StringBuilder
        For Each m As Match In Regex.Matches(raw, "(?<!end)stream\r?\n")
            Try
                Using z As New Compression.DeflateStream(New MemoryStream(bytes, m.Index + m.Length + 2, raw.IndexOf("endstream", m.Index) - m.Index - m.Length - 2), Compression.CompressionMode.Decompress), r As New StreamReader(z, Text.Encoding.GetEncoding(28591))
                    texts.Append(vbFormFeed)
                    For Each op As Match In Regex.Matches(r.ReadToEnd(), "\[((?:[^\]\\]|\\.)*)\]\s*TJ|(\((?:[^()\\]|\\.)*\))\s*Tj")
                        texts.Append(String.Concat(Regex.Matches(op.Value, "\(((?:[^()\\]|\\.)*)\)").Cast(Of Match).Select(Function(t) t.Groups(1).Value))).Append("|")
                    Next
                End Using
            Catch ex As IOException ' a stream that is not deflated (Mono's DeflateStream)
            Catch ex As InvalidDataException ' the same on .NET
            End Try
        Next
        Return texts.ToString()
    End Function

    Public Function Said(part As String) As Boolean
        Return Messages.Any(Function(m) m.Contains(part))
    End Function

    ''' <summary>
    ''' A new database file at the settings' path, made by the program's CreateMasterDbOledb and
    ''' CreateNewTable* subs. The path stays the same for the whole run, as conDBM is built once.
    ''' </summary>
    Public Sub NewDatabase()
        Dim dir = Path.Combine(Path.GetTempPath(), "edms-tests-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(dir)
        Cfg.BackupDatabasePath = dir
        Cfg.BackupDatabaseName = "TestDb"
        Cfg.BackupDatabasePassword = "pw1234"
        Cfg.TblCompanyNameTitle = "Acme Trading"
        Cfg.TblProductExpiryDate = Today.AddDays(30)
        DisConnectOledb()
        File.Delete(Path.Combine(dir, "TestDb.mdb"))
        CreateMasterDbOledb()
        CreateNewTableAdvance()
        CreateNewTableOtherCharge()
        CreateNewTableIncrementSalary()
        CreateNewTableBasicSalary()
        CreateNewTableAtmCards()
        CreateNewTableBankName()
        Messages.Clear()
    End Sub

    ''' <summary>
    ''' This month's attendance table as AttendanceForm creates and fills it: 26 days worked, 2
    ''' overtime days at 50.
    ''' </summary>
    Public Sub Attendance(ParamArray ids() As String)
        Dim first As New Date(Today.Year, Today.Month, 1)
        Dim table = "Attendance" & MonthName(Today.Month) & Today.Year
        Dim days = Date.DaysInMonth(Today.Year, Today.Month)
        Dim columns = "IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE,Groups varchar(25)"
        For Each kind In {" text(1)", "Ot text(1)", "Info text(50)"}
            For d = 0 To days - 1
                columns &= "," & first.AddDays(d).ToString("ddMMM") & kind
            Next
        Next
        Sql("CREATE TABLE " & table & " (" & columns & ",TotalWorkDay text(15),TotalOverTimeDay INT,OtRate DOUBLE )")
        For Each id In ids
            Sql("insert into " & table & " (IdCardNumber, Groups, TotalWorkDay, TotalOverTimeDay, OtRate) values (?, ?, ?, ?, ?)",
                id, "Sales", "26.00 / " & days & " Days", 2, 50.0)
        Next
    End Sub

    ''' <summary>
    ''' The program's connection state. A test body must not name conDBM itself: Mono then builds
    ''' the module's connection before NewDatabase has set the path.
    ''' </summary>
    Public Function ConnectionNow() As ConnectionState
        Return conDBM.State
    End Function

    ''' <summary>Runs SQL with positional parameters on the program's connection.</summary>
    Public Function Sql(text As String, ParamArray values() As Object) As DataTable
        ' The program's own OleDbCommand (stubs/) by its assembly, as System.Data holds the same name.
        Dim cmd As Object = Activator.CreateInstance(GetType(LoginForm).Assembly.GetType("System.Data.OleDb.OleDbCommand"), text, conDBM)
        For Each v In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        ConnectOledb()
        Dim dt As New DataTable
        dt.Load(cmd.ExecuteReader())
        DisConnectOledb()
        Return dt
    End Function
End Module
