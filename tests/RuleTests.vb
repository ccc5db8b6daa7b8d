Imports System.IO
Imports CD.DVD_Viewer

''' <summary>
''' The rules and error paths the jobs rest on.
''' </summary>
Public Class RuleTests

    <Fact>
    Sub GetHumanRead_DividesUntilFewerThanFourCharactersShow()
        Assert.Equal("0.00 B", getHumanRead(0))
        ' "999" has three characters, so it stays in bytes.
        Assert.Equal("999.00 B", getHumanRead(999))
        ' "1000" has four characters, so it is divided once: 1000 / 1024 = 0.9766, shown as "0.98
        ' KB".
        Assert.Equal("0.98 KB", getHumanRead(1000))
        ' Divided four times by 1024, this gives 5.00 TB.
        Assert.Equal("5.00 TB", getHumanRead(5 * 1024.0 ^ 4))
    End Sub

    <Fact>
    Sub GetExtn_TakesThreeOrFourCharactersAfterADotElseUnknown()
        Assert.Equal("txt", getExtn("./e/a.txt"))
        Assert.Equal("Unknown", getExtn("./e/readme"))
        ' A two-character name throws rather than giving "Unknown".
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() getExtn("ab"))
    End Sub

    <Fact>
    Sub GetImg_TheFirstKeyWhosePrefixStartsTheExtensionWins()
        Using f As New Form1()
            ' "c" starts "css", so it wins over any later key. An extension no key starts gets
            ' "_blank.png".
            Assert.Equal({"pdf.png", "c.png", "_blank.png"}, {f.getimg("pdf"), f.getimg("css"), f.getimg("xyz")})
        End Using
    End Sub

    <Fact>
    Sub CurDir_KeepsItsValueForAFolderThatIsGone()
        Using f As Form1 = Start()
            OpenDrive(f, NewDrive("r"))
            Directory.Delete(Path.Combine(Root, "r", "sub"))
            ' The folder is gone, so the double-click shows no box, keeps the location at ./r and
            ' drops "sub" from the list.
            Assert.Empty(Boxes(Sub() Pick(f, "sub", doubleClick:=True)))
            Assert.Equal("You are at: ./r", f.ToolStripStatusLabel1.Text)
            Assert.Equal({"a.txt"}, Names(f.ListView2))
        End Using
    End Sub

    <Fact>
    Sub Back_DoesNothingAtADriveRoot()
        Using f As Form1 = Start()
            OpenDrive(f, NewDrive("s"))
            File.WriteAllText(Path.Combine(Root, "s", "new.txt"), "n")
            f.Button3.PerformClick()
            ' new.txt not appearing shows that Back at a drive root neither moves nor refreshes.
            Assert.Equal({"sub", "a.txt"}, Names(f.ListView2))
        End Using
    End Sub
End Class
