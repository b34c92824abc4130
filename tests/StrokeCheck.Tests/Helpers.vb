Imports StrokeCheck

' The windows share module state, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Deals with each modal window (message box or dialog) that opens on this thread while it lives,
''' the newest first: act may deal with it and return True, else it is closed. Closed keeps what
''' was seen: a message box's text (held by Mono's message box form), or else the window's class.
''' Mono fires no tick while one runs, so the work is posted to the window's own loop, where a
''' window that it opens in turn is dealt with too.
''' </summary>
Friend Class ModalCloser
    Implements IDisposable
    Private ReadOnly ticker As New Timer With {.Interval = 50}
    Private ReadOnly busy As New HashSet(Of Form)
    Public ReadOnly Closed As New List(Of String)

    Public Sub New(Optional ByVal act As Func(Of Form, Boolean) = Nothing)
        AddHandler ticker.Tick,
            Sub()
                Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(w) w.Modal And Not busy.Contains(w))
                If f Is Nothing Then
                    Return
                End If
                busy.Add(f)
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Closed.Add(If(text Is Nothing, f.GetType().Name, CStr(text.GetValue(f))))
                f.BeginInvoke(Sub()
                                  Try
                                      If act Is Nothing OrElse Not act(f) Then
                                          f.Close()
                                      End If
                                  Finally
                                      busy.Remove(f)
                                  End Try
                              End Sub)
            End Sub
        ticker.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class

Friend Module Helpers
    ' a.nc: rapids 0.3 s + 0.33 s, feeds 55 mm + 100 mm at F100 = 93 s, 93.63 s in all.
    Public Const FileA As String = "%" & vbLf & "O0001" & vbLf & "N1 G90 G00 X0. Y0. Z50." & vbLf &
        "G01 Z-5. F100" & vbLf & "X100." & vbLf & "G00 Z50." & vbLf & "%"
    ' b.nc: rapid 0.12 s, feeds 10 mm + 30 mm at F200 = 12 s, 12.12 s in all.
    Public Const FileB As String = "G00 X-20. Y10. Z10." & vbLf & "G01 Z0. F200" & vbLf & "Y40." & vbLf

    ''' <summary>
    ''' Writes NC files into a new folder, whose name has a blank, and gives the folder.
    ''' </summary>
    Public Function NcFolder(ParamArray files() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "stroke check " & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For i As Integer = 0 To files.Length - 1 Step 2
            File.WriteAllText(Path.Combine(dir, files(i)), files(i + 1))
        Next
        Return dir
    End Function

    ''' <summary>
    ''' Opens the main window as the start does behind the licence check, with no settings files
    ''' from an earlier run, the plain speeds and English captions.
    ''' </summary>
    Public Function OpenMain() As FormMainNC2
        File.Delete(Path.Combine(Application.StartupPath, "StrokeCheck.ini"))
        File.Delete(Path.Combine(Application.StartupPath, "NcColor.ini"))
        English = True
        FastX = 10000 : FastY = 10000 : FastZ = 10000
        G00Hosei = 0 : G01Hosei = 0
        Dim f As New FormMainNC2()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Lists the files ticked in the file grid, as FILE SELECT leaves them, with the unit 1/1.
    ''' </summary>
    Public Sub ListFiles(ByVal f As FormMainNC2, ByVal dir As String, ParamArray names() As String)
        f.DataGridView1.Rows.Clear()
        f.txtDir.Text = dir
        DirName = dir
        f.rbn1.Checked = True
        For a As Integer = 0 To names.Length - 1
            f.DataGridView1.Rows.Add()
            f.DataGridView1.Item(0, a).Value = True
            f.DataGridView1.Item(1, a).Value = names(a)
        Next
    End Sub

    ''' <summary>
    ''' Clicks the button of a window, found by its caption.
    ''' </summary>
    Public Sub Press(ByVal w As Control, ByVal caption As String)
        CType(w.Controls.Cast(Of Control).First(Function(c) TypeOf c Is Button And c.Text = caption), Button).PerformClick()
    End Sub

    Public Function Cells(ByVal grid As DataGridView, ByVal row As Integer, ByVal first As Integer, ByVal last As Integer) As String
        Return String.Join(" ", Enumerable.Range(first, last - first + 1).Select(Function(c) CStr(grid.Item(c, row).Value)))
    End Function
End Module
