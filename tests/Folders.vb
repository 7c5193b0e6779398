' The tests change the working directory, the folder that the program reads, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Folders

    ' Makes a new empty temporary folder the working directory.
    Function NewFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Directory.SetCurrentDirectory(dir)
        Return dir
    End Function

    ' Makes a new temporary copy of stubs/modtools the working directory.
    Function CopyModTools() As String
        Dim dir = NewFolder()
        My.Computer.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/modtools"), dir)
        Return dir
    End Function

    ' Lets the forms handle their messages until the condition holds or the time is up.
    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim ends = Date.Now.AddSeconds(seconds)
        While Not condition() And Date.Now < ends
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ' The Output windows that are open, oldest first.
    Function OutputWindows() As List(Of OutputWindow)
        Return Application.OpenForms.OfType(Of OutputWindow).ToList()
    End Function

    ' Lets a script's process end and its Exited event be handled, then closes every window.
    Sub CloseForms()
        WaitFor(Function() False, 2)
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            form.Close()
        Next
    End Sub

End Module
