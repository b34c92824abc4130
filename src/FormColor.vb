''' <summary>
''' Shows the shared color list NcColor in a grid for editing and writes it back only on END. Load
''' copies the first NcColorNo entries into rows as number, swatch and Color value, clicking a
''' swatch picks a new color, and END copies column 2 of every row but the last back into NcColor.
''' </summary>
Public Class FormColor

    Private Sub FormColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DataGridView1.Rows.Clear()

        Dim LpCnt As Integer

        For LpCnt = 0 To NcColorNo - 1
            DataGridView1.Rows.Add()
            DataGridView1.Item(0, LpCnt).Value = LpCnt + 1                  'No.
            DataGridView1.Item(1, LpCnt).Style.BackColor = NcColor(LpCnt)
            DataGridView1.Item(2, LpCnt).Value = NcColor(LpCnt)             'Color Code
        Next

        '英語表記
        If English = True Then
            Me.Text = "Set Color"

            DataGridView1.Columns(0).HeaderText = "No"
            DataGridView1.Columns(1).HeaderText = "Color"

            btnEnd.Text = "END"
            btnCancel.Text = "CANCEL"

        End If
    End Sub


    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Num2 = DataGridView1.RowCount
        Dim LpCnt As Integer
        Dim i As Integer
        Dim objValue As Object  '汎用オブジェクト
        i = 0
        ' The last grid row is left out; for example, RowCount 4 copies rows 0 to 2 and sets
        ' NcColorNo to 3.
        For LpCnt = 0 To Num2 - 2
            'Num2だとNcColorの配列範囲を超えるため
            objValue = DataGridView1.Item(2, LpCnt).Value
            ' A row with no stored value is saved as an empty Color instead of failing the cast.
            NcColor(i) = If(objValue Is Nothing, New Color, CType(objValue, Color))
            i = i + 1
        Next
        NcColorNo = i
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing without copying leaves NcColor and NcColorNo unchanged.
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim RowIndex As Integer = e.RowIndex

        If e.ColumnIndex = 1 And RowIndex >= 0 Then    'データグリッドビュー 1 列目を Click したら色ダイアログを表示
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Picking a color for the last row appends a row, so the row that END skips stays
                ' below the edited ones.
                If DataGridView1.RowCount - 1 = RowIndex Then        '最終行なら追加
                    DataGridView1.Rows.Add()
                End If
                Dim MyColor As Color = ColorDialog1.Color

                DataGridView1.Item(0, RowIndex).Value = RowIndex + 1  'No.
                DataGridView1.Item(1, RowIndex).Style.BackColor = MyColor
                DataGridView1.Item(2, RowIndex).Value = MyColor 'Color Code
            End If
        End If
    End Sub

End Class
