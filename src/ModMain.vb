Module ModMain
    ''' <summary>
    ''' The start: captions are English unless the UI language is Japanese, and the main window
    ''' opens only after the licence check passes.
    ''' </summary>
    Public Sub Main()
        English = (Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName <> "ja")
        If UserCheckRight() = False Then
            Return
        End If
        Application.Run(New FormMainNC2())
    End Sub
End Module
