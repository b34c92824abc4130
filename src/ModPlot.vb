Imports System.Globalization
Imports System.IO

Module ModPlot
    ''' <summary>
    ''' Draws the XY view of a point file written by ncplotX or ncplotY, scaled to Area1 with the
    ''' aspect kept and Y up. A "1010" line starts a new path drawn in NcColor(the next line);
    ''' points before any such line are drawn in firstColor.
    ''' </summary>
    Public Sub DrawPointFile(ByVal g As Graphics, ByVal size As Size, ByVal file As String, ByVal firstColor As Color)
        Const Margin As Integer = 10
        Dim scale As Double = Math.Min((size.Width - 2 * Margin) / Math.Max(Area1.xlen, 0.001),
                                       (size.Height - 2 * Margin) / Math.Max(Area1.ylen, 0.001))
        Dim pen As New Pen(firstColor)
        Dim last As PointF? = Nothing
        Dim line As String

        If Not IO.File.Exists(file) Then
            Return
        End If
        Using sr As New StreamReader(file)
            Do
                line = sr.ReadLine()
                If line Is Nothing Then
                    Exit Do
                End If
                If line = "1010" Then
                    pen = New Pen(NcColor(CInt(sr.ReadLine())))
                    last = Nothing
                Else
                    Dim p As String() = line.Split(","c)
                    Dim pt As New PointF(CSng(Margin + (Double.Parse(p(0), CultureInfo.InvariantCulture) - Area1.xmin) * scale),
                                         CSng(size.Height - Margin - (Double.Parse(p(1), CultureInfo.InvariantCulture) - Area1.ymin) * scale))
                    If last.HasValue Then
                        g.DrawLine(pen, last.Value, pt)
                    End If
                    last = pt
                End If
            Loop
        End Using
    End Sub
End Module
