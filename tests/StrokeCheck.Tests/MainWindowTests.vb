Imports StrokeCheck

Public Class MainWindowTests
    <Fact>
    Public Sub Start_ShowsEachFileAndTheTickedTotal()
        ' OpenMain removes the settings files and resets the speeds and corrections, so the
        ' figures below follow from FileA and FileB alone.
        Dim f As FormMainNC2 = OpenMain()
        ListFiles(f, NcFolder("a.nc", FileA, "b.nc", FileB), "a.nc", "b.nc")
        Using closer As New ModalCloser()
            ' START runs every ticked file and ends with one message box, which the closer records
            ' and closes.
            f.btnExe.PerformClick()
            Assert.Equal({"Finished !"}, closer.Closed)
        End Using

        ' TIME, then Z, X and Y stroke, min and max.
        Assert.Equal("00H 01M 34S  55 -5 50 100 0 100 0 0 0", Cells(f.DataGridView1, 0, 2, 11))
        ' b.nc: 12.12 s shows as 12 S; Z runs 0 to 10, X stays at -20 and Y runs 10 to 40.
        Assert.Equal("00H 00M 12S  10 0 10 0 -20 -20 30 10 40", Cells(f.DataGridView1, 1, 2, 11))
        ' The sum joins both files: 93.63 s + 12.12 s shows as 1 M 46 S, and X runs from b.nc's
        ' -20 to a.nc's 100, a stroke of 120.
        Assert.Equal("Selected Sum 00H 01M 46S  55 -5 50 120 -20 100 40 0 40", Cells(f.DataGridView2, 0, 0, 10))
        Assert.Equal("START", f.btnExe.Text)

        ' New Total after unticking b.nc gives a.nc's figures alone.
        f.DataGridView1.Item(0, 1).Value = False
        ' With b.nc unticked, New Total gives a.nc's own row figures.
        f.btnSum.PerformClick()
        Assert.Equal("Selected Sum 00H 01M 34S  55 -5 50 100 0 100 0 0 0", Cells(f.DataGridView2, 0, 0, 10))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Time_ShowsTotalRapidAndFeedOfTheHighlightedFile()
        Dim f As FormMainNC2 = OpenMain()
        ListFiles(f, NcFolder("a.nc", FileA), "a.nc")
        ' TIME works on the highlighted row, chosen here through the current cell.
        f.DataGridView1.CurrentCell = f.DataGridView1.Item(1, 0)
        Dim shown As String = ""
        Using closer As New ModalCloser(
            Function(w)
                Dim t As FormNcTime = CType(w, FormNcTime)
                shown = String.Join("|", t.LblFile.Text, t.LblTime.Text, t.LblG00.Text, t.LblG01.Text)
                Return False
            End Function)
            f.btnTime.PerformClick()
        End Using
        ' a.nc: rapids of 0.3 s + 0.33 s round to 1 S, feeds of 93 s give 1 M 33 S, and the total
        ' 93.63 s shows as 1 M 34 S.
        Assert.Equal("a.nc|00H 01M 34S |00H 00M 01S |00H 01M 33S ", shown)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Display_WritesThePointsOfTheHighlightedFile()
        Dim f As FormMainNC2 = OpenMain()
        ListFiles(f, NcFolder("a.nc", FileA, "b.nc", FileB), "a.nc", "b.nc")
        ' DISPLAY plots only the highlighted row, b.nc, even though both rows are ticked.
        f.DataGridView1.CurrentCell = f.DataGridView1.Item(1, 1)
        Using closer As New ModalCloser()
            f.btnDisp.PerformClick()
            Assert.Equal({"FormGraphProAra"}, closer.Closed)
        End Using
        ' File10 holds one line for each point of b.nc: the rapid end, then each feed end.
        Assert.Equal({"-20,10,10", "-20,10,0", "-20,40,0"}, File.ReadAllLines(Curdr & "/File10"))
        ' Area1 is widened from clear by b.nc's points alone, so X has no width.
        Assert.Equal({-20.0, -20.0, 10.0, 40.0, 30.0}, {Area1.xmin, Area1.xmax, Area1.ymin, Area1.ymax, Area1.ylen})
        Assert.Equal("DISPLAY", f.btnDisp.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DisplayAll_WritesEachTickedFileAfterItsColour()
        Dim f As FormMainNC2 = OpenMain()
        ListFiles(f, NcFolder("a.nc", FileA, "b.nc", FileB), "a.nc", "b.nc")
        Using closer As New ModalCloser()
            f.btnDispAll.PerformClick()
            Assert.Equal({"FormGraphAllColor"}, closer.Closed)
        End Using
        ' Each ticked file's block starts with 1010 and its colour index, 0 for the first row and
        ' 1 for the next, then its points.
        Assert.Equal({"1010", "0", "0,0,50", "0,0,-5", "100,0,-5", "100,0,50",
                      "1010", "1", "-20,10,10", "-20,10,0", "-20,40,0"}, File.ReadAllLines(Curdr & "/File20"))
        ' Area1 spans the points of both files, not just the last one.
        Assert.Equal({-20.0, 100.0, 0.0, 40.0, -5.0, 50.0}, {Area1.xmin, Area1.xmax, Area1.ymin, Area1.ymax, Area1.zmin, Area1.zmax})
        f.Dispose()
    End Sub
End Class
