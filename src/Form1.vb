' Drives a single-window file browser. On load it fills ListView1 with every drive and its space
' figures; clicking a drive, double-clicking a folder in ListView2 or using the navigation buttons
' then lists that location's non-hidden folders and files. The current location lives in curDir,
' whose setter accepts only existing directories. LoadDir rebuilds ListView2 from curDir, and the
' buttons and FileSystemWatcher1 events either change curDir or compare against it before calling
' LoadDir. Unready drives get an in-form message panel, while a web panel at the bottom is sized
' and navigated after a network probe and an update check that can persist a flag and end the
' process.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.IO
Imports AnimatorNS
Public Class Form1


    ''' <summary>
    ''' Option code that makes UrlMkSetSessionOption replace the user-agent string sent by URL
    ''' requests made from this process.
    ''' </summary>
    Private Const URLMON_OPTION_USERAGENT As Integer = &H10000001
    ''' <summary>
    ''' Platform invoke declaration; the caller passes the string's character length as
    ''' dwBufferLength, and Form1_Load ignores the returned value.
    ''' </summary>
    <DllImportAttribute("urlmon.dll", EntryPoint:="UrlMkSetSessionOption", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function UrlMkSetSessionOption( _
        ByVal dwOption As Integer, _
        <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pBuffer As String, _
        ByVal dwBufferLength As Integer, _
        ByVal dwReserved As Integer _
    ) As Long

    End Function

    ''' <summary>
    ''' Assigned in Form1_Load to the key collection of ImageList2.
    ''' </summary>
    Dim pi As Specialized.StringCollection
    Private _curDir As String

    ''' <summary>
    ''' The setter first collapses doubled backslashes, so "D:\\Photos" is stored as "D:\Photos". A
    ''' path that does not exist throws inside the setter and is caught there, so the previous value
    ''' stays (Nothing if never set) and callers see no error.
    ''' </summary>
    Private Property curDir() As String
        Get
            Return _curDir
        End Get
        Set(ByVal value As String)
            value = value.Replace("\\", "\")
            Try
                If Directory.Exists(value) Then
                    _curDir = value
                Else
                    Throw InvalidDrive()
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property

    Private Function InvalidDrive() As Exception
        Return New DirectoryNotFoundException("Invalid drive")
    End Function

    Public Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' The load sequence is: pick a user agent, show the terms dialog if needed, fill the drive
    ''' list, then run the status and web-panel animations.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim agents(1) As String
            agents(0) = "Mozilla/5.0 (Linux; Android 4.4.4; Nexus 5 Build/KTU84P) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/38.0.2125.114 Mobile Safari/537.36"
            agents(1) = "Mozilla/5.0 (iPhone; CPU iPhone OS 8_0 like Mac OS X) AppleWebKit/600.1.3 (KHTML, like Gecko) Version/8.0 Mobile/12A4345d Safari/600.1.4"
            Animator1.License = "YOUR_ANIMATOR_LICENSE_KEY"

            ' Alternates between the two agents by clock minute, e.g. at minute 37, 37 Mod 2 = 1
            ' selects the second string.
            Dim agentIndex As Integer = DateTime.Now.Minute Mod 2
            UrlMkSetSessionOption(URLMON_OPTION_USERAGENT, agents(agentIndex), agents(agentIndex).Length, 0)

            ' ShowDialog blocks, so the drive list is built only after the terms dialog closes.
            If My.Settings.User_accepts_terms <> "Yes" Then
                Form2.ShowDialog()
            End If
            System.Diagnostics.Process.Start("https://go.example/welcome")
            ' Each drive row gets five subitems in a fixed order after its name: free, used,
            ' total, drive type, status. ListView1_MouseClick reads the drive type by position as
            ' SubItems(4).
            For Each item As DriveInfo In DriveInfo.GetDrives        'SELECTING ALL DRIVES
                Dim MyItem As ListViewItem = ListView1.Items.Add(item.Name)
                If item.IsReady = True Then
                    MyItem.SubItems.Add(getHumanRead(item.AvailableFreeSpace))
                    ' Used space is total minus total free, e.g. 500 GB total with 120 GB free
                    ' gives 380 GB. The free column uses AvailableFreeSpace, which can be smaller
                    ' than TotalFreeSpace under per-user quotas.
                    MyItem.SubItems.Add(getHumanRead(item.TotalSize - item.TotalFreeSpace))
                    MyItem.SubItems.Add(getHumanRead(item.TotalSize))
                    MyItem.SubItems.Add(item.DriveType.ToString)
                    MyItem.SubItems.Add("Ready")
                Else
                    ' An unready drive, such as an empty optical drive, gets zeros because its
                    ' size properties cannot be read.
                    MyItem.SubItems.Add(0)
                    MyItem.SubItems.Add(0)
                    MyItem.SubItems.Add(0)
                    MyItem.SubItems.Add(item.DriveType.ToString)
                    MyItem.SubItems.Add("Drive not ready")
                End If
                MyItem = Nothing
            Next
            AddHandler Drive1.TextClick, AddressOf Drive1_BtnClick
            pi = ImageList2.Images.Keys
            ' The strip is hidden first so Animator1.Show can bring it in with the slide
            ' animation.
            StatusStrip1.Hide()
            ani_status.Add(Animation.VertSlide)
            Dim ani_pt As New PointF
            ' PointF is a structure, so assigning it to SlideCoeff copies it; changing ani_pt.Y to
            ' -1 later does not alter ani_status.
            ani_pt.Y = -2
            ani_status.SlideCoeff = ani_pt
            Animator1.Show(StatusStrip1, True, ani_status)

            ani_ad.Add(Animation.VertBlind)
            ani_ad.Add(Animation.Transparent)
            ani_pt.Y = -1
            ani_ad.SlideCoeff = ani_pt
            ' Ad_Hide collapses the form to 555 pixels; Ad_Show then grows it only if the network
            ' probe succeeds.
            Ad_Hide()
            Ad_Show()

        Catch ex As Exception
            ' Exceptions whose Source is "System" are dropped silently; any other kind is shown
            ' with its message and source.
            If ex.Source <> "System" Then
                MessageBox.Show("VB A Form1 - " & ex.Message & ", SRC - " & ex.Source)
            End If
        End Try

    End Sub

    Dim ani_status As New Animation
    Private ani_ad As New Animation
    Dim Defaultstatus As String

    Dim ad_state As Boolean
    ''' <summary>
    ''' Ensures the height increase in WebBrowser1_DocumentCompleted is applied only once.
    ''' </summary>
    Private HChanged As Boolean
    ''' <summary>
    ''' Toggles the drive list. A hidden list is shown with fade plus scale, and a visible list is
    ''' hidden with the same coefficients. Form1_Load also attaches this handler to
    ''' Drive1.TextClick.
    ''' </summary>
    Private Sub Drive1_BtnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Drive1.BtnClick
        Dim Animation1 As New Animation

        If Not ListView1.Visible Then
            Dim ani_pt As New PointF
            ani_pt.Y = 0.2
            ani_pt.X = 0.5
            Animation1.ScaleCoeff = ani_pt
            Animation1.Add(Animation.Transparent)
            Animation1.Add(Animation.Scale)
            ListView1.Focus()
            Animator1.Show(ListView1, True, Animation1)

        ElseIf ListView1.Visible Then
            Dim ani_pt As New PointF
            ani_pt.Y = 0.2
            ani_pt.X = 0.5
            Animation1.ScaleCoeff = ani_pt
            Animation1.Add(Animation.Scale)
            Animation1.Add(Animation.Transparent)
            Animator1.Hide(ListView1, True, Animation1)
        End If

    End Sub

    Private Sub ListView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim selected As ListViewItem = ListView1.SelectedItems(0)
        ' Set before the Try, so for an unready drive Directory.Exists fails and curDir keeps its
        ' previous location.
        curDir = selected.Text
        Try
            ' Probe call: an unready drive throws IOException here, before ListView2 is cleared,
            ' so the old listing stays on screen.
            Directory.GetDirectories(selected.Text)
            ListView2.Items.Clear()
            Drive1.Text = selected.Text
            setstatus("Loading location: " & curDir)
            For Each strfile As String In Directory.GetDirectories(selected.Text)
                Dim di As New DirectoryInfo(strfile)
                Dim fileAttr As String = di.Attributes.ToString()
                If Not fileAttr.Contains("Hidden") Then
                    ' The shown name is the full path with the drive text removed, e.g.
                    ' "D:\Photos" minus "D:\" gives "Photos"; the full path is kept in Tag.
                    Dim item As ListViewItem = ListView2.Items.Add(strfile.Replace(selected.Text, ""), "folder.jpg")
                    item.Tag = strfile
                    item.SubItems.Add("Folder")
                    item.SubItems.Add(0)
                    item.SubItems.Add(Directory.GetLastWriteTime(strfile))
                    item = Nothing
                End If
            Next
            For Each strfile As String In Directory.GetFiles(selected.Text)
                Dim ext As String = getExtn(strfile)
                ' IIf evaluates both arguments, so getimg runs twice for each file.
                Dim imageKey As String = IIf(getimg(ext) <> "", getimg(ext), "_blank.png")

                Dim item As ListViewItem = ListView2.Items.Add(strfile.Replace(selected.Text, ""), imageKey)
                item.Tag = strfile
                item.SubItems.Add(ext.ToUpper & " file")
                item.SubItems.Add(getHumanRead(FileLen(strfile)))
                item.SubItems.Add(Directory.GetLastWriteTime(strfile))
                item = Nothing
            Next
            FileSystemWatcher1.Path = curDir
            Animator1.DefaultAnimation = Animation.VertSlide
            Animator1.Hide(ListView1, False, Nothing)
            setstatus("You are at: " & curDir)
        Catch ex As IOException
            ListView1.Hide()
            Refresh()
            ' This is the DriveType text stored in Form1_Load, e.g. "CDRom" or "Removable", which
            ' picks the message shown.
            Dim driveType As String = selected.SubItems(4).Text
            Select Case driveType
                Case "CDRom"
                    ShowMsg("CD.DVD Viewer", "Please insert CD/DVD disc")
                Case "Removable"
                    ShowMsg("CD.DVD Viewer", "Please insert memory card or pen drive")
                Case Else
                    ShowMsg("CD.DVD Viewer", ex.Message)
            End Select
            CreateGraphics().Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Jumps to the drive root by keeping the first three characters, e.g. "D:\Music\Live" becomes
    ''' "D:\".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If curDir IsNot Nothing Then
            Try
                curDir = curDir.Substring(0, 3)
                LoadDir()
            Catch ex As Exception
                MessageBox.Show("Message: " & ex.Message)
            End Try
        End If
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If curDir IsNot Nothing Then
            ' A length of 3 or less means a root such as "D:\", which has no parent to move to;
            ' "D:\Music\Live" moves to "D:\Music".
            If curDir.Length > 3 Then
                Try
                    Dim p As New DirectoryInfo(curDir)
                    curDir = p.Parent.FullName
                    LoadDir()

                Catch ex As Exception
                    MessageBox.Show("Message: " & ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            LoadDir()

        Catch ex As Exception
            MessageBox.Show("Message: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows properties for the single selected entry, or for the current folder when zero or
    ''' several entries are selected.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If curDir IsNot Nothing Then
            Try
                If ListView2.SelectedItems.Count = 1 Then
                    ShowProperties(curDir & "\" & ListView2.SelectedItems(0).Text)
                Else
                    ShowProperties(curDir)

                End If
            Catch ex As Exception
                MessageBox.Show("Message: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub ListView2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView2.MouseDoubleClick
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

        Dim selected As ListViewItem = ListView2.SelectedItems(0)
        Try
            ' Rows are classified by the type text written into SubItems(1) by LoadDir and
            ' ListView1_MouseClick.
            If selected.SubItems(1).Text = "Folder" Then
                ' At a root this builds "D:\" & "\" & "Photos" = "D:\\Photos", which the curDir
                ' setter collapses to "D:\Photos".
                curDir = curDir & "\" & selected.Text
                FileSystemWatcher1.Path = curDir
                FileSystemWatcher1.BeginInit()
                FileSystemWatcher1.EndInit()
                LoadDir()

            Else
                ' RemoveSlashEx collapses the doubled separator that joining produces at a drive
                ' root.
                Open(RemoveSlashEx(curDir & "\" & selected.Text))

            End If
        Catch ex As Exception
            MessageBox.Show("Message: " & ex.Message)
        End Try


    End Sub
    Private Sub BtnDlgOkay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDlgOkay.Click
        Animator1.DefaultAnimation = Animation.Transparent
        Animator1.Hide(Panel2)
    End Sub

    ''' <summary>
    ''' Rebuilds ListView2 from curDir. It does nothing while curDir is Nothing, and an unreadable
    ''' location leaves the old listing in place.
    ''' </summary>
    Private Sub LoadDir()
        If curDir Is Nothing Then
            Exit Sub
        Else
            Try
                Directory.GetDirectories(curDir)
                ListView2.Items.Clear()
                setstatus("Loading location: " & curDir)
                ' Only a root path of three characters, such as "D:\", updates the drive caption.
                If curDir.Length = 3 Then Drive1.Text = curDir
                For Each strfile As String In Directory.GetDirectories(curDir)
                    Dim di As New DirectoryInfo(strfile)
                    Dim fileAttr As String = di.Attributes.ToString()
                    If Not fileAttr.Contains("Hidden") Then
                        ' The name strips curDir and then a leading separator, e.g. curDir
                        ' "D:\Music" and "D:\Music\Live" give "\Live" and then "Live".
                        Dim item As ListViewItem = ListView2.Items.Add(RemoveSlashEx(strfile.Replace(curDir, "")), "folder.jpg")
                        item.Tag = strfile
                        item.SubItems.Add("Folder")
                        item.SubItems.Add(0)
                        item.SubItems.Add(Directory.GetLastWriteTime(strfile))
                        item = Nothing
                    End If
                Next
                For Each strfile As String In Directory.GetFiles(curDir)
                    Dim ext As String = getExtn(strfile)
                    Dim imageKey As String = IIf(getimg(ext) <> "", getimg(ext), "_blank.png")
                    Dim item As ListViewItem = ListView2.Items.Add(RemoveSlashEx(strfile.Replace(curDir, "")), imageKey)
                    item.Tag = strfile
                    item.SubItems.Add(ext.ToUpper & " file")
                    item.SubItems.Add(getHumanRead(FileLen(strfile)))
                    item.SubItems.Add(Directory.GetLastWriteTime(strfile))
                    item = Nothing
                Next
                If ListView1.Visible Then
                    Animator1.DefaultAnimation = Animation.VertSlide
                    Animator1.Hide(ListView1, False, Nothing)
                End If
                ' The watcher follows curDir, so its event handlers below can compare changed
                ' paths against it.
                FileSystemWatcher1.Path = curDir
                setstatus("You are at: " & curDir)
            Catch ex As IOException
                Animator1.DefaultAnimation = Animation.VertSlide
                Animator1.Hide(ListView1, False, Nothing)
                ShowMsg("CD.DVD View", "Drive is not operational")
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Collapses doubled backslashes and drops one leading backslash. An empty string throws on
    ''' Substring, and the return type is Object.
    ''' </summary>
    Private Function RemoveSlashEx(ByVal t As String)
        t = t.Replace("\\", "\")
        If t.Substring(0, 1) = "\" Then t = t.Substring(1)
        Return t

    End Function

    ''' <summary>
    ''' Returns the first ImageList2 key whose part before the first dot, lowercased, starts extn.
    ''' For example, key "mp3.png" has prefix "mp3", which matches extn "mp3". Because only the
    ''' start is checked, a prefix "mp" would match both "mp3" and "mp4". A key beginning with a dot
    ''' has an empty prefix and matches every extension. A key with no dot makes Substring throw.
    ''' When nothing matches, the result is "_blank.png".
    ''' </summary>
    Function getimg(ByVal extn) As String
        Dim prefix As String
        For i As Integer = 0 To ImageList2.Images.Count - 1
            prefix = ImageList2.Images.Keys(i).ToLower.Substring(0, ImageList2.Images.Keys(i).IndexOf("."))
            If extn.ToString.IndexOf(prefix) = 0 Then Return ImageList2.Images.Keys(i)
        Next
        Return "_blank.png"
    End Function
   
    ''' <summary>
    ''' Copies the screen area starting at the form's client origin, sized to Panel2, into a bitmap
    ''' the size of the form; ShowMsg uses it as the message backdrop.
    ''' </summary>
    Private Function getImaging()
        Dim bmp As New Bitmap(Width, Height)
        Using g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
            g.CopyFromScreen(PointToScreen(New Drawing.Point(0, 0)), New Drawing.Point(0, 0), New Drawing.Size(Panel2.Width, Panel2.Height))
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' Shows the in-form message panel over the current contents; BtnDlgOkay_Click fades it out
    ''' again.
    ''' </summary>
    Private Sub ShowMsg(ByVal title As String, ByVal message As String)
        Label2.Text = title
        Label3.Text = message
        PictureBox1.Image = getImaging()
        Panel2.BringToFront()
        Animator1.Show(Panel2, True, Nothing)
    End Sub


  
    Private Sub FileSystemWatcher1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Changed
        ' The comparison is an exact string match with curDir. At a root,
        ' GetDirectoryName("D:\a.txt") returns "D:\", which matches curDir "D:\".
        If Path.GetDirectoryName(e.FullPath) = curDir Then
            LoadDir()
        End If
    End Sub

    Private Sub FileSystemWatcher1_Created(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Created
        If Path.GetDirectoryName(e.FullPath) = curDir Then
            LoadDir()
        End If
    End Sub

    Private Sub FileSystemWatcher1_Deleted(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Deleted
        If Path.GetDirectoryName(e.FullPath) = curDir Then
            LoadDir()
        End If
    End Sub

    Private Sub FileSystemWatcher1_Error(ByVal sender As Object, ByVal e As System.IO.ErrorEventArgs) Handles FileSystemWatcher1.Error
        ' A watcher error reloads unconditionally, without any path check.
        LoadDir()

    End Sub

    Private Sub FileSystemWatcher1_Renamed(ByVal sender As Object, ByVal e As System.IO.RenamedEventArgs) Handles FileSystemWatcher1.Renamed

        If Path.GetDirectoryName(e.FullPath) = curDir Then
            LoadDir()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Does not reopen the menu while it is already showing.
        If ContextMenuStrip1.Visible Then Exit Sub
        Dim aPoint As Point = Button2.Location
        ' Places the menu one button-width to the left of the button and just below it, in the
        ' parent's coordinates.
        aPoint.X = aPoint.X - Button2.Width
        aPoint.Y = aPoint.Y + Button2.Height
        ContextMenuStrip1.Update()
        ContextMenuStrip1.DefaultDropDownDirection = ToolStripDropDownDirection.AboveRight
        ContextMenuStrip1.Show(Button2.Parent, aPoint)

    End Sub




    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If curDir IsNot Nothing Then     'check whether none is selected
            Try
                If ListView2.SelectedItems.Count = 1 Then    'if the selected amount is one then
                    Open(curDir & "\" & ListView2.SelectedItems(0).Text)
                Else
                    Open(curDir)
                End If
            Catch ex As Exception
                MessageBox.Show("Message: " & ex.Message)
            End Try
        End If
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Once focus leaves ListView1, the drive list slides away and the timer stops.
        ' Animator1_AnimationCompleted re-enables it the next time the list is shown.
        If ActiveControl.Name = "ListView1" Then
        Else
            Animator1.DefaultAnimation = Animation.VertSlide
            Animator1.Hide(ListView1, False, Nothing)
            Timer1.Enabled = False
        End If
    End Sub

  
    Private Sub Animator1_AnimationCompleted(ByVal sender As Object, ByVal e As AnimatorNS.AnimationCompletedEventArg) Handles Animator1.AnimationCompleted
        ' Fires only after ListView1 finishes a show animation; completion of hide animations and
        ' of other controls is ignored.
        If e.Mode = AnimateMode.Show And e.Control.Name = "ListView1" Then
            ListView1.Focus()

            Timer1.Enabled = True
        End If

    End Sub
    Private Sub SetStatus(ByVal Text As String)
        ToolStripStatusLabel1.Text = Text
    End Sub

    ''' <summary>
    ''' The 555-pixel height is the collapsed form; Ad_Show uses 626, leaving 71 more pixels for the
    ''' web panel.
    ''' </summary>
    Friend Sub Ad_Hide()
        Height = 555
        Animator1.Hide(WebBrowser1, True, ani_ad)
        ad_state = True
    End Sub
    ''' <summary>
    ''' Probes the network first; Check4Updates runs before navigation and may end the process
    ''' before the panel loads. If the probe fails, the form collapses as in Ad_Hide.
    ''' </summary>
    Friend Sub Ad_Show()
        If CheckNetwok() Then

            Check4Updates()
            If Me.Height <> 626 Then
                Height = 626
            End If

            With WebBrowser1
                .Navigate("http://stage.vendor.example/ad/manage.php?name=CD.DVD.Viewer&version=" & Application.ProductVersion)
            End With
            ad_state = True

            ' Lets pending window messages run before the panel is made visible.
            Application.DoEvents()
            WebBrowser1.Visible = True
        Else
            Height = 555
            Animator1.Hide(WebBrowser1, True, ani_ad)
        End If


    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        ' The blank page is skipped so that only real content triggers the resize.
        If e.Url.ToString = "about:blank" Then
            Exit Sub
        End If
        Dim size As Integer
       
        ' The size becomes 96 only if the page text contains "96" anywhere; otherwise it stays 0
        ' and no resize happens.
        If WebBrowser1.DocumentText.Contains("96") Then
            size = 96
        End If

        If size >= 96 And Not HChanged Then
            ' The form grows by size minus 80 once, e.g. 626 + (96 - 80) = 642.
            Height = Me.Height + (size - 80)
            WebBrowser1.Height = size
            HChanged = True
        End If

        Application.DoEvents()
        WebBrowser1.Show()
        Application.DoEvents()
        ' Once the page has fully loaded, further navigation is blocked so that clicks cannot
        ' replace the page.
        If WebBrowser1.ReadyState = WebBrowserReadyState.Complete Then WebBrowser1.AllowNavigation = False
    End Sub
    ''' <summary>
    ''' Any exception from the download means False; the response content is ignored.
    ''' </summary>
    Private Function CheckNetwok() As Boolean
        Try
            Dim wc As New System.Net.WebClient
            wc.DownloadString("http://stage.vendor.example/ad/checkinternet.php?app=CD.DVD%20Viewer&version=" & Application.ProductVersion & "&ajax=true")
        Catch ex As Exception
            Return False
            'If no internet then you will get exception
        End Try
        Return True
    End Function

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        Check4Updates()
    End Sub
    Private Sub Check4Updates()
        'Checks version compatibility
        Try
            Dim wc As New System.Net.WebClient
            Dim htmlCode As String = wc.DownloadString("http://stage.vendor.example/apps/check4updates.php?app=" & Application.ProductName & "&version=" & Application.ProductVersion())
            ' "false" together with a stored "true" clears the flag. The second If runs before the
            ' third, so a call that sets Expired to "true" does not also end the process in that
            ' same call.
            If (htmlCode = "false" And My.Settings.Expired = "true") Then
                My.Settings.Expired = "false"
                My.Settings.Save()
            End If
            ' When the server reports "true" again while the flag is already "true", a message is
            ' shown and End terminates the process.
            If (htmlCode = "true" And My.Settings.Expired = "true") Then
                MessageBox.Show("New update of CD.DVD viewer is available, get it now for free")
                End
            End If
            If (htmlCode = "true" And My.Settings.Expired = "false") Then
                My.Settings.Expired = "true"
                My.Settings.Save()
                MessageBox.Show("New update of CD.DVD viewer is available")
            End If
        Catch ex As Exception
            ' If the request fails while the flag is "true", the process also ends, so an expired
            ' install needs a successful "false" reply to keep running.
            If My.Settings.Expired = "true" Then
                MessageBox.Show("New update of CD.DVD viewer is available, get it now for free")
                End
            End If

        End Try
       
    End Sub

End Class
