' A settings dialog that copies the shared editor path, the X/Y/Z rapid speeds and the G00/G01
' time corrections into text boxes when it opens. Captions switch to English when English is set.
' SET checks that the fields are numeric, writes them back to the shared values and closes. Any
' close is refused until the editor path names an existing file, and that path is then stored.
Imports System
Imports Stroke_UserMath
Imports System.IO
Public Class FormSet

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' The dialog is seeded with the current path. Choosing Cancel in it leaves the text box
        ' unchanged.
        OpenFileDialog1.FileName = txtEditor.Text
        '選択ダイアログを表示する
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            txtEditor.Text = OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        ' CInt and CDbl throw on empty or non-numeric text, so nothing changes until every field is
        ' a number. CInt rounds halves to even, e.g. "1500.5" gives 1500.
        If Not (IsNumeric(txtFastX.Text) And IsNumeric(txtFastY.Text) And IsNumeric(txtFastZ.Text) And IsNumeric(txtG00.Text) And IsNumeric(txtG01.Text)) Then
            If English Then
                MsgBox("Enter a number in each speed and time revision.", MsgBoxStyle.OkOnly, "ERROR !")
            Else
                MsgBox("速度と補正時間には数値を入力してください。", MsgBoxStyle.OkOnly, "エラー！")
            End If
            Exit Sub
        End If
        FastX = CInt(txtFastX.Text)
        FastY = CInt(txtFastY.Text)
        FastZ = CInt(txtFastZ.Text)
        G00Hosei = CDbl(txtG00.Text)
        G01Hosei = CDbl(txtG01.Text)
        ' The values are stored before Close, so they persist even if FormClosing refuses the
        ' close over a missing editor.
        Close()
    End Sub

    Private Sub FormSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This runs on every close route, including CANCEL and the title-bar button, so the editor
        ' path is saved or demanded on each.
        If System.IO.File.Exists(txtEditor.Text) Then
            UseEditor = txtEditor.Text
        Else
            If English Then
                MsgBox("There is  no Editor.", MsgBoxStyle.OkOnly, "ERROR !")
            Else
                MsgBox("使用エディターが存在しません。", MsgBoxStyle.OkOnly, "エラー！")
            End If
            e.Cancel = True
        End If
    End Sub

    Private Sub FormSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtEditor.Text = UseEditor
        txtFastX.Text = CStr(FastX)

        txtFastY.Text = CStr(FastY)
        txtFastZ.Text = CStr(FastZ)
        txtG00.Text = G00Hosei.ToString
        txtG01.Text = G01Hosei.ToString

        ' Captions change only when English is set; otherwise the form keeps its designed
        ' captions.
        If English Then
            Me.Text = "Parameter Set"
            Label1.Text = "Editor program"
            Label3.Text = "Rapid Move Speed of NC Machine"
            Label4.Text = "X axis"
            Label5.Text = "Y axis"
            Label6.Text = "Z axis"
            Label10.Text = "G00 time revision"
            Label11.Text = " G01 time revision"
            Label12.Text = "sec"
            Label13.Text = "sec"

            btnSelect.Text = "SELECT"
            btnEnd.Text = "SET"
            btnCancel.Text = "CANCEL"
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' This skips storing the speeds and corrections, but the editor check still applies.
        Me.Close()
    End Sub
End Class
