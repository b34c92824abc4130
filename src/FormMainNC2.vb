' The form lets a user list NC program files, compute each file's Z, X and Y coordinate ranges
' (strokes) and its machining time, and total these over the rows ticked in the first column. Its
' handlers share state through variables such as DirName, Num, Sentaku, FileN, KTime, the
' Zmin/Zmax/Xmin/Xmax/Ymin/Ymax arrays and Tani/TanniX. Load restores the folder, the unit choice
' and both grids from StrokeCheck.ini, and the plot colors from NcColor.ini; FormClosing writes
' the same layout back. FILE SELECT fills the rows, START validates them and fills the arrays, and
' New Total re-sums those arrays without reading any file.
Imports System.IO
Imports Stroke_UserMath
Imports System.Drawing

Public Class FormMainNC2

    Private Sub FormMainNC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            Dim a As Integer
            Dim ws As String

            Dim Str1, Str2, Str3, Str4, Str5, Str6, Str7, Str8, Str9, Str10, Str11, Str12 As String

            Dim sw As New StreamWriter(Curdr & "\StrokeCheck.ini")
            sw.WriteLine(txtDir.Text)
            If (rbn1.Checked = True) Then
                sw.WriteLine("1")
            ElseIf (rbn1000.Checked = True) Then
                sw.WriteLine("2")
            ElseIf (rbn100.Checked = True) Then
                sw.WriteLine("3")
            End If

            ' Row 0 of DataGridView2 is the Selected Sum row that START or New Total builds. Its
            ' 11 columns are the label, the time, and then stroke, min and max for Z, X and Y.
            Str1 = DataGridView2.Item(0, 0).Value
            Str2 = DataGridView2.Item(1, 0).Value
            Str3 = DataGridView2.Item(2, 0).Value
            Str4 = DataGridView2.Item(3, 0).Value
            Str5 = DataGridView2.Item(4, 0).Value
            Str6 = DataGridView2.Item(5, 0).Value
            Str7 = DataGridView2.Item(6, 0).Value
            Str8 = DataGridView2.Item(7, 0).Value
            Str9 = DataGridView2.Item(8, 0).Value
            Str10 = DataGridView2.Item(9, 0).Value
            Str11 = DataGridView2.Item(10, 0).Value
            ' A cell whose value is Nothing joins as an empty field, because & treats Nothing as
            ' "". A "|" typed inside a cell would split into extra fields when Load reads the line
            ' back.
            ws = Str1 & "|" & Str2 & "|" & Str3 & "|" & Str4 & "|" & Str5 & "|" & Str6 & "|" & Str7 & "|" & Str8 & "|" & Str9 & "|" & Str10 & "|" & Str11
            sw.WriteLine(ws)

            ' Num2 is a shared variable, and several handlers overwrite it with the current row
            ' count.
            Num2 = DataGridView1.RowCount

            For a = 0 To Num2 - 1
                Str1 = DataGridView1.Item(0, a).Value
                Str2 = DataGridView1.Item(1, a).Value
                Str3 = DataGridView1.Item(2, a).Value
                Str4 = DataGridView1.Item(3, a).Value
                Str5 = DataGridView1.Item(4, a).Value
                Str6 = DataGridView1.Item(5, a).Value
                Str7 = DataGridView1.Item(6, a).Value
                Str8 = DataGridView1.Item(7, a).Value
                Str9 = DataGridView1.Item(8, a).Value
                Str10 = DataGridView1.Item(9, a).Value
                Str11 = DataGridView1.Item(10, a).Value
                Str12 = DataGridView1.Item(11, a).Value

                ' VB string comparison treats Nothing as equal to "", so an empty name cell also
                ' ends the loop, such as the blank row the grid keeps for new entries. Rows after
                ' the first empty name are not saved.
                If (Str2 = "") Then
                    Exit For
                End If
                ' There are 12 fields: the select flag (saved as "True"/"False"), the file name,
                ' the time text, then stroke, min and max for Z, X and Y.
                ws = Str1 & "|" & Str2 & "|" & Str3 & "|" & Str4 & "|" & Str5 & "|" & Str6 & "|" & Str7 & "|" & Str8 & "|" & Str9 & "|" & Str10 & "|" & Str11 & "|" & Str12
                sw.WriteLine(ws)
            Next

            sw.Close()

            ' NcColor.ini holds one signed ARGB integer per line for the first NcColorNo colors.
            ' For example, opaque red is written as -65536.
            sw = New StreamWriter(Curdr & "\NcColor.ini")
            For a = 0 To NcColorNo - 1
                sw.WriteLine(NcColor(a).ToArgb().ToString())
            Next
            sw.Close()


        Catch ex As Exception
            If (English) Then
                MsgBox(Curdr & "\StrokeCheck.ini file is can't Write." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Error!")
            Else
                MsgBox(Curdr & "\StrokeCheck.ini ファイルが書き込めません。" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "エラー！")
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Load rebuilds the form from the two ini files in the application's startup folder, falling
    ''' back to defaults when StrokeCheck.ini is missing, and then applies the English captions if
    ''' English is set.
    ''' </summary>
    Private Sub FormMainNC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim tmp As String
            Dim str() As String = Nothing
            Dim a As Integer

            ' Curdr is the startup folder, and StrokeCheck.ini, NcColor.ini and File20 all live
            ' there.
            Curdr = System.Windows.Forms.Application.StartupPath
            If (IO.File.Exists(Curdr & "\StrokeCheck.ini")) Then
                Dim sr As StreamReader
                sr = New StreamReader(Curdr & "\StrokeCheck.ini")
                txtDir.Text = sr.ReadLine()
                DirName = txtDir.Text
                ' CInt throws if the unit line is missing or not numeric. The catch block then
                ' skips everything after this point, including the color file and the English
                ' captions.
                Tani = CInt(sr.ReadLine())
                If (Tani = 1) Then
                    rbn1.Checked = True
                ElseIf (Tani = 2) Then
                    rbn1000.Checked = True
                ElseIf (Tani = 3) Then
                    rbn100.Checked = True
                End If
                ' The third line is the totals row. A file that holds only the folder and the unit
                ' lines leaves both grids empty.
                tmp = sr.ReadLine()
                If (Not tmp Is Nothing) Then
                    str = tmp.Split("|"c)
                    ' Rows are filled by fixed index (row 0 here and row a below), which matches
                    ' the row just added only because the grids start out empty on Load.
                    DataGridView2.Rows.Add()
                    DataGridView2.Item(0, 0).Value = str(0)
                    DataGridView2.Item(1, 0).Value = str(1)
                    DataGridView2.Item(2, 0).Value = str(2)
                    DataGridView2.Item(3, 0).Value = str(3)
                    DataGridView2.Item(4, 0).Value = str(4)
                    DataGridView2.Item(5, 0).Value = str(5)
                    DataGridView2.Item(6, 0).Value = str(6)
                    DataGridView2.Item(7, 0).Value = str(7)
                    DataGridView2.Item(8, 0).Value = str(8)
                    DataGridView2.Item(9, 0).Value = str(9)
                    DataGridView2.Item(10, 0).Value = str(10)

                    a = 0
                    Do
                        tmp = sr.ReadLine()
                        If (tmp Is Nothing) Then
                            Exit Do
                        End If
                        ' A line with fewer than 12 fields throws inside the assignments below.
                        ' The rows already added stay in the grid, and the catch block shows the
                        ' read error.
                        str = tmp.Split("|"c)
                        DataGridView1.Rows.Add()
                        DataGridView1.Item(0, a).Value = str(0)
                        DataGridView1.Item(1, a).Value = str(1)
                        DataGridView1.Item(2, a).Value = str(2)
                        DataGridView1.Item(3, a).Value = str(3)
                        DataGridView1.Item(4, a).Value = str(4)
                        DataGridView1.Item(5, a).Value = str(5)
                        DataGridView1.Item(6, a).Value = str(6)
                        DataGridView1.Item(7, a).Value = str(7)
                        DataGridView1.Item(8, a).Value = str(8)
                        DataGridView1.Item(9, a).Value = str(9)
                        DataGridView1.Item(10, a).Value = str(10)
                        DataGridView1.Item(11, a).Value = str(11)
                        a += 1
                    Loop
                End If
                sr.Close()
            Else
                ' Without an ini file, the folder defaults to C:\ and the unit to code 2, which
                ' selects rbn1000.
                txtDir.Text = "C:\"
                DirName = txtDir.Text
                Tani = 2
                rbn1000.Checked = True
            End If


            ' Colors fill NcColor from index 0, and their count becomes NcColorNo. If NcColor.ini
            ' is missing, NcColorNo and NcColor keep whatever values they already had.
            If (IO.File.Exists(Curdr & "\NcColor.ini")) Then
                Dim sr As StreamReader
                sr = New StreamReader(Curdr & "\NcColor.ini")
                a = 0
                Do
                    tmp = sr.ReadLine()
                    If (tmp Is Nothing) Then
                        Exit Do
                    End If
                    NcColor(a) = Color.FromArgb(CInt(tmp))
                    a = a + 1
                Loop
                NcColorNo = a
                sr.Close()
            End If

            ' Only columns 0, 1, 2, 3, 6 and 9 of DataGridView1 (and 0, 1, 2, 5 and 8 of
            ' DataGridView2) get English headers, so the min and max columns keep their designer
            ' text.
            If (English) Then
                Me.Text = "NC Data Stroke Check"
                LblTani1.Text = "Read Unit"
                Label4.Text = "Read Folder"
                Label1.Text = "Total of Select files"
                btnColor.Text = "Set Color"
                btnSet.Text = "Setting"
                btnSelect.Text = "FILE SELECT"
                btnSelectAll.Text = "All Select"
                btnNoSelect.Text = "No Select"
                btnTime.Text = "TIME"
                btnEdit.Text = "EDIT"
                btnDisp.Text = "DISPLAY"
                btnSum.Text = "New Total"
                btnDispAll.Text = "All Display"
                btnExe.Text = "START"
                btnEnd.Text = "END"
                DataGridView1.Columns(0).HeaderText = "SEL"
                DataGridView1.Columns(1).HeaderText = "FILE NAME"
                DataGridView1.Columns(2).HeaderText = "TIME"
                DataGridView1.Columns(3).HeaderText = "Z Stroke"
                DataGridView1.Columns(6).HeaderText = "X Stroke"
                DataGridView1.Columns(9).HeaderText = "Y Stroke"

                DataGridView2.Columns(0).HeaderText = "FILE NAME"
                DataGridView2.Columns(1).HeaderText = "TIME"
                DataGridView2.Columns(2).HeaderText = "Z Stroke"
                DataGridView2.Columns(5).HeaderText = "X Stroke"
                DataGridView2.Columns(8).HeaderText = "Y Stroke"
            End If

        Catch ex As Exception
            If (English) Then
                MsgBox(Curdr + "\StrokeCheck.ini can't read." + vbCrLf + ex.Message)
            Else
                MsgBox(Curdr + "\StrokeCheck.ini ファイルが読めません。" + vbCrLf + ex.Message)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' FILE SELECT replaces the whole list with the chosen files. Each file becomes a ticked row
    ''' that holds only its name, and the files' folder becomes txtDir/DirName.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim file, NcFile As String
        Dim a, separatorIndex As Integer
        Dim j As Integer

        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        OpenFileDialog1.InitialDirectory = txtDir.Text
        j = 0
        a = 0
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The rows are cleared first so that the row index a lines up with the Zstroke index
            ' for each file.
            DataGridView1.Rows.Clear()
            For Each file In OpenFileDialog1.FileNames
                ' InStrRev is 1-based, so Substring(separatorIndex) starts just after the last
                ' directory separator ("\" on Windows). For "C:\NC\A.nc", separatorIndex = 6, the
                ' name is "A.nc" and the folder is Substring(0, 5) = "C:\NC".
                separatorIndex = InStrRev(file, IO.Path.DirectorySeparatorChar)
                NcFile = file.Substring(separatorIndex)
                ' j makes only the first file set the folder. The other names are stored without a
                ' path and are later joined to that same folder.
                If (j = 0) Then
                    txtDir.Text = file.Substring(0, separatorIndex - 1)
                    DirName = txtDir.Text

                    j = 1
                End If
                DataGridView1.Rows.Add()
                DataGridView1.Item(0, a).Value = True
                DataGridView1.Item(1, a).Value = NcFile
                ' A Z stroke of 0 marks the row as not calculated, so New Total asks for START.
                Zstroke(a) = 0.0#

                a = a + 1

            Next
            ' Num is updated only when the dialog returns OK. Cancel leaves the existing rows and
            ' Num unchanged.
            Num = a
        End If


    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        ' Closing raises FormClosing, which saves the ini files.
        Close()
    End Sub

    ''' <summary>
    ''' START validates the rows, then processes every listed file. GetMaxMin's results are read
    ''' back from Area1 into the per-file arrays and grid columns 3-11, and GetNcTime3 supplies
    ''' NcTime for the time column. Finally, the ticked rows are summed into the single row of
    ''' DataGridView2.
    ''' </summary>
    Private Sub btnExe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExe.Click
        Dim timeText As String = " "
        Dim a, b, c, sec As Integer
        Dim d As Double
        Dim DataN As String


        ' analysis must run first, because it sets DirName, TanniX, NcTani, Sentaku, FileN and
        ' Num, which the loops below use.
        If (analysis() = False) Then
            Exit Sub
        End If

        If (English) Then
            btnExe.Text = "** CALC **"
        Else
            btnExe.Text = "**計算中**"
        End If
        ' The pause and DoEvents let the new button caption paint before the long loop blocks the
        ' UI thread.
        System.Threading.Thread.Sleep(500)
        System.Windows.Forms.Application.DoEvents()

        ' Every listed file is computed, ticked or not. Num counts the rows up to the first empty
        ' name, so a indexes the arrays and the grid rows alike.
        For a = 0 To Num - 1

            DataN = DirName & "\" & FileN(a)
            ' The Area1 fields are read only after GetMaxMin has run for this file, so the two
            ' steps must stay in this order.
            GetMaxMin(TanniX, DataN)
            Zstroke(a) = Area1.zlen
            Zmin(a) = Area1.zmin
            Zmax(a) = Area1.zmax
            Xstroke(a) = Area1.xlen
            Xmin(a) = Area1.xmin
            Xmax(a) = Area1.xmax
            Ystroke(a) = Area1.ylen
            Ymin(a) = Area1.ymin
            Ymax(a) = Area1.ymax

            ' Format "0" rounds only the displayed text. The arrays keep the full doubles, so
            ' totals are built from unrounded values.
            DataGridView1.Item(3, a).Value = Format(Zstroke(a), "0")
            DataGridView1.Item(4, a).Value = Format(Zmin(a), "0")
            DataGridView1.Item(5, a).Value = Format(Zmax(a), "0")
            DataGridView1.Item(6, a).Value = Format(Xstroke(a), "0")
            DataGridView1.Item(7, a).Value = Format(Xmin(a), "0")
            DataGridView1.Item(8, a).Value = Format(Xmax(a), "0")
            DataGridView1.Item(9, a).Value = Format(Ystroke(a), "0")
            DataGridView1.Item(10, a).Value = Format(Ymin(a), "0")
            DataGridView1.Item(11, a).Value = Format(Ymax(a), "0")

            ' A return of 1 marks a failure. That file's KTime becomes 0, so it adds nothing to
            ' the total time, and a message box appears for each failing file.
            If (GetNcTime3(DataN) = 1) Then
                If (English) Then
                    MessageBox.Show("Can't calculate time.", "Confirmation")
                Else
                    MessageBox.Show("加工時間が計算できません。", "確認")
                End If
                timeText = "** ??? **"
                KTime(a) = 0.0#
            Else
                KTime(a) = NcTime
                ' Whole seconds come first, so that 59.5 s carries into the minute. Example:
                ' NcTime = 3725.4 s gives c = 1 and d = 125, then b = 2 and sec = 5, shown as
                ' "01H 02M 05S".
                If (CInt(NcTime) >= 3600) Then
                    c = CInt(Fix(CInt(NcTime) / 3600.0#))
                    d = CInt(NcTime) - (c * 3600.0#)
                Else
                    c = 0
                    d = CInt(NcTime)
                End If
                If (d >= 60) Then
                    b = CInt(Fix(d / 60))
                    sec = CInt(d - (b * 60))
                Else
                    b = 0
                    sec = CInt(d)
                End If
                If (English) Then
                    timeText = Format(c, "00") & "H " & Format(b, "00") & "M " & Format(sec, "00") & "S "
                Else
                    timeText = Format(c, "00") & "時間" & Format(b, "00") & "分" & Format(sec, "00") & "秒"
                End If
            End If
            DataGridView1.Item(2, a).Value = timeText
        Next

            ' The mins are seeded at 10000 and the maxes at -10000, so the first ticked value
            ' within that range replaces each seed. If no row is ticked, the seeds remain, and
            ' each total stroke comes out as -10000 - 10000 = -20000.
            DataGridView2.Rows.Clear()
            KTimeA = 0.0#
            ZminA = 10000.0#
            ZmaxA = -10000.0#
            XminA = 10000.0#
            XmaxA = -10000.0#
            YminA = 10000.0#
            YmaxA = -10000.0#
        For a = 0 To Num - 1
            ' Sentaku is the tick snapshot that analysis took when START was pressed. Ticks
            ' changed afterwards only take effect through New Total.
            If (Sentaku(a) = True) Then
                KTimeA = KTimeA + KTime(a)

                If (ZminA > Zmin(a)) Then
                    ZminA = Zmin(a)
                End If
                If (ZmaxA < Zmax(a)) Then
                    ZmaxA = Zmax(a)
                End If
                If (XminA > Xmin(a)) Then
                    XminA = Xmin(a)
                End If
                If (XmaxA < Xmax(a)) Then
                    XmaxA = Xmax(a)
                End If
                If (YminA > Ymin(a)) Then
                    YminA = Ymin(a)
                End If
                If (YmaxA < Ymax(a)) Then
                    YmaxA = Ymax(a)
                End If
            End If
        Next

        ' Each total stroke is the span of the combined range, not the sum of the per-file
        ' strokes. For example, Z from -50 to 0 and Z from -80 to -10 give ZminA -80, ZmaxA 0 and
        ' ZstrokeA 80, not 50 + 70.
        ZstrokeA = ZmaxA - ZminA
        XstrokeA = XmaxA - XminA
        YstrokeA = YmaxA - YminA

        ' The summed time is split into hours, minutes and seconds the same way as the per-file
        ' time above.
        If (CInt(KTimeA) >= 3600) Then
            c = CInt(Fix(CInt(KTimeA) / 3600.0#))
            d = CInt(KTimeA) - (c * 3600.0#)
        Else
            c = 0
            d = CInt(KTimeA)
        End If
        If (d >= 60) Then
            b = CInt(Fix(d / 60))
            sec = CInt(d - (b * 60))
        Else
            b = 0
            sec = CInt(d)
        End If
        If (English) Then
            timeText = Format(c, "00") & "H " & Format(b, "00") & "M " & Format(sec, "00") & "S "
        Else
            timeText = Format(c, "00") & "時間" & Format(b, "00") & "分" & Format(sec, "00") & "秒"
        End If

        ' DataGridView2 holds only this one row, and FormClosing saves it as the totals line.
        DataGridView2.Rows.Add()
        If (English) Then
            DataGridView2.Item(0, 0).Value = "Selected Sum"
        Else
            DataGridView2.Item(0, 0).Value = "選択の再合計"
        End If
        DataGridView2.Item(1, 0).Value = timeText
        DataGridView2.Item(2, 0).Value = Format(ZstrokeA, "0")
        DataGridView2.Item(3, 0).Value = Format(ZminA, "0")
        DataGridView2.Item(4, 0).Value = Format(ZmaxA, "0")
        DataGridView2.Item(5, 0).Value = Format(XstrokeA, "0")
        DataGridView2.Item(6, 0).Value = Format(XminA, "0")
        DataGridView2.Item(7, 0).Value = Format(XmaxA, "0")
        DataGridView2.Item(8, 0).Value = Format(YstrokeA, "0")
        DataGridView2.Item(9, 0).Value = Format(YminA, "0")
        DataGridView2.Item(10, 0).Value = Format(YmaxA, "0")
        If (English) Then
            btnExe.Text = "START"
            MsgBox("Finished !")
        Else
            btnExe.Text = "実行"
            MsgBox("完了！")
        End If

    End Sub

    ''' <summary>
    ''' analysis returns False after a message when the folder text is empty, when any listed file
    ''' is missing, or when no rows are listed. On success it has set DirName, the unit values, and
    ''' Sentaku, FileN and Num for the listed rows.
    ''' </summary>
    Private Function analysis() As Boolean
        Dim a As Integer
        Dim DataN As String

        If (txtDir.Text = "") Then
            If (English) Then
                MessageBox.Show("Ther is not a Subprogram.  ", "Confirmation")
            Else
                MessageBox.Show("読込フォルダーがありません。", "確認")
            End If
            Return False
        End If


        DirName = txtDir.Text

        ' The mapping is rbn1 → 1.0, rbn1000 → 0.001 and rbn100 → 0.01. If no radio button is
        ' checked, Tani and TanniX keep their previous values.
        If (rbn1.Checked = True) Then
            Tani = 1
            TanniX = 1.0#
        ElseIf (rbn1000.Checked = True) Then
            Tani = 2
            TanniX = 0.001
        ElseIf (rbn100.Checked = True) Then
            Tani = 3
            TanniX = 0.01
        End If
        NcTani = TanniX

        ' Num ends as the count of consecutive named rows before the first empty name. For rows
        ' "A", "B" and a blank row, it becomes 2.
        Num = 0
        Num2 = DataGridView1.RowCount

        For a = 0 To Num2 - 1
            ' Sentaku and FileN are written before the empty-name test, so the slot of the
            ' stopping row is also overwritten.
            Sentaku(a) = DataGridView1.Item(0, a).Value
            FileN(a) = DataGridView1.Item(1, a).Value
            If (FileN(a) = "") Then
                Exit For
            End If
            DataN = DirName & "\" & FileN(a)
            ' Every listed file must exist, ticked or not. The first missing one stops START
            ' entirely.
            If System.IO.File.Exists(DataN) = False Then
                If (English) Then
                    MessageBox.Show("Ther is not a File.  " & DataN, "Confirmation")
                Else
                    MessageBox.Show("ファイルがありません。" & DataN, "確認")
                End If
                Return False
            End If

            Num = a + 1
        Next

        If (Num = 0) Then
            If (English) Then
                MsgBox("There is no File.", MsgBoxStyle.OkOnly, "Error!")
            Else
                MsgBox("ファイルがありません。", MsgBoxStyle.OkOnly, "エラー！")
            End If
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' TIME checks the current row's file, sets the unit values, and opens FormNcTime only if
    ''' GetNcTime reports no error. It builds the path from the shared DirName, not from txtDir.
    ''' </summary>
    Private Sub btnTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTime.Click
        Dim DirNcFile As String
        Dim NcFile As String
        Dim Fform As FormNcTime
        Fform = New FormNcTime()

        ' An empty name produces the folder path with a trailing "\", which File.Exists reports as
        ' not a file, so the handler stops with the message.
        NcFile = DataGridView1.CurrentRow.Cells(1).Value
        DirNcFile = DirName & "\" & NcFile
        If System.IO.File.Exists(DirNcFile) = False Then
            If (English) Then
                MessageBox.Show("There is no File.", "Confirmation")
            Else
                MessageBox.Show("ファイル名が存在しません。", "確認")
            End If
            Exit Sub
        End If

        If (rbn1.Checked = True) Then
            Tani = 1
            TanniX = 1.0#
        ElseIf (rbn1000.Checked = True) Then
            Tani = 2
            TanniX = 0.001
        ElseIf (rbn100.Checked = True) Then
            Tani = 3
            TanniX = 0.01
        End If
        NcTani = TanniX

        If (GetNcTime(DirNcFile) = 1) Then
            If (English) Then
                MessageBox.Show("Ther is an Error. and Can't Excecute.", "Confirmation")
            Else
                MessageBox.Show("エラーがあるので実行できません。", "確認")
            End If
            Exit Sub
        End If

        Fform.LblFile.Text = NcFile
        Fform.ShowDialog()

    End Sub

    ''' <summary>
    ''' DISPLAY plots the current row's file. It runs ncplotX with the chosen unit and opens
    ''' FormGraphProAra only when ncplotX does not return 1.
    ''' </summary>
    Private Sub btnDispSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisp.Click
        Dim DirNcFile As String
        Dim NcFile As String
        Dim Fform As FormGraphProAra
        Fform = New FormGraphProAra()

        NcFile = DataGridView1.CurrentRow.Cells(1).Value
        DirNcFile = DirName & "\" & NcFile
        If System.IO.File.Exists(DirNcFile) = False Then
            If (English) Then
                MessageBox.Show("There is no File." + DirNcFile, "Confirmation")
            Else
                MessageBox.Show("ファイルが存在しません。" + DirNcFile, "確認")
            End If
            Exit Sub
        End If
        If (English) Then
            btnDisp.Text = "** CALC **"
        Else
            btnDisp.Text = "**計算中**"
        End If
        System.Threading.Thread.Sleep(500)
        System.Windows.Forms.Application.DoEvents()

        If (rbn1.Checked = True) Then
            Tani = 1
            TanniX = 1.0#
        ElseIf (rbn1000.Checked = True) Then
            Tani = 2
            TanniX = 0.001
        ElseIf (rbn100.Checked = True) Then
            Tani = 3
            TanniX = 0.01
        End If

        ' The button caption is restored on both the error path and the success path before the
        ' handler exits or shows the graph.
        If (ncplotX(TanniX, DirNcFile) = 1) Then
            If (English) Then
                MessageBox.Show("There is an Error. and Can't Display.", "Confirmation")
                btnDisp.Text = "DISPLAY"
            Else
                MessageBox.Show("エラーがあるので描画できません。", "確認")
                btnDisp.Text = "ＮＣ表示"
            End If
            Exit Sub
        End If

        If (English) Then
            btnDisp.Text = "DISPLAY"
        Else
            btnDisp.Text = "ＮＣ表示"
        End If

        Fform.ShowDialog()


    End Sub

    ''' <summary>
    ''' The command is UseEditor, a space, and the quoted full path. For example, UseEditor
    ''' "notepad.exe", DirName "C:\NC" and file "A.nc" give notepad.exe "C:\NC\A.nc". The quotes
    ''' keep a path with spaces as one argument, and Shell returns without waiting for the editor to
    ''' exit.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim Edicom As String
        Dim NcFile As String

        NcFile = DataGridView1.CurrentRow.Cells(1).Value
        Edicom = UseEditor & " " & Chr(34) & _
            DirName & IO.Path.DirectorySeparatorChar & NcFile & Chr(34) & " "
        Shell(Edicom, AppWinStyle.NormalFocus, False)

    End Sub

    ''' <summary>
    ''' CStr(Nothing) is "", so the blank row at the end stops the loop before it can be ticked.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim a As Integer

        Num2 = DataGridView1.RowCount

        For a = 0 To Num2 - 1
            If (CStr(DataGridView1.Item(1, a).Value) = "") Then
                Exit For
            End If
            DataGridView1.Item(0, a).Value = True
        Next

    End Sub

    Private Sub btnNoSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoSelect.Click
        Dim a As Integer

        Num2 = DataGridView1.RowCount

        For a = 0 To Num2 - 1
            If (CStr(DataGridView1.Item(1, a).Value) = "") Then
                Exit For
            End If
            DataGridView1.Item(0, a).Value = False
        Next

    End Sub


    ''' <summary>
    ''' New Total re-sums the values stored by the last START, using the current ticks, without
    ''' reading any file. It refuses to run when a ticked row has no stored result.
    ''' </summary>
    Private Sub btnSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSum.Click
        Dim timeText As String = " "
        Dim a, b, c, sec As Integer
        Dim d As Double
        Dim s As Boolean
        Dim NcFile As String


        Num2 = DataGridView1.RowCount

        For a = 0 To Num2 - 1
            s = DataGridView1.Item(0, a).Value
            NcFile = DataGridView1.Item(1, a).Value
            If (NcFile = "") Then
                Exit For
            End If
            Sentaku(a) = s

            ' Rows added by FILE SELECT keep Zstroke 0 until START fills them, so ticking one of
            ' them asks for START again. The same test also triggers for any ticked row whose
            ' computed Z stroke is exactly 0.
            If (s = True And Zstroke(a) = 0.0#) Then
                If (English) Then
                    MessageBox.Show("Start once more.", "Confirmation")
                Else
                    MessageBox.Show("もう一度「実行」をしてください。", "確認")
                End If
                Exit Sub
            End If

        Next


        DataGridView2.Rows.Clear()
        KTimeA = 0.0#
        ZminA = 10000.0#
        ZmaxA = -10000.0#
        XminA = 10000.0#
        XmaxA = -10000.0#
        YminA = 10000.0#
        YmaxA = -10000.0#
        ' This loop runs to Num, which the last START or FILE SELECT set. Sentaku was refreshed
        ' above only for the rows before the first empty name.
        For a = 0 To Num - 1
            If (Sentaku(a) = True) Then
                KTimeA = KTimeA + KTime(a)

                If (ZminA > Zmin(a)) Then
                    ZminA = Zmin(a)
                End If
                If (ZmaxA < Zmax(a)) Then
                    ZmaxA = Zmax(a)
                End If
                If (XminA > Xmin(a)) Then
                    XminA = Xmin(a)
                End If
                If (XmaxA < Xmax(a)) Then
                    XmaxA = Xmax(a)
                End If
                If (YminA > Ymin(a)) Then
                    YminA = Ymin(a)
                End If
                If (YmaxA < Ymax(a)) Then
                    YmaxA = Ymax(a)
                End If
            End If
        Next

        ZstrokeA = ZmaxA - ZminA
        XstrokeA = XmaxA - XminA
        YstrokeA = YmaxA - YminA

        If (CInt(KTimeA) >= 3600) Then
            c = CInt(Fix(CInt(KTimeA) / 3600.0#))
            d = CInt(KTimeA) - (c * 3600.0#)
        Else
            c = 0
            d = CInt(KTimeA)
        End If
        If (d >= 60) Then
            b = CInt(Fix(d / 60))
            sec = CInt(d - (b * 60))
        Else
            b = 0
            sec = CInt(d)
        End If
        If (English) Then
            timeText = Format(c, "00") & "H " & Format(b, "00") & "M " & Format(sec, "00") & "S "
        Else
            timeText = Format(c, "00") & "時間" & Format(b, "00") & "分" & Format(sec, "00") & "秒"
        End If

        DataGridView2.Rows.Add()
        If (English) Then
            DataGridView2.Item(0, 0).Value = "Selected Sum"
        Else
            DataGridView2.Item(0, 0).Value = "選択の再合計"
        End If
        DataGridView2.Item(1, 0).Value = timeText
        DataGridView2.Item(2, 0).Value = Format(ZstrokeA, "0")
        DataGridView2.Item(3, 0).Value = Format(ZminA, "0")
        DataGridView2.Item(4, 0).Value = Format(ZmaxA, "0")
        DataGridView2.Item(5, 0).Value = Format(XstrokeA, "0")
        DataGridView2.Item(6, 0).Value = Format(XminA, "0")
        DataGridView2.Item(7, 0).Value = Format(XmaxA, "0")
        DataGridView2.Item(8, 0).Value = Format(YstrokeA, "0")
        DataGridView2.Item(9, 0).Value = Format(YminA, "0")
        DataGridView2.Item(10, 0).Value = Format(YmaxA, "0")

    End Sub

    ''' <summary>
    ''' All Display first checks that every ticked file exists, so nothing is written if one is
    ''' missing. It then rewrites File20 in the startup folder, runs ncplotY once for each ticked
    ''' file with SSrx opened on that file, and shows FormGraphAllColor.
    ''' </summary>
    Private Sub btnDispAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispAll.Click

        Dim DirNcFile, NcFile As String
        Dim Fform As FormGraphAllColor
        Dim s As Boolean
        Dim a, k As Integer

        Fform = New FormGraphAllColor()

        If (English) Then
            btnDispAll.Text = "** CALC **"
        Else
            btnDispAll.Text = "**計算中**"
        End If
        System.Threading.Thread.Sleep(500)
        System.Windows.Forms.Application.DoEvents()

        Num2 = DataGridView1.RowCount

        For a = 0 To Num2 - 1
            s = DataGridView1.Item(0, a).Value
            NcFile = DataGridView1.Item(1, a).Value
            If (NcFile = "") Then
                Exit For
            End If
            If (s = True) Then
                DirNcFile = DirName & "\" & NcFile
                If System.IO.File.Exists(DirNcFile) = False Then
                    If (English) Then
                        MessageBox.Show("There is no File." + DirNcFile, "Confirmation")
                    Else
                        MessageBox.Show("ファイルが存在しません。" + DirNcFile, "確認")
                    End If
                    If (English) Then
                        btnDispAll.Text = "All Display"
                    Else
                        btnDispAll.Text = "選択ＮＣ表示"
                    End If
                    Exit Sub
                End If

            End If
        Next

        If (rbn1.Checked = True) Then
            Tani = 1
            TanniX = 1.0#
        ElseIf (rbn1000.Checked = True) Then
            Tani = 2
            TanniX = 0.001
        ElseIf (rbn100.Checked = True) Then
            Tani = 3
            TanniX = 0.01
        End If

        ' Ssw and SSrx are shared streams, and they must be open around each ncplotY call. This
        ' StreamWriter constructor overwrites any earlier File20.
        Ssw = New StreamWriter(Curdr & "\File20")

        ' Area1 is cleared once before the loop, not once per file.
        Area1.clear()

        ' k cycles through the color indices. With NcColorNo = 3, the ticked files get 0, 1, 2, 0,
        ' 1 and so on, each written after a "1010" line. If NcColorNo is 0, k wraps to 0 every
        ' time.
        k = -1
        For a = 0 To Num2 - 1
            s = DataGridView1.Item(0, a).Value
            NcFile = DataGridView1.Item(1, a).Value
            If (NcFile = "") Then
                Exit For
            End If
            If (s = True) Then
                DirNcFile = DirName & "\" & NcFile
                SSrx = New StreamReader(DirNcFile)

                Ssw.WriteLine("1010")
                k = k + 1
                If (k > NcColorNo - 1) Then
                    k = 0
                End If
                Ssw.WriteLine(k.ToString())

                If (ncplotY(TanniX) = 1) Then
                    If (English) Then
                        MessageBox.Show("There is an Error. and Can't Display.", "Confirmation")
                    Else
                        MessageBox.Show("エラーがあるので描画できません。", "確認")
                    End If
                    If (English) Then
                        btnDispAll.Text = "All Display"
                    Else
                        btnDispAll.Text = "選択ＮＣ表示"
                    End If
                    ' Both streams are closed before the early exit, so File20 and the NC file are
                    ' not left open.
                    SSrx.Close()
                    Ssw.Close()
                    Exit Sub
                End If
                SSrx.Close()
            End If
        Next


        Ssw.Close()

        If (English) Then
            btnDispAll.Text = "All Display"
        Else
            btnDispAll.Text = "選択ＮＣ表示"
        End If
        Fform.ShowDialog()

    End Sub

    Private Sub btnColor_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles btnColor.Click

        Dim Fform As FormColor
        Fform = New FormColor()

        Fform.ShowDialog()


    End Sub

    Private Sub btnSet_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles btnSet.Click

        Dim Fform As FormSet
        Fform = New FormSet()

        Fform.ShowDialog()
        ' The settings dialog is disposed right after it closes, since the form object is not used
        ' again here.
        Fform.Dispose()


    End Sub

End Class
