Public Class FormNcTime

    ''' <summary>
    ''' Shows the time that GetNcTime left: the total, the rapid part and the feed part. The
    ''' caller sets LblFile.
    ''' </summary>
    Private Sub FormNcTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblTime.Text = HmsText(NcTime)
        LblG00.Text = HmsText(NcTimeG00)
        LblG01.Text = HmsText(NcTimeG01)

        If English Then
            Me.Text = "Machining Time"
            Label1.Text = "File"
            Label2.Text = "Total time"
            Label3.Text = "Rapid (G00)"
            Label4.Text = "Feed (G01 - G03)"
            btnEnd.Text = "END"
        End If
    End Sub

    ' The H/M/S form of the file grid, e.g. 3725.4 s gives "01H 02M 05S". Whole seconds come
    ' first, so that 59.5 s carries into the minute.
    Private Function HmsText(ByVal t As Double) As String
        t = CInt(t)
        Dim c As Integer = If(t >= 3600.0#, CInt(Fix(t / 3600.0#)), 0)
        Dim d As Double = t - c * 3600.0#
        Dim b As Integer = If(d >= 60, CInt(Fix(d / 60)), 0)
        Dim sec As Integer = CInt(d - b * 60)
        If English Then
            Return Format(c, "00") & "H " & Format(b, "00") & "M " & Format(sec, "00") & "S "
        End If
        Return Format(c, "00") & "時間" & Format(b, "00") & "分" & Format(sec, "00") & "秒"
    End Function

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Close()
    End Sub

End Class
