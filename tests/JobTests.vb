Imports System.IO
Imports System.Net
Imports CD.DVD_Viewer

''' <summary>
''' One test for each job of the program, through Form1 as the program makes it.
''' </summary>
Public Class JobTests

    <Fact>
    Sub TermsGate_AgreeingStoresYesAndStarts()
        ' The stored answer is cleared and saved first, so start-up finds no agreement on disk and
        ' must show the terms.
        Settings().User_accepts_terms = ""
        Settings().Save()
        ' The click is armed before Start because Form2 is shown modally during start-up, and the
        ' timer in WhenShown acts from inside that modal loop; set up afterwards, it would never
        ' run.
        WhenShown(Of Form2)(Sub(t) t.AgreeButton.PerformClick())
        Using f As Form1 = Start(accepted:=False)
            ' Reload rereads the store, so the assertion checks what AgreeButton saved rather than
            ' the value held in memory.
            Settings().Reload()
            Assert.Equal("Yes", Settings().User_accepts_terms)
            ' A filled drive list shows that start-up went on past the terms once they were
            ' agreed.
            Assert.NotEmpty(f.ListView1.Items)
        End Using
    End Sub

    <Fact>
    Sub TermsGate_DecliningEndsTheProgram()
        ' Declining runs End, which would stop the test runner too, so it runs in a child process.
        ' Exit code 0 with no "not ended" in the output means End stopped ChildMain before its
        ' last line.
        Dim result As Tuple(Of Integer, String) = Child("decline")
        Assert.Equal(0, result.Item1)
        Assert.DoesNotContain("not ended", result.Item2)
    End Sub

    <Fact>
    Sub StartUp_SetsAgentOpensWelcomeListsDrivesShowsStatus()
        Dim f As Form1 = Nothing
        ' The user agent depends on whether the minute is even or odd. The minute is taken before
        ' and after start-up, so a minute that turns over during Start still gives an accepted
        ' agent: even gives Android 4.4.4, odd gives iPhone OS 8_0.
        Dim minute As Integer = DateTime.Now.Minute
        ' Printed waits until the welcome page's browser line reaches standard output, so every
        ' start-up print is there by then.
        Dim out As String = Printed(Sub() f = Start(), "browser https://go.example/welcome")
        Using f
            Dim agents As String() = {minute, DateTime.Now.Minute}.Select(Function(m) If(m Mod 2 = 0, "Android 4.4.4", "iPhone OS 8_0")).ToArray()
            Assert.Contains(agents, Function(a) out.Contains("user agent Mozilla/5.0 (") AndAlso out.Contains(a))
            Assert.Contains("browser https://go.example/welcome", out)
            Dim drives As DriveInfo() = DriveInfo.GetDrives()
            ' Rows must follow DriveInfo.GetDrives order, matched by name, which lets row.Index
            ' pick the matching drive below.
            Assert.Equal(drives.Select(Function(d) d.Name), f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            For Each row As ListViewItem In f.ListView1.Items
                Dim d As DriveInfo = drives(row.Index)
                ' Columns 4 and 5 hold the drive type and the ready text. Column 3 holds the size
                ' from getHumanRead, and it is checked only for ready drives.
                Assert.Equal({d.DriveType.ToString(), If(d.IsReady, "Ready", "Drive not ready")}, {row.SubItems(4).Text, row.SubItems(5).Text})
                If d.IsReady Then Assert.Equal(getHumanRead(d.TotalSize), row.SubItems(3).Text)
            Next
            Assert.True(f.StatusStrip1.Visible)
        End Using
    End Sub

    <Fact>
    Sub AdStrip_ShownAt626WhenVendorAnswersHiddenAt555WhenNot()
        ' With the default proxy the vendor answers, and the form opens 626 high with the ad
        ' browser shown.
        Using f As Form1 = Start()
            Assert.Equal(626, f.Height)
            Assert.True(f.WebBrowser1.Visible)
        End Using
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        ' FreePort returns a port it has just released, so nothing listens there and every request
        ' through this proxy fails, as when the vendor cannot be reached.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & FreePort())
        Try
            Using f As Form1 = Start()
                Assert.Equal(555, f.Height)
                Assert.False(f.WebBrowser1.Visible)
            End Using
        Finally
            ' The proxy is restored in Finally so that later tests reach the vendor again.
            WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Fact>
    Sub DrivePicker_TogglesAndHidesOnceFocusLeaves()
        Using f As Form1 = Start()
            ' The button inside Drive1 opens the list just as Label1 does, and the list takes
            ' focus.
            Raise(f.Drive1.Controls.OfType(Of Button)().Single(), "OnMouseClick")
            Assert.True(f.ListView1.Visible)
            Assert.Same(f.ListView1, f.ActiveControl)
            Raise(f.Drive1.Label1, "OnMouseClick")
            Assert.False(f.ListView1.Visible)
            Raise(f.Drive1.Label1, "OnMouseClick")
            Assert.True(f.ListView1.Visible)
            f.ListView2.Focus()
            ' The list hides on a Timer1 tick after focus leaves rather than at once, hence
            ' PumpUntil. Timer1 must be off afterwards.
            Assert.True(PumpUntil(Function() Not f.ListView1.Visible))
            Assert.False(f.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Sub OpenDrive_ListsVisibleFoldersThenFiles()
        Using f As Form1 = Start()
            ' NewDrive makes "sub", hidden ".hid" and "a.txt". The expected list leaves out the
            ' hidden folder and puts folders before files.
            OpenDrive(f, NewDrive("e"))
            Assert.Equal({"sub", "a.txt"}, Names(f.ListView2))
            Dim folder As ListViewItem = f.ListView2.Items(0), file As ListViewItem = f.ListView2.Items(1)
            Assert.Equal({"Folder", "0", "folder.jpg"}, {folder.SubItems(1).Text, folder.SubItems(2).Text, folder.ImageKey})
            ' 1500000 / 1024 / 1024 = 1.4305, shown as "1.43 MB". The image key follows the
            ' extension.
            Assert.Equal({"TXT file", "1.43 MB", "txt.png"}, {file.SubItems(1).Text, file.SubItems(2).Text, file.ImageKey})
            ' Opening a drive points the drive box, the status text and the watcher at the same
            ' path.
            Assert.Equal({"./e", "You are at: ./e", "./e"}, {f.Drive1.Text, f.ToolStripStatusLabel1.Text, f.FileSystemWatcher1.Path})
            Assert.False(f.ListView1.Visible)
        End Using
    End Sub

    <Theory>
    <InlineData("CDRom", "Please insert CD/DVD disc")>
    <InlineData("Removable", "Please insert memory card or pen drive")>
    <InlineData("Fixed", "n05")>
    Sub OpenDrive_NotReadyShowsMessageByTypeAndOkayHidesIt(ByVal type As String, ByVal message As String)
        Using f As Form1 = Start()
            ' "n05" is never created under Root, so opening it fails even though its row says
            ' Ready. The text shown depends on the type column, and a Fixed drive's text must
            ' contain its name.
            OpenDrive(f, "n05", type)
            Assert.True(f.Panel2.Visible)
            Assert.Equal("CD.DVD Viewer", f.Label2.Text)
            Assert.Contains(message, f.Label3.Text)
            f.BtnDlgOkay.PerformClick()
            Assert.False(f.Panel2.Visible)
        End Using
    End Sub

    <Fact>
    Sub DoubleClick_EntersFolderAndOpensFile()
        Using f As Form1 = Start()
            OpenDrive(f, NewDrive("f"))
            ' b.txt is written after the drive was listed, so it appears only if entering "sub"
            ' reads the folder afresh.
            File.WriteAllText(Path.Combine(Root, "f", "sub", "b.txt"), "b")
            Pick(f, "sub", doubleClick:=True)
            Assert.Equal({"b.txt"}, Names(f.ListView2))
            ' Opening a file prints "open " and its path, joined from drive, folder and file name.
            Assert.Contains("open ./f/sub/b.txt" & vbLf, Printed(Sub() Pick(f, "b.txt", doubleClick:=True)))
        End Using
    End Sub

    <Fact>
    Sub HomeBackRefresh()
        Using f As Form1 = Start()
            OpenDrive(f, NewDrive("g"))
            Directory.CreateDirectory(Path.Combine(Root, "g", "sub", "deep"))
            Pick(f, "sub", doubleClick:=True)
            Pick(f, "deep", doubleClick:=True)
            ' Button1 goes from two levels deep straight to the drive root and resets the status
            ' text.
            f.Button1.PerformClick()
            Assert.Equal({"sub", "a.txt"}, Names(f.ListView2))
            Assert.Equal("You are at: ./g", f.ToolStripStatusLabel1.Text)
            Pick(f, "sub", doubleClick:=True)
            ' Button3 goes up one level, here from "sub" to the root.
            f.Button3.PerformClick()
            Assert.Equal({"sub", "a.txt"}, Names(f.ListView2))
            File.WriteAllText(Path.Combine(Root, "g", "new.txt"), "n")
            f.Button4.PerformClick()
            Assert.Contains("new.txt", Names(f.ListView2))
            Pick(f, "sub", doubleClick:=True)
            Directory.Delete(Path.Combine(Root, "g", "sub"), True)
            ' "sub" is deleted while it is the current folder, so refreshing it must show the
            ' error panel rather than an empty list.
            f.Button4.PerformClick()
            Assert.True(f.Panel2.Visible)
            Assert.Equal("Drive is not operational", f.Label3.Text)
        End Using
    End Sub

    <Fact>
    Sub Properties_OfTheSelectedItemElseOfTheCurrentFolder()
        Using f As Form1 = Start()
            OpenDrive(f, NewDrive("h"))
            Pick(f, "a.txt")
            ' A selected file's properties print its kind and exact size in bytes.
            Assert.Contains("properties ./h/a.txt: file, 1500000 bytes", Printed(Sub() f.Button5.PerformClick()))
            ' No item is named "", so this clears the selection and the properties fall back to
            ' the current folder.
            Pick(f, "")
            Assert.Contains("properties ./h: folder", Printed(Sub() f.Button5.PerformClick()))
        End Using
    End Sub

    <Fact>
    Sub Open_TheSelectedItemElseTheCurrentFolderAndSaysWhenMissing()
        Using f As Form1 = Start()
            OpenDrive(f, NewDrive("i"))
            Pick(f, "a.txt")
            Assert.Contains("open ./i/a.txt" & vbLf, Printed(Sub() f.Button6.PerformClick()))
            Pick(f, "")
            Assert.Contains("open ./i" & vbLf, Printed(Sub() f.Button6.PerformClick()))
            Pick(f, "a.txt")
            File.Delete(Path.Combine(Root, "i", "a.txt"))
            ' Opening a selected file that has since been deleted shows exactly one message box.
            ' Boxes closes it and returns its text.
            Assert.Equal({"File or folder not found"}, Boxes(Sub() f.Button6.PerformClick()))
        End Using
    End Sub

    <Fact>
    Sub About_ShowsAssemblyInformationSlidesInLinksAndShowsTerms()
        Using f As Form1 = Start()
            Dim seen As New List(Of String), out As String = Nothing, terms As Boolean
            WhenShown(Of AboutBox1)(Sub(a)
                                        seen.Add(a.TableLayoutPanel.Visible.ToString())
                                        PumpUntil(Function() a.TableLayoutPanel.Visible, 2000)
                                        seen.AddRange({a.TableLayoutPanel.Visible.ToString(), a.Text, a.LabelProductName.Text, a.LabelVersion.Text, a.LabelCopyright.Text,
                                                       a.LabelCompanyName.Text, a.TextBoxDescription.Text, (a.LogoPictureBox.Image IsNot Nothing).ToString()})
                                        ' OnLinkClicked is invoked with the first link, as a click
                                        ' would raise it, and Printed waits for the browser line.
                                        out = Printed(Sub() a.LinkLabel1.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(a.LinkLabel1, {New LinkLabelLinkClickedEventArgs(a.LinkLabel1.Links(0))}), "browser")
                                        a.OKButton.PerformClick()
                                    End Sub)
            f.Button7.PerformClick()
            Assert.Equal({"False", "True", "About CD.DVD Viewer", "CD.DVD Viewer", "Version 3.2.2.0", "Copyright © 2026 CD.DVD Viewer developers", "CD.DVD Viewer developers",
                          "Shows the drives of this computer and the folders and files on them, from CD and DVD discs to memory cards and hard disks.", "True"}, seen)
            Assert.Contains("browser http://blog.example/apps/cd-dvd-viewer.php", out)
            WhenShown(Of AboutBox1)(Sub(a)
                                        ' Form2 opens modally from inside the About box's own
                                        ' modal loop, so its handler is armed before Button1 is
                                        ' clicked. AgreeButton stores "Yes" before Close, so
                                        ' Form2's closing check does not end the program.
                                        WhenShown(Of Form2)(Sub(t)
                                                                terms = True
                                                                t.AgreeButton.PerformClick()
                                                            End Sub)
                                        PumpUntil(Function() a.TableLayoutPanel.Visible, 2000)
                                        a.Button1.PerformClick()
                                    End Sub)
            f.Button7.PerformClick()
            Assert.True(terms)
        End Using
    End Sub

    <Fact>
    Sub More_ShowsTheMenuOneButtonLeftAndOneButtonBelow()
        Using f As Form1 = Start()
            f.Button2.PerformClick()
            Dim b As Button = f.Button2
            Assert.True(f.ContextMenuStrip1.Visible)
            Assert.Equal(3, f.ContextMenuStrip1.Items.Count)
            ' The menu's left edge must sit one button width left of Button2 on screen.
            Assert.Equal(b.PointToScreen(New Drawing.Point(-b.Width, 0)).X, f.ContextMenuStrip1.Left)
            ' The menu is closed so that it does not stay open after the form is disposed.
            f.ContextMenuStrip1.Close()
        End Using
    End Sub

    <Fact>
    Sub CheckForUpdates_FalseClearsExpiredFirstTrueNotifies()
        Using f As Form1 = Start()
            Settings().Expired = "true"
            ' When the vendor answers "false", Expired is cleared and no box is shown.
            Assert.Empty(Boxes(Sub() f.Button8.PerformClick()))
            Assert.Equal("false", Settings().Expired)
            Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
            WebRequest.DefaultWebProxy = New WebProxy(Vendor("3.3.0.0"))
            Try
                Assert.Equal({"New update of CD.DVD viewer is available"}, Boxes(Sub() f.Button8.PerformClick()))
                ' Reload shows that "true" was saved, not only set in memory.
                Settings().Reload()
                Assert.Equal("true", Settings().Expired)
            Finally
                WebRequest.DefaultWebProxy = proxy
                ' Expired is reset so that later tests in this process do not start with an
                ' expired copy.
                Settings().Expired = "false"
            End Try
        End Using
    End Sub

    <Fact>
    Sub CheckForUpdates_TrueOrNoReplyWhileExpiredEndsTheProgram()
        ' One proxy reaches a vendor offering a newer version; the other points at a port where
        ' nothing listens, giving no reply. With Expired set, both must show the longer notice and
        ' end the child, whose Boxes prints each box's text with "message box: ".
        For Each proxy As String In {Vendor("3.3.0.0"), "http://127.0.0.1:" & FreePort()}
            Dim result As Tuple(Of Integer, String) = Child("update", proxy)
            Assert.Equal(0, result.Item1)
            Assert.Contains("message box: New update of CD.DVD viewer is available, get it now for free", result.Item2)
            Assert.DoesNotContain("not ended", result.Item2)
        Next
    End Sub

    <Fact>
    Sub AutoRefresh_OnWatcherEventsAndErrors()
        Using f As Form1 = Start()
            OpenDrive(f, NewDrive("m"))
            File.WriteAllText(Path.Combine(Root, "m", "new.txt"), "n")
            ' A file written into the watched root must appear without any button being pressed.
            Assert.True(PumpUntil(Function() Names(f.ListView2).Contains("new.txt")))
            For Each button As Button In {f.Button1, f.Button3}
                Pick(f, "sub", doubleClick:=True)
                ' After entering "sub" and leaving it by Home or Back, the watcher must be
                ' watching the root again. Each pass writes a file named after its button, so each
                ' pass checks a new name.
                button.PerformClick()
                File.WriteAllText(Path.Combine(Root, "m", button.Name), "n")
                Assert.True(PumpUntil(Function() Names(f.ListView2).Contains(button.Name)), button.Text)
            Next
            f.FileSystemWatcher1.EnableRaisingEvents = False
            File.WriteAllText(Path.Combine(Root, "m", "quiet.txt"), "q")
            ' Watcher events are off, so quiet.txt can appear only through the refresh that a
            ' watcher error triggers.
            f.FileSystemWatcher1.GetType().GetMethod("OnError", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.FileSystemWatcher1, {New ErrorEventArgs(New IOException())})
            Pump()
            Assert.Contains("quiet.txt", Names(f.ListView2))
        End Using
    End Sub

    <Fact>
    Sub Helpers_DoWhatTheirCommentsSay()
        ' 1500000 bytes gives 1.43 MB, and a four-letter extension is kept whole.
        Assert.Equal("1.43 MB", getHumanRead(1500000))
        Assert.Equal("html", getExtn("page.html"))
        NewDrive("n")
        ' ShowDriveFiles includes hidden folders. Ordinal order puts ".hid" before "sub" because
        ' "." sorts before letters.
        Assert.Equal({".hid", "sub"}, ShowDriveFiles("./n").Select(Function(i) i.SubItems(1).Text).OrderBy(Function(n) n, StringComparer.Ordinal))
        Directory.CreateDirectory(Path.Combine(Root, "o"))
        ' A folder with nothing in it gives Nothing rather than an empty list.
        Assert.Null(ShowDriveFiles("./o"))
    End Sub
End Class
