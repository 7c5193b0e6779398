' The jobs that run the mod tools' scripts, in a copy of stubs/modtools
Public Class ScriptTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so every test gets its own copy.
    ''' Fields are initialized in declared order, so CopyModTools makes the copy the working
    ''' directory before Form1 is built and reads it.
    ''' </summary>
    Private ReadOnly dir As String = CopyModTools()
    Private ReadOnly main As New Form1

    ''' <summary>
    ''' Showing the form fills its lists from the working directory, and the buttons clicked below
    ''' depend on those lists.
    ''' </summary>
    Public Sub New()
        main.Show()
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test. CloseForms first pumps messages for two seconds, so
    ''' scripts still running can finish before their windows close.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
    End Sub

    ''' <summary>
    ''' Returns false if the text has not appeared within WaitFor's default ten seconds.
    ''' </summary>
    Private Function Shows(window As OutputWindow, text As String) As Boolean
        Return WaitFor(Function() window.Output_RTB.Text.Contains(text))
    End Function

    <Fact>
    Public Sub MungeRunsTheChosenProgramsScript()
        ' The text is set directly instead of an item being selected. The second test shows that
        ' text matching no known program runs nothing.
        main.MungeProgram_CB.Text = "Standard Munge"
        main.BFBuilderMunge_BT.PerformClick()
        ' Single also checks that exactly one Output window opened for the click.
        Assert.True(Shows(OutputWindows().Single(), "Standard Munge done"))
        Assert.Contains("Standard Munge of ABC", OutputWindows().Single().Output_RTB.Text)
        Assert.Contains("Munging...", main.OutputLog_RTB.Text)
        Assert.Contains("BFBuilder\DataABC\Munge.bat", main.OutputLog_RTB.Text)
        Assert.True(File.Exists(Path.Combine(dir, "BFBuilder/DataABC/_LVL_PC/ABC.lvl")))

        ' Earlier windows stay open, and OutputWindows lists them oldest first, so indexes 1 and 2
        ' are the windows opened by the second and third clicks.
        main.MungeProgram_CB.Text = "Sound Munge DIR"
        main.BFBuilderMunge_BT.PerformClick()
        Assert.True(Shows(OutputWindows()(1), "Sound Munge DIR done"))
        main.MungeProgram_CB.Text = "Standard Munge"
        main.BFBuilderMunge_BT.PerformClick()
        Assert.True(Shows(OutputWindows()(2), "Standard Munge done"))

        ' After three runs, Munge.bat must start with a cd into the copy's DataABC folder and hold
        ' only one cd line. Runs must not stack a cd line each time.
        Dim script = File.ReadAllLines(Path.Combine(dir, "BFBuilder/DataABC/Munge.bat"))
        Assert.Equal("cd " & Path.Combine(dir, "BFBuilder", "DataABC"), script(0))
        Assert.Single(script, Function(line) line.StartsWith("cd "))
        Assert.DoesNotContain("ERROR", main.OutputLog_RTB.Text)
    End Sub

    <Fact>
    Public Sub MungeProgramThatMatchesNoCaseRunsNothing()
        main.MungeProgram_CB.Text = "Typed Munge"
        main.BFBuilderMunge_BT.PerformClick()
        ' With no matching program, nothing is written to the log either.
        Assert.Empty(OutputWindows())
        Assert.Equal("", main.OutputLog_RTB.Text)
    End Sub

    <Fact>
    Public Sub MissingScriptLogsErrorAndOpensNoWindow()
        ' With its script deleted, Windows 8 Munge should log an ERROR and open no window.
        File.Delete(Path.Combine(dir, "BFBuilder/DataABC/Win8Munge.bat"))
        main.MungeProgram_CB.Text = "Windows 8 Munge"
        main.BFBuilderMunge_BT.PerformClick()
        Assert.Contains("ERROR", main.OutputLog_RTB.Text)
        Assert.Empty(OutputWindows())
    End Sub

    <Fact>
    Public Sub CleanRemovesTheMungedOutput()
        ' The output folder is created first, so Clean has something to remove.
        Directory.CreateDirectory(Path.Combine(dir, "BFBuilder/DataABC/_LVL_PC"))
        main.Clean_BT.PerformClick()
        Assert.True(Shows(OutputWindows().Single(), "Clean done"))
        Assert.False(Directory.Exists(Path.Combine(dir, "BFBuilder/DataABC/_LVL_PC")))
    End Sub

    <Fact>
    Public Sub InterfaceRunsCommonBat()
        main.InterfaceMunge_BT.PerformClick()
        Assert.True(Shows(OutputWindows().Single(), "Interface Munge done"))
        Assert.True(File.Exists(Path.Combine(dir, "InterfaceBuilder/_LVL_PC/common.lvl")))
    End Sub

    <Fact>
    Public Sub SidesRunsOnlyTheCheckedSides()
        ' Only imp is checked, so rep's output folder must never appear.
        main.SideBuilder_CLB.SetItemChecked(main.SideBuilder_CLB.Items.IndexOf("imp"), True)
        main.Button4.PerformClick()
        Assert.True(Shows(OutputWindows().Single(), "Side Munge of imp"))
        ' The .lvl file can appear after the window shows the line, so it is waited for
        ' separately.
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(dir, "SideBuilder/imp/_LVL_PC/imp.lvl"))))
        Assert.False(Directory.Exists(Path.Combine(dir, "SideBuilder/rep/_LVL_PC")))
    End Sub

    <Fact>
    Public Sub NewModStartsTheNewModTool()
        ' Each start of the tool adds one line to this log. Button3 gives the first line and the
        ' menu item the second.
        Dim log = Path.Combine(dir, "BFBuilder/BFBuilderPro.log")
        main.Button3.PerformClick()
        Assert.True(WaitFor(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length = 1))
        main.NewModToolStripMenuItem.PerformClick()
        Assert.True(WaitFor(Function() File.ReadAllLines(log).Length = 2))
    End Sub

    <Fact>
    Public Sub EditLocalizationWritesAndRunsLocBat()
        Dim loc = Path.Combine(dir, "BFBuilder/DataABC/loc.bat")
        ' The file is deleted so the first click must write loc.bat itself, with a cd path
        ' relative to the working directory.
        File.Delete(loc)
        main.EditLocalizationToolStripMenuItem.PerformClick()
        Assert.Equal({"cd BFBuilder\DataABC", "start edit_pc_addon_localize.bat"}, File.ReadAllLines(loc))

        ' A file that the program writes has no exec bit here, and a .bat file needs one to start.
        Process.Start("chmod", "+x """ & loc & """").WaitForExit()
        ' With the exec bit now set, the second click is expected to run loc.bat. localize.log
        ' appearing shows that it ran.
        main.EditLocalizationToolStripMenuItem.PerformClick()
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(dir, "BFBuilder/DataABC/localize.log"))))
    End Sub

End Class
