Imports StrokeCheck

' The windows share module state, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Closes every modal window (message box or dialog) that opens on this thread while it lives,
''' after handing it to look, and keeps what it closed: a message box's text (held by Mono's
''' message box form), or else the window's class name.
''' </summary>
Friend Class ModalCloser
    Implements IDisposable
    Private ReadOnly ticker As New Timer With {.Interval = 50}
    Public ReadOnly Closed As New List(Of String)

    Public Sub New(Optional ByVal look As Action(Of Form) = Nothing)
        AddHandler ticker.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Modal Then
                        Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        Closed.Add(If(text Is Nothing, f.GetType().Name, CStr(text.GetValue(f))))
                        look?.Invoke(f)
                        f.Close()
                    End If
                Next
            End Sub
        ticker.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class

Friend Module Helpers
    ''' <summary>
    ''' Writes NC files into a new folder and gives the folder.
    ''' </summary>
    Public Function NcFolder(ParamArray files() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "strokecheck-" & Guid.NewGuid().ToString("N"))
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

    Public Function Cells(ByVal grid As DataGridView, ByVal row As Integer, ByVal first As Integer, ByVal last As Integer) As String
        Return String.Join(" ", Enumerable.Range(first, last - first + 1).Select(Function(c) CStr(grid.Item(c, row).Value)))
    End Function
End Module
