Imports StrokeCheck

''' <summary>
''' Each test clicks a FormMainNC2 window's buttons in code. The function passed to a ModalCloser
''' handles the dialogs a click opens, and Closed lists the window names and message texts in the
''' order they appeared.
''' </summary>
Public Class WindowJobTests
    <Fact>
    Public Sub FileSelect_ListsTheChosenFilesTickedWithTheirFolder()
        Dim f As FormMainNC2 = OpenMain()
        Dim dir As String = NcFolder("a.nc", FileA, "b.nc", FileB)
        f.txtDir.Text = dir
        ' The closer types both names, each in quotes, into the dialog's empty combo box and
        ' presses Open; returning True marks that window as handled.
        Using closer As New ModalCloser(
            Function(w)
                ' Mono's file dialog: the file name box, then Open.
                w.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = """a.nc"" ""b.nc"""
                Press(w, "Open")
                Return True
            End Function)
            f.btnSelect.PerformClick()
        End Using
        Assert.Equal(dir, f.txtDir.Text)
        Assert.Equal(dir, DirName)
        ' Each row should read as its tick (True) followed by its file name.
        Assert.Equal({"True a.nc", "True b.nc"}, {Cells(f.DataGridView1, 0, 0, 1), Cells(f.DataGridView1, 1, 0, 1)})
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Settings_SetChangesTheNextStart_AnEmptyFieldOrAMissingEditorKeepsTheWindowOpen()
        Dim f As FormMainNC2 = OpenMain()
        Dim dir As String = NcFolder("a.nc", FileA)
        ListFiles(f, dir, "a.nc")
        Dim editor As String = Path.Combine(dir, "a.nc")
        Dim speedsAfterEmptyField As String = ""
        Using closer As New ModalCloser(
            Function(w)
                ' The message boxes are not FormSet, so this returns False for them, yet their
                ' texts still appear in Closed below.
                Dim s As FormSet = TryCast(w, FormSet)
                If s Is Nothing Then
                    Return False
                End If
                ' SET with the last field empty, then with a missing editor, then with both right.
                Dim pass As String = s.txtG01.Text
                If pass = "" Then
                    ' On the second pass FastZ and G00Hosei still hold 10000 and 0, so the
                    ' rejected first SET changed nothing.
                    speedsAfterEmptyField = String.Join(" ", FastZ, G00Hosei)
                End If
                ' Only on the third pass does the editor point at a file that exists.
                s.txtEditor.Text = If(pass = "0.5", editor, Path.Combine(dir, "none"))
                s.txtFastZ.Text = "1000"
                s.txtG00.Text = "1"
                s.txtG01.Text = If(pass = "0", "", "0.5")
                s.btnEnd.PerformClick()
                Return True
            End Function)
            f.btnSet.PerformClick()
            f.btnExe.PerformClick()
            Assert.Equal({"FormSet", "Enter a number in each speed and time revision.", "FormSet", "There is  no Editor.", "FormSet", "Finished !"}, closer.Closed)
        End Using
        Assert.Equal("10000 0", speedsAfterEmptyField)
        Assert.Equal(editor, UseEditor)
        ' Z rapids now take 3 s and 3.3 s, plus 1 s each; the feeds 93 s, plus 0.5 s each: 102.3 s.
        Assert.Equal("00H 01M 42S ", f.DataGridView1.Item(2, 0).Value)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Edit_StartsTheEditorWithTheQuotedPathOfTheHighlightedFile()
        Dim f As FormMainNC2 = OpenMain()
        Dim dir As String = NcFolder("a.nc", FileA, "b.nc", FileB)
        ListFiles(f, dir, "a.nc", "b.nc")
        Dim args As String = Path.Combine(dir, "args.txt")
        ' The editor is a shell script that writes each argument it gets on its own line to
        ' args.txt, so the test can read back exactly what was passed; chmod makes it runnable.
        UseEditor = Path.Combine(Path.GetTempPath(), "editor-" & Guid.NewGuid().ToString("N") & ".sh")
        File.WriteAllText(UseEditor, "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" > """ & args & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & UseEditor & """").WaitForExit()
        ' Highlighting row 1 makes Edit act on b.nc rather than the first file.
        f.DataGridView1.CurrentCell = f.DataGridView1.Item(1, 1)

        f.btnEdit.PerformClick()
        Dim waited As Integer = 0
        ' The editor runs as a separate process, so the test polls every 100 ms for up to 10 s,
        ' then waits 200 ms more for printf to finish writing.
        Do While Not File.Exists(args) And waited < 10000
            Threading.Thread.Sleep(100)
            waited += 100
        Loop
        Threading.Thread.Sleep(200)
        ' A single line shows the whole path arrived as one argument.
        Assert.Equal({Path.Combine(dir, "b.nc")}, File.ReadAllLines(args))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Start_MarksTheFileWhoseTimeCantBeWorkedOut()
        Dim f As FormMainNC2 = OpenMain()
        ' c.nc's only move carries its own F100, so the first START can time it.
        Dim dir As String = NcFolder("a.nc", FileA, "b.nc", FileB, "c.nc", "G01 X5. F100")
        ListFiles(f, dir, "a.nc", "b.nc", "c.nc")
        Using closer As New ModalCloser()
            f.btnExe.PerformClick()
            ' c.nc's feed move now comes before any F: a second START must not keep its earlier time.
            File.WriteAllText(Path.Combine(dir, "c.nc"), "G01 X5.")
            f.btnExe.PerformClick()
            Assert.Equal({"Finished !", "Can't calculate time.", "Finished !"}, closer.Closed)
        End Using
        ' After the second START, c.nc shows "** ??? **" instead of keeping its earlier time.
        Assert.Equal({"00H 01M 34S ", "00H 00M 12S ", "** ??? **"}, {0, 1, 2}.Select(Function(a) CStr(f.DataGridView1.Item(2, a).Value)))
        Assert.Equal("0 5 5", Cells(f.DataGridView1, 2, 6, 8))
        ' The 1 min 46 s sum is a.nc's 94 s plus b.nc's 12 s, so the failed file adds nothing.
        Assert.Equal("Selected Sum 00H 01M 46S ", Cells(f.DataGridView2, 0, 0, 1))
        f.Dispose()
    End Sub

    ' Picks purple on the new-row line of FormColor through Mono's colour dialog, then presses one
    ' of FormColor's buttons.
    Private Shared Function PickPurpleThen(ByVal button As String) As Func(Of Form, Boolean)
        Return Function(w)
                   ' Mono's colour dialog, titled "Color", is confirmed with OK; any other window
                   ' is taken to be FormColor.
                   If w.Text = "Color" Then
                       Press(w, "OK")
                       Return True
                   End If
                   Dim fc As FormColor = CType(w, FormColor)
                   fc.ColorDialog1.Color = Color.Purple
                   ' Selecting the new-row line and calling the private DataGridView1_CellClick
                   ' handler through reflection opens the colour dialog, whose Color was already
                   ' set to purple.
                   fc.DataGridView1.CurrentCell = fc.DataGridView1.Item(1, fc.DataGridView1.RowCount - 1)
                   GetType(FormColor).GetMethod("DataGridView1_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                       Invoke(fc, {fc.DataGridView1, New DataGridViewCellEventArgs(1, fc.DataGridView1.RowCount - 1)})
                   Press(fc, button)
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub SetColor_EndKeepsAPickedColour_CancelKeepsTheOldOnes()
        Dim f As FormMainNC2 = OpenMain()
        ' Keeps the first NcColorNo colours, so both button results can be compared with them.
        Dim before As Color() = NcColor.Take(NcColorNo).ToArray()
        Using closer As New ModalCloser(PickPurpleThen("CANCEL"))
            f.btnColor.PerformClick()
        End Using
        Assert.Equal(before, NcColor.Take(NcColorNo))

        Using closer As New ModalCloser(PickPurpleThen("END"))
            f.btnColor.PerformClick()
        End Using
        ' END appends purple after the old colours, making the list one longer.
        Assert.Equal(before.Concat({Color.Purple}), NcColor.Take(NcColorNo))
        ' NcColor and NcColorNo are shared, so the count is set back for the tests that follow.
        NcColorNo = before.Length
        f.Dispose()
    End Sub

    <Fact>
    Public Sub NoSelectAndAllSelect_UntickAndTickEveryListedFile()
        Dim f As FormMainNC2 = OpenMain()
        ListFiles(f, NcFolder(), "a.nc", "b.nc")
        f.btnNoSelect.PerformClick()
        ' The third row is the grid's new-row line, whose tick cell stays Nothing.
        Assert.Equal({False, False, Nothing}, {0, 1, 2}.Select(Function(a) f.DataGridView1.Item(0, a).Value))
        f.btnSelectAll.PerformClick()
        Assert.Equal({True, True, Nothing}, {0, 1, 2}.Select(Function(a) f.DataGridView1.Item(0, a).Value))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub End_SavesFolderUnitGridsAndColours_LoadRestoresThem()
        Dim f As FormMainNC2 = OpenMain()
        Dim dir As String = NcFolder("a.nc", FileA, "b.nc", FileB)
        ListFiles(f, dir, "a.nc", "b.nc")
        Using closer As New ModalCloser()
            f.btnExe.PerformClick()
        End Using
        f.DataGridView1.Item(0, 1).Value = False
        f.rbn100.Checked = True
        ' The grids are captured after row 1 is unticked and rbn100 is chosen, so the reload must
        ' bring back these changes too.
        Dim grids As String() = {Cells(f.DataGridView1, 0, 0, 11), Cells(f.DataGridView1, 1, 0, 11), Cells(f.DataGridView2, 0, 0, 10)}
        Dim colours As Color() = {Color.FromArgb(1, 2, 3), Color.FromArgb(200, 4, 5, 6)}
        Array.Copy(colours, NcColor, 2)
        NcColorNo = 2

        f.btnEnd.PerformClick()
        Assert.True(f.IsDisposed)
        ' Changing the shared colours after END means the new window can only show the saved ones
        ' if its load reads them back.
        NcColor(0) = Color.Blue
        NcColorNo = 6
        Dim g As New FormMainNC2()
        g.Show()
        Assert.Equal(dir, g.txtDir.Text)
        Assert.True(g.rbn100.Checked)
        Assert.Equal(grids, {Cells(g.DataGridView1, 0, 0, 11), Cells(g.DataGridView1, 1, 0, 11), Cells(g.DataGridView2, 0, 0, 10)})
        Assert.Equal(colours, NcColor.Take(NcColorNo))
        g.Dispose()
    End Sub
End Class
