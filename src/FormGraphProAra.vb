''' <summary>
''' Draws the highlighted file's path from File10 in blue, scaled to the Area1 range that ncplotX
''' left, and sets an English caption when English is set.
''' </summary>
Public Class FormGraphProAra

    Private Sub FormGraphProAra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If English Then
            Me.Text = "NC Display"
        End If
    End Sub

    ' ncplotX wrote the highlighted file's points to File10.
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        DrawPointFile(e.Graphics, PictureBox1.ClientSize, Curdr & "\File10", Color.Blue)
    End Sub

End Class
