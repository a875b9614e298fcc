' Drives the forms as a person would: a temporary program folder, clicks, and message boxes
' that the test closes itself.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module FormDriver

    ' A new empty folder made the program's folder (modCommon1.BasePath).
    Function NewBasePath() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        modCommon1.BasePath = folder
        Return folder
    End Function

    ' Clicks the button; a message box that the click shows is closed, and its caption returned
    ' ("" when none showed).
    Function ClickClosingMessage(ByVal button As Button) As String
        Dim caption As String = ""
        Dim owner As Form = button.FindForm()
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If f IsNot owner Then
                        caption = f.Text
                        f.Close()
                    End If
                Next
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Return caption
    End Function

End Module
