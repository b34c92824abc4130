Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Reads NC programs block by block for the travel range, the machining time and the plot points.
''' </summary>
Module ModNcRead
    ' Arcs are followed in 5 degree steps on a grid that holds 0, 90, 180 and 270 degrees, so the
    ' outermost points of an arc are among the points it reaches.
    Private Const ArcStep As Double = Math.PI / 36

    ''' <summary>
    ''' Area1 gets the range of the positions that the moves of the file reach.
    ''' </summary>
    Public Function GetMaxMin(ByVal unit As Double, ByVal file As String) As Integer
        Area1.clear()
        Try
            Using sr As New StreamReader(file)
                WalkNc(sr, unit, AddressOf Area1.widen)
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' NcTime gets the file's machining time in seconds, NcTimeG00 and NcTimeG01 its rapid and
    ''' feed parts. Returns 1 when the file can't be read or a feed move comes before any F.
    ''' </summary>
    Public Function GetNcTime(ByVal file As String) As Integer
        Try
            Using sr As New StreamReader(file)
                If WalkNc(sr, NcTani, Nothing) = False Then
                    Return 1
                End If
            End Using
        Catch ex As Exception
            Return 1
        End Try
        NcTime = NcTimeG00 + NcTimeG01
        Return 0
    End Function

    Public Function GetNcTime3(ByVal file As String) As Integer
        Return GetNcTime(file)
    End Function

    ''' <summary>
    ''' Writes the point file of one file beside the ini files, with Area1 widened from clear.
    ''' </summary>
    Public Function ncplotX(ByVal unit As Double, ByVal file As String) As Integer
        Area1.clear()
        Try
            SSrx = New StreamReader(file)
            Ssw = New StreamWriter(Curdr & "\File10")
            Return ncplotY(unit)
        Catch ex As Exception
            Return 1
        Finally
            If SSrx IsNot Nothing Then SSrx.Close()
            If Ssw IsNot Nothing Then Ssw.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads SSrx and writes to Ssw one line "x,y,z" for each point of the path, widening Area1.
    ''' </summary>
    Public Function ncplotY(ByVal unit As Double) As Integer
        Try
            WalkNc(SSrx, unit, Sub(x, y, z)
                                   Area1.widen(x, y, z)
                                   Ssw.WriteLine(String.Format(CultureInfo.InvariantCulture, "{0},{1},{2}", x, y, z))
                               End Sub)
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Follows the path of every block, hands each point that it reaches to point (when given),
    ''' and sets NcTimeG00 and NcTimeG01 in seconds. Returns False when a feed move comes before
    ''' any F; the path is still followed to its end.
    ''' </summary>
    Private Function WalkNc(ByVal sr As TextReader, ByVal unit As Double, ByVal point As Action(Of Double, Double, Double)) As Boolean
        Dim motion As Integer = -1
        Dim incremental As Boolean = False
        Dim feed As Double = 0
        Dim feedFound As Boolean = True
        Dim x, y, z, ex, ey, ez, length As Double
        Dim line As String

        NcTimeG00 = 0
        NcTimeG01 = 0
        Do
            line = sr.ReadLine()
            If line Is Nothing Then
                Exit Do
            End If
            ' Comments in ( ) and blanks go first; words are a letter and a number.
            line = Regex.Replace(line.ToUpperInvariant(), "\([^)]*\)?|\s", "")
            Dim w As New Dictionary(Of Char, Double)
            For Each m As Match In Regex.Matches(line, "([A-Z])([-+]?(?:\d+\.?\d*|\.\d+))")
                Dim letter As Char = m.Groups(1).Value(0)
                Dim v As Double = Double.Parse(m.Groups(2).Value, CultureInfo.InvariantCulture)
                If letter = "G"c Then
                    If v = 0 Or v = 1 Or v = 2 Or v = 3 Then
                        motion = CInt(v)
                    ElseIf v = 90 Or v = 91 Then
                        incremental = (v = 91)
                    End If
                Else
                    If "XYZIJR".IndexOf(letter) >= 0 And Not m.Groups(2).Value.Contains(".") Then
                        v = v * unit
                    End If
                    w(letter) = v
                End If
            Next
            If w.ContainsKey("F"c) Then
                feed = w("F"c)
            End If
            If motion < 0 Or Not (w.ContainsKey("X"c) Or w.ContainsKey("Y"c) Or w.ContainsKey("Z"c)) Then
                Continue Do
            End If

            ex = Target(w, "X"c, x, incremental)
            ey = Target(w, "Y"c, y, incremental)
            ez = Target(w, "Z"c, z, incremental)
            If motion = 0 Then
                ' The slowest axis sets the time of a rapid move.
                NcTimeG00 += Math.Max(Math.Abs(ex - x) / FastX, Math.Max(Math.Abs(ey - y) / FastY, Math.Abs(ez - z) / FastZ)) * 60 + G00Hosei
                point?.Invoke(ex, ey, ez)
            Else
                If motion = 1 Then
                    length = Math.Sqrt((ex - x) ^ 2 + (ey - y) ^ 2 + (ez - z) ^ 2)
                    point?.Invoke(ex, ey, ez)
                Else
                    length = FollowArc(w, motion = 3, x, y, z, ex, ey, ez, point)
                End If
                If feed > 0 Then
                    NcTimeG01 += length / feed * 60 + G01Hosei
                Else
                    feedFound = False
                End If
            End If
            x = ex
            y = ey
            z = ez
        Loop
        Return feedFound
    End Function

    Private Function Target(ByVal w As Dictionary(Of Char, Double), ByVal letter As Char, ByVal current As Double, ByVal incremental As Boolean) As Double
        If Not w.ContainsKey(letter) Then
            Return current
        End If
        Return If(incremental, current + w(letter), w(letter))
    End Function

    ''' <summary>
    ''' Follows a clockwise (G02) or counter-clockwise (G03) arc in the XY plane from (x, y, z) to
    ''' (ex, ey, ez), Z moving evenly, and gives its length. The centre is (x + I, y + J), or is
    ''' found from R: a negative R takes the arc over 180 degrees.
    ''' </summary>
    Private Function FollowArc(ByVal w As Dictionary(Of Char, Double), ByVal ccw As Boolean, ByVal x As Double, ByVal y As Double, ByVal z As Double,
                               ByVal ex As Double, ByVal ey As Double, ByVal ez As Double, ByVal point As Action(Of Double, Double, Double)) As Double
        Dim cx, cy As Double
        If w.ContainsKey("R"c) Then
            Dim r As Double = w("R"c)
            Dim d As Double = Math.Sqrt((ex - x) ^ 2 + (ey - y) ^ 2)
            ' The centre lies left of the chord for G03 and right of it for G02.
            Dim h As Double = Math.Sqrt(Math.Max(0, r * r - d * d / 4))
            If Not (ccw Xor (r < 0)) Then
                h = -h
            End If
            cx = (x + ex) / 2 - h * (ey - y) / d
            cy = (y + ey) / 2 + h * (ex - x) / d
        Else
            cx = x + If(w.ContainsKey("I"c), w("I"c), 0)
            cy = y + If(w.ContainsKey("J"c), w("J"c), 0)
        End If

        Dim radius As Double = Math.Sqrt((x - cx) ^ 2 + (y - cy) ^ 2)
        Dim a0 As Double = Math.Atan2(y - cy, x - cx)
        Dim sweep As Double = Math.Atan2(ey - cy, ex - cx) - a0
        ' An end on the start makes a full circle.
        If ccw And sweep <= 0 Then
            sweep += 2 * Math.PI
        ElseIf Not ccw And sweep >= 0 Then
            sweep -= 2 * Math.PI
        End If

        Dim dirc As Integer = If(ccw, 1, -1)
        Dim k As Integer = If(ccw, CInt(Math.Floor(a0 / ArcStep)), CInt(Math.Ceiling(a0 / ArcStep))) + dirc
        Do While (k * ArcStep - a0) * dirc < Math.Abs(sweep)
            point?.Invoke(cx + radius * Math.Cos(k * ArcStep), cy + radius * Math.Sin(k * ArcStep),
                          z + (ez - z) * (k * ArcStep - a0) / sweep)
            k += dirc
        Loop
        point?.Invoke(ex, ey, ez)
        Return Math.Sqrt((sweep * radius) ^ 2 + (ez - z) ^ 2)
    End Function
End Module
