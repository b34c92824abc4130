Public Class FormGraphAllColor

    Private Sub FormGraphAllColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If English Then
            Me.Text = "All Display"
        End If
    End Sub

    ' btnDispAll wrote every ticked file's points to File20, each block after "1010" and its colour.
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        DrawPointFile(e.Graphics, PictureBox1.ClientSize, Curdr & "\File20", Color.Black)
    End Sub

End Class
