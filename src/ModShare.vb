Imports System.IO

''' <summary>
''' Values shared by the windows and the NC reading.
''' </summary>
Module ModShare
    Public Const MaxFile As Integer = 1000

    Public English As Boolean
    Public Curdr As String = Application.StartupPath
    Public DirName As String = ""
    Public Num As Integer
    Public Num2 As Integer
    Public FileN(MaxFile) As String
    Public Sentaku(MaxFile) As Boolean

    ' Unit code (1 = 1/1, 2 = 1/1000, 3 = 1/100) and its factor for numbers without a decimal
    ' point; NcTani is the factor for the calls that take no unit.
    Public Tani As Integer = 2
    Public TanniX As Double = 0.001
    Public NcTani As Double = 0.001

    ' Machining time in seconds: the last file's total and its rapid and feed parts, each file's
    ' total and the total of the ticked files.
    Public NcTime As Double
    Public NcTimeG00 As Double
    Public NcTimeG01 As Double
    Public KTime(MaxFile) As Double
    Public KTimeA As Double

    Public Zstroke(MaxFile), Zmin(MaxFile), Zmax(MaxFile) As Double
    Public Xstroke(MaxFile), Xmin(MaxFile), Xmax(MaxFile) As Double
    Public Ystroke(MaxFile), Ymin(MaxFile), Ymax(MaxFile) As Double
    Public ZstrokeA, ZminA, ZmaxA, XstrokeA, XminA, XmaxA, YstrokeA, YminA, YmaxA As Double

    ' Plot colours: NcColorNo of them are in use.
    Public NcColor() As Color = MakePalette()
    Public NcColorNo As Integer = 6

    Public UseEditor As String = "notepad.exe"
    ' Rapid speeds in mm/min and correction times in seconds added to each G00 and G01 move.
    Public FastX As Integer = 10000
    Public FastY As Integer = 10000
    Public FastZ As Integer = 10000
    Public G00Hosei As Double = 0.0#
    Public G01Hosei As Double = 0.0#

    ' The NC file read and the point file written by ncplotY.
    Public Ssw As StreamWriter
    Public SSrx As StreamReader
    Public Area1 As New AreaXYZ

    Private Function MakePalette() As Color()
        Dim palette(99) As Color
        palette(0) = Color.Blue
        palette(1) = Color.Red
        palette(2) = Color.Green
        palette(3) = Color.Magenta
        palette(4) = Color.DarkOrange
        palette(5) = Color.Black
        Return palette
    End Function
End Module

''' <summary>
''' The X, Y and Z range of a path. After clear() every figure is 0 until the first point.
''' </summary>
Public Class AreaXYZ
    Public xmin, xmax, xlen, ymin, ymax, ylen, zmin, zmax, zlen As Double
    Private empty As Boolean = True

    Public Sub clear()
        xmin = 0 : xmax = 0 : xlen = 0
        ymin = 0 : ymax = 0 : ylen = 0
        zmin = 0 : zmax = 0 : zlen = 0
        empty = True
    End Sub

    Public Sub widen(ByVal x As Double, ByVal y As Double, ByVal z As Double)
        If empty Then
            xmin = x : xmax = x : ymin = y : ymax = y : zmin = z : zmax = z
            empty = False
        Else
            xmin = Math.Min(xmin, x) : xmax = Math.Max(xmax, x)
            ymin = Math.Min(ymin, y) : ymax = Math.Max(ymax, y)
            zmin = Math.Min(zmin, z) : zmax = Math.Max(zmax, z)
        End If
        xlen = xmax - xmin
        ylen = ymax - ymin
        zlen = zmax - zmin
    End Sub
End Class
