Imports StrokeCheck

Public Class NcRuleTests
    Private Shared Function Nc(ByVal text As String) As String
        Return Path.Combine(NcFolder("t.nc", text), "t.nc")
    End Function

    ' Area1 as x, y and z min and max, rounded to 1/1000000 mm.
    Private Shared Function Range() As Double()
        Return {Area1.xmin, Area1.xmax, Area1.ymin, Area1.ymax, Area1.zmin, Area1.zmax}.Select(Function(v) Math.Round(v, 6)).ToArray()
    End Function

    <Fact>
    Public Sub Numbers_WithoutADecimalPointTakeTheUnit_CommentsAndOtherWordsIgnored()
        GetMaxMin(0.001, Nc("%" & vbLf & "O12 (X900.)" & vbLf & "N5 G0 X100. Y2000 Z-30 M3 S1000" & vbLf & "(G1 Z5.)" & vbLf & "M30"))
        Assert.Equal({100.0, 100.0, 2.0, 2.0, -0.03, -0.03}, Range())
    End Sub

    <Fact>
    Public Sub G91_MovesFromTheLastPositionUntilG90()
        GetMaxMin(1.0, Nc("G91 G01 X10. F100" & vbLf & "X10. Y-5." & vbLf & "G90 X5."))
        Assert.Equal({5.0, 20.0, -5.0, 0.0, 0.0, 0.0}, Range())
    End Sub

    <Fact>
    Public Sub Arcs_AreFollowedAlongTheCircleByIJOrR()
        ' G03 about (10, 0) passes below the centre; its length is half a circle of radius 10.
        Dim file As String = Nc("G00 X0. Y0." & vbLf & "G03 X20. Y0 I10. J0 F100")
        GetMaxMin(1.0, file)
        Assert.Equal({0.0, 20.0, -10.0, 0.0, 0.0, 0.0}, Range())
        NcTani = 1.0
        Assert.Equal(0, GetNcTime(file))
        Assert.Equal(Math.PI * 10 / 100 * 60, NcTime, 6)

        ' G02 with R passes above the chord; a negative R takes the 270 degree arc about (0, 10).
        GetMaxMin(1.0, Nc("G00 X0. Y0." & vbLf & "G02 X20. Y0 R10. F100"))
        Assert.Equal({0.0, 20.0, 0.0, 10.0, 0.0, 0.0}, Range())
        GetMaxMin(1.0, Nc("G00 X0. Y0." & vbLf & "G02 X10. Y10. R-10. F100"))
        Assert.Equal({-10.0, 10.0, 0.0, 20.0, 0.0, 0.0}, Range())
    End Sub

    <Fact>
    Public Sub Time_RapidTakesTheSlowestAxis_CorrectionsAddedToEachMove()
        FastX = 10000 : FastY = 5000 : FastZ = 1000
        G00Hosei = 0.5 : G01Hosei = 0.25
        NcTani = 1.0
        Try
            Assert.Equal(0, GetNcTime(Nc("G00 X100. Y100. Z-10." & vbLf & "G01 X200. F1000")))
            ' Y: 100 mm at 5000 mm/min = 1.2 s; the line: 100 mm at F1000 = 6 s.
            Assert.Equal(1.7, NcTimeG00, 6)
            Assert.Equal(6.25, NcTimeG01, 6)
            Assert.Equal(7.95, NcTime, 6)
        Finally
            FastY = 10000 : FastZ = 10000
            G00Hosei = 0 : G01Hosei = 0
        End Try
    End Sub

    <Fact>
    Public Sub Time_Returns1ForAnUnreadableFileOrAFeedMoveBeforeAnyF()
        Assert.Equal(1, GetNcTime(Path.Combine(NcFolder(), "none.nc")))
        Assert.Equal(1, GetNcTime(Nc("G00 X10." & vbLf & "G01 X20.")))
    End Sub
End Class
