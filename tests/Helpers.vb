Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports CD.DVD_Viewer

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user would. Tests keep their own settings store (XDG_DATA_HOME) and
''' work in their own folder, which is the current folder, so "./e" is a three-character drive root.
''' </summary>
Module Helpers
    Public ReadOnly Root As String = MakeRoot()

    Private Function MakeRoot() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "cddvd-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(dir, "settings"))
        Environment.CurrentDirectory = dir
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Directory.Delete(dir, True)
        Return dir
    End Function

    ''' <summary>
    ''' The program's settings; Root is read first, so that they are kept in the tests' own store.
    ''' </summary>
    Function Settings() As CD.DVD_Viewer.My.MySettings
        Return If(Root Is Nothing, Nothing, CD.DVD_Viewer.My.MySettings.Default)
    End Function

    ''' <summary>
    ''' Makes the drive root "./" &amp; letter: a folder "sub", a hidden folder ".hid" and a
    ''' 1500000-byte "a.txt".
    ''' </summary>
    Function NewDrive(ByVal letter As String) As String
        Directory.CreateDirectory(Path.Combine(Root, letter, "sub"))
        Directory.CreateDirectory(Path.Combine(Root, letter, ".hid"))
        Using a As New FileStream(Path.Combine(Root, letter, "a.txt"), FileMode.Create)
            a.SetLength(1500000)
        End Using
        Return "./" & letter
    End Function

    ''' <summary>
    ''' Makes Form1 as the application framework does and shows it; the terms stored as agreed.
    ''' </summary>
    Function Start(Optional ByVal accepted As Boolean = True) As Form1
        Settings().User_accepts_terms = If(accepted, "Yes", "")
        Dim f As New Form1()
        f.Show()
        Pump()
        Return f
    End Function

    ''' <summary>
    ''' Adds a row for 'drive' to the drive list as Form1_Load writes them, shows the list and
    ''' clicks the row.
    ''' </summary>
    Sub OpenDrive(ByVal f As Form1, ByVal drive As String, Optional ByVal type As String = "Fixed")
        Raise(f.Drive1.Label1, "OnMouseClick")
        Dim item As ListViewItem = f.ListView1.Items.Add(drive)
        item.SubItems.AddRange({"0", "0", "0", type, "Ready"})
        item.Selected = True
        Raise(f.ListView1, "OnMouseClick")
    End Sub

    ''' <summary>
    ''' Selects the listed item called 'name' alone, and double-clicks it if asked.
    ''' </summary>
    Sub Pick(ByVal f As Form1, ByVal name As String, Optional ByVal doubleClick As Boolean = False)
        For Each item As ListViewItem In f.ListView2.Items
            item.Selected = item.Text.TrimStart("/"c, "\"c) = name
        Next
        If doubleClick Then Raise(f.ListView2, "OnMouseDoubleClick")
    End Sub

    Function Names(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text.TrimStart("/"c, "\"c)).ToArray()
    End Function

    Sub Raise(ByVal control As Control, ByVal method As String, Optional ByVal e As EventArgs = Nothing)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {If(e, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Pump(50)
    End Sub

    Sub Pump(Optional ByVal ms As Integer = 200)
        PumpUntil(Function() False, ms)
    End Sub

    Function PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim limit As DateTime = DateTime.Now.AddMilliseconds(ms)
        While Not done()
            If DateTime.Now > limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Runs an action while closing every message box it shows; returns (and prints) their texts.
    ''' </summary>
    Function Boxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(b) b.GetType().Name = "MessageBoxForm").ToList()
                                           texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                           Console.WriteLine("message box: " & texts.Last())
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
            Pump()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' Acts on the form of type T once it shows, from inside its modal loop.
    ''' </summary>
    Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f IsNot Nothing Then timer.Dispose() : act(f)
                               End Sub
        timer.Start()
    End Sub

    <DllImport("libc")> Private Function dup(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function dup2(ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Runs an action with standard output, where the native stand-ins and the browser print, sent
    ''' to a file; returns what was printed once it holds 'expect', with doubled "/" in paths made single.
    ''' </summary>
    Function Printed(ByVal action As Action, Optional ByVal expect As String = vbLf) As String
        Dim name As String = Path.Combine(Root, "stdout.txt")
        Dim read As Func(Of String) = Function()
                                          Using r As New StreamReader(New FileStream(name, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                                              Return r.ReadToEnd()
                                          End Using
                                      End Function
        Using fs As New FileStream(name, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
            Dim saved As Integer = dup(1)
            dup2(fs.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            Try
                action()
                PumpUntil(Function() read().Contains(expect))
            Finally
                dup2(saved, 1)
            End Try
        End Using
        Return Text.RegularExpressions.Regex.Replace(read(), "(?<!:)//+", "/")
    End Function

    Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ''' <summary>
    ''' Starts the vendor stand-in offering 'latest' (VENDOR_SERVER, set by stubs/with-stubs) and
    ''' returns the proxy address that reaches it.
    ''' </summary>
    Function Vendor(ByVal latest As String) As String
        Dim port As Integer = FreePort()
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & Environment.GetEnvironmentVariable("VENDOR_SERVER") & """ " & port & " " & latest) With {.UseShellExecute = False})
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() p.Kill()
        PumpUntil(Function()
                      Try
                          Using c As New TcpClient("127.0.0.1", port)
                              Return True
                          End Using
                      Catch ex As SocketException
                          Return False
                      End Try
                  End Function)
        Return "http://127.0.0.1:" & port
    End Function

    ''' <summary>
    ''' Runs ChildMain in a child process with these arguments, for a minute at most; returns its
    ''' exit code and output.
    ''' </summary>
    Function Child(ByVal ParamArray args() As String) As Tuple(Of Integer, String)
        Dim psi As New ProcessStartInfo("mono", """" & New Uri(Assembly.GetExecutingAssembly().CodeBase).LocalPath & """ " & String.Join(" ", args)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            If Not p.WaitForExit(60000) Then p.Kill()
            Dim output As String = p.StandardOutput.ReadToEnd()
            Return Tuple.Create(p.ExitCode, output)
        End Using
    End Function
End Module

''' <summary>
''' The child process for the paths that end the program: "decline" declines the terms at start;
''' "update PROXY" checks for updates with Expired set and the requests going through PROXY.
''' </summary>
Module ChildMain
    Sub Main(ByVal args() As String)
        If args(0) = "decline" Then
            WhenShown(Of Form2)(Sub(f) f.DeclineButton.PerformClick())
            Start(accepted:=False)
        Else
            WebRequest.DefaultWebProxy = New WebProxy(args(1))
            Settings().Expired = "true"
            Dim f As New Form1()
            Boxes(Sub() Raise(f.Button8, "OnClick", EventArgs.Empty))
        End If
        Console.WriteLine("not ended")
    End Sub
End Module
