Imports System.Text.RegularExpressions

Public Class PrintTests

    Private Shared Function Lpstat(args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("lpstat", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    ' Presses Print and returns the PostScript page that the stand-in printer writes to its file.
    Private Shared Function PrintPage(frm As frmMaster) As String
        Dim device As String = Lpstat("-v BorderlessPrint").Trim()
        Dim printed As String = device.Substring(device.IndexOf("//") + 2)
        IO.File.Delete(printed)
        MasterTests.Click(frm.btnPrint)
        Dim ps As String = ""
        Dim until As Date = Now.AddSeconds(30)
        Do Until ps.Contains("%%EOF") OrElse Now > until
            Threading.Thread.Sleep(200)
            If IO.File.Exists(printed) Then ps = IO.File.ReadAllText(printed)
        Loop
        Return ps
    End Function

    ' Centred, the 600 x 800 pixel image starts at (2397 - 600) \ 2 = 898 pixels, 215.5 points at
    ' 300 dpi, and its bottom lies 324 points above the page's; one pixel of offset is 0.24 points.
    Private Shared Sub AssertImageAt(ps As String, offset As Integer)
        Dim box As Match = Regex.Match(ps, "%%BoundingBox: (\d+) (\d+)")
        Assert.InRange(CInt(box.Groups(1).Value), 215.5 + offset * 0.24 - 1, 215.5 + offset * 0.24 + 1)
        Assert.InRange(CInt(box.Groups(2).Value), 323, 325)
    End Sub

    ' Mono keeps the first printer settings that a process loads and gives later PrintDocuments
    ' 200 dpi. The program makes one PrintDocument a run, so the test empties that cache first.
    <Fact>
    Public Sub PrintMovesTheChosenSideByItsOffset()
        Dim printers As Reflection.FieldInfo = GetType(Bitmap).Assembly.GetType("System.Drawing.Printing.PrintingServicesUnix").GetField("installed_printers", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        CType(printers.GetValue(Nothing), Collections.Hashtable).Clear()
        Using frm As frmMaster = MasterTests.ShowMaster(Nothing, Nothing),
                bmp As New Bitmap(600, 800), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Red)
            frm.txtPath.Text = IO.Path.Combine(IO.Path.GetTempPath(), "BorderlessPrint.png")
            bmp.Save(frm.txtPath.Text, Imaging.ImageFormat.Png)

            frm.nmFront.Value = 25
            Dim ps As String = PrintPage(frm)
            Assert.Contains("%%DocumentMedia: 203x297mm", ps)
            AssertImageAt(ps, 25)
            Assert.Equal("25", GetSetting("BorderlessPrint", "Master", "F", "none"))
            Assert.Equal("none", GetSetting("BorderlessPrint", "Master", "B", "none"))

            frm.optBack.Checked = True
            frm.nmBack.Value = -40
            AssertImageAt(PrintPage(frm), -40)
            Assert.Equal("-40", GetSetting("BorderlessPrint", "Master", "B", "none"))
        End Using
    End Sub

    <Fact>
    Public Sub PrintWithoutPathSavesAndPrintsNothing()
        Using frm As frmMaster = MasterTests.ShowMaster(Nothing, Nothing)
            Dim jobs As String = Lpstat("-W all -o")
            MasterTests.Click(frm.btnPrint)
            Assert.Equal(jobs, Lpstat("-W all -o"))
            Assert.Equal("none", GetSetting("BorderlessPrint", "Master", "F", "none"))
        End Using
    End Sub

End Class
