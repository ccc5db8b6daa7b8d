' Helpers for a file browser. ShowProperties and Open fill a SHELLEXECUTEINFO and pass it to
' ShellExecuteEx, using the "properties" and "open" verbs. getHumanRead turns a byte count into a
' scaled unit string. ShowDriveFiles builds list-view rows for the subfolders of a path. getExtn
' pulls a three- or four-character extension from a name.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices

'this classes for windows shell and my function
Friend Module drive_function
    <DllImport("Shell32", CharSet:=CharSet.Auto, _
        SetLastError:=True)> _
    Public Function ShellExecuteEx(ByRef lpExecInfo As  _
        SHELLEXECUTEINFO) As Boolean
    End Function

    Private Const SEE_MASK_NOCLOSEPROCESS As Integer = &H40
    Private Const SEE_MASK_FLAG_NO_UI As Integer = &H400
    Private Const SW_SHOW As Integer = 5
    Dim sizeunit() As String = {"B", "KB", "MB", "GB", "TB"}
    Public Function getHumanRead(ByVal size As String) As String
        Dim loops As Integer
        Dim complete As Boolean
        While complete = False
            ' The string is compared as a number. Example: 5000 gives 5000\1024 = 4, so it is
            ' divided to about 4.88 and the unit steps to KB. On the next pass 4.88 rounds to one
            ' digit, so the loop stops and the result is "4.88 KB".
            If ((size \ 1024).ToString >= 4 Or FormatNumber(size, 0).Length >= 4) Then
                size = size / 1024
                loops += 1
            Else : complete = True
            End If

        End While
        Return FormatNumber(size, 2) & " " & sizeunit(loops)
    End Function

    ''' <summary>
    ''' ShowProperties sets this as fMask so the shell can resolve the "properties" verb.
    ''' </summary>
    Private Const SEE_MASK_INVOKEIDLIST As Integer = 12
    ''' <summary>
    ''' The fields are marshalled by position, so their order and types must keep the Win32 layout.
    ''' </summary>
    Public Structure SHELLEXECUTEINFO
        Public cbSize As Integer
        Public fMask As Integer
        Public hwnd As IntPtr
        <MarshalAs(UnmanagedType.LPTStr)> _
            Public lpVerb As String
        <MarshalAs(UnmanagedType.LPTStr)> _
            Public lpFile As String
        <MarshalAs(UnmanagedType.LPTStr)> _
            Public lpParameters As String
        <MarshalAs(UnmanagedType.LPTStr)> _
            Public lpDirectory As String
        Public nShow As Integer
        Public hInstApp As IntPtr
        Public lpIDList As IntPtr
        <MarshalAs(UnmanagedType.LPTStr)> _
            Public lpClass As String
        Public hkeyClass As IntPtr
        Public dwHotKey As Integer
        Public hIcon As IntPtr
        Public hProcess As IntPtr
    End Structure

    ''' <summary>
    ''' Lists only the immediate subdirectories, growing the array by one for each folder. It
    ''' returns Nothing when there are none. Columns: blank text, name, size 0, "Folder", last
    ''' access time.
    ''' </summary>
    Function ShowDriveFiles(ByVal drive As String) As ListViewItem()
        Dim root As New DirectoryInfo(drive)
        Dim folder As DirectoryInfo
        Dim loops As Integer
        Dim items As ListViewItem()
        items = Nothing
        For Each folder In root.EnumerateDirectories
            loops += 1
            Array.Resize(items, loops)
            items(loops - 1) = New ListViewItem
            With items(loops - 1)
                .Text = ""
                .SubItems.Add(folder.Name)
                .SubItems.Add(0)
                .SubItems.Add("Folder")
                .SubItems.Add(folder.LastAccessTime.ToString)
            End With
        Next
        Return items
    End Function

    Sub ShowProperties(ByVal filename As String)
        Dim ShellInfo As New SHELLEXECUTEINFO
        With ShellInfo
            .cbSize = Marshal.SizeOf(ShellInfo)
            .lpVerb = "properties"
            .lpFile = filename
            .hInstApp = 1
            .fMask = SEE_MASK_INVOKEIDLIST
        End With
        ' GetLastWin32Error holds the shell's error here because the import sets SetLastError.
        If Not ShellExecuteEx(ShellInfo) Then
            Dim ex As New Win32Exception(Marshal.GetLastWin32Error())
            MessageBox.Show(ex.Message, "Error")
        End If
    End Sub

    ''' <summary>
    ''' Checks the fourth, then the fifth, character from the end for a dot. "a.txt" gives "txt" and
    ''' "a.html" gives "html", both without the dot.
    ''' </summary>
    Function getExtn(ByVal filename) As String
        If StrReverse(filename).Substring(3, 1) = "." Then
            Return StrReverse(StrReverse(filename).Substring(0, 3))
        ElseIf StrReverse(filename).Substring(4, 1) = "." Then
            Return StrReverse(StrReverse(filename).Substring(0, 4))
        Else : Return "Unknown"
        End If
    End Function

    Sub Open(ByVal filename As String)
        Dim ShellInfo As New SHELLEXECUTEINFO
        ' Xor passes when exactly one of file or directory exists. A path matching neither gets
        ' the same message as a failed launch.
        If (File.Exists(filename) Xor Directory.Exists(filename)) Then
            With ShellInfo
                .cbSize = Marshal.SizeOf(ShellInfo)
                .lpVerb = "open"
                .lpFile = filename
                .hInstApp = 1
                .nShow = SW_SHOW
            End With
            If Not ShellExecuteEx(ShellInfo) Then
                MessageBox.Show("File or folder not found", "Error")
            End If
        Else : MessageBox.Show("File or folder not found", "Error")
        End If
    End Sub
End Module
