' The tool list of tools.ini, the Add Tool window, Compile Selected Into Addon and the Clear buttons,
' in a copy of stubs/modtools
Public Class ToolTests
    Implements IDisposable

    Private ReadOnly dir As String = CopyModTools()
    Private main As Form1

    ''' <summary>
    ''' tools.ini is written before Form1 is created, since the form reads it when shown. Nothing
    ''' keeps the copy's own tools.ini, which holds only the Log Tool line.
    ''' </summary>
    Private Sub Start(Optional tools As String = Nothing)
        If tools IsNot Nothing Then File.WriteAllText("tools.ini", tools)
        main = New Form1
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
    End Sub

    ' Clicks a button that shows a message box, and closes the message box.
    Private Sub ClickThroughMessageBox(button As Button)
        ' The forms open before the click are recorded, so the timer closes only the message box
        ' that the click opens. PerformClick stays blocked until the box closes. The box's modal
        ' loop still pumps messages, so Tick fires and closes it.
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Except(before).ToList()
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            button.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ReadingToolsIniStopsAtLineWithoutSeparators()
        ' The broken line has neither # nor ;, so reading stops there. Two is never listed, and an
        ' ERROR is logged.
        Start("One#one.bat;" & vbCrLf & "broken" & vbCrLf & "Two#two.bat;" & vbCrLf)
        Assert.Equal({"One"}, main.Tools_CB.Items.Cast(Of String))
        Assert.Contains("ERROR", main.OutputLog_RTB.Text)
    End Sub

    <Fact>
    Public Sub AddingToolAppendsItsLineAndReloadsTheList()
        Start()
        main.Button9.PerformClick()
        Dim add = Application.OpenForms.OfType(Of NewTool).Single()
        ' With no name given, the first save leaves tools.ini unchanged and keeps the window open.
        add.Path_TB.Text = "new.bat"
        ClickThroughMessageBox(add.Button2)
        Assert.Equal({"Log Tool#tool.bat;"}, File.ReadAllLines("tools.ini"))
        Assert.True(add.Visible)

        ' Once a name is given, the line is appended in name#path; form, the window is disposed
        ' and the list reloads.
        add.Name_TB.Text = "New Tool"
        ClickThroughMessageBox(add.Button2)
        Assert.Equal({"Log Tool#tool.bat;", "New Tool#new.bat;"}, File.ReadAllLines("tools.ini"))
        Assert.True(add.IsDisposed)
        Assert.Equal({"Log Tool", "New Tool"}, main.Tools_CB.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub OpeningToolRunsItsPath()
        Start()
        main.Tools_CB.Text = "Log Tool"
        main.Button7.PerformClick()
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(dir, "tool.log"))))
        Assert.DoesNotContain("ERROR", main.OutputLog_RTB.Text)

        ' A name typed into the box but not found in tools.ini logs an ERROR instead of running
        ' anything.
        main.Tools_CB.Text = "Typed Tool"
        main.Button7.PerformClick()
        Assert.Contains("ERROR", main.OutputLog_RTB.Text)
    End Sub

    <Fact>
    Public Sub DeletingToolRemovesOnlyItsLine()
        ' Deleting Two must keep the other lines in their order.
        Start("One#one.bat;" & vbCrLf & "Two#two.bat;" & vbCrLf & "Three#three.bat;" & vbCrLf)
        main.Tools_CB.Text = "Two"
        main.Button8.PerformClick()
        Assert.Equal({"One#one.bat;", "Three#three.bat;"}, File.ReadAllLines("tools.ini"))
        Assert.Equal({"One", "Three"}, main.Tools_CB.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub CompilingTwiceCopiesWhatIsCheckedEachTime()
        ' These paths are relative to the copy. rep's common.lvl holds its own path as its
        ' content, so the test can tell which common.lvl reached the addon.
        For Each lvl In {"BFBuilder/DataABC/_LVL_PC/ABC.lvl", "InterfaceBuilder/_LVL_PC/common.lvl", "SideBuilder/rep/_LVL_PC/rep.lvl", "SideBuilder/imp/_LVL_PC/imp.lvl", "SideBuilder/rep/_LVL_PC/common.lvl"}
            Directory.CreateDirectory(Path.GetDirectoryName(lvl))
            File.WriteAllText(lvl, lvl)
        Next
        Start()
        Dim addon = Path.Combine(dir, "Addon/ABC")
        main.Button10.PerformClick()
        Assert.True(File.Exists(Path.Combine(addon, "data/_LVL_PC/imp.lvl")))
        ' The side's common.lvl takes the place of InterfaceBuilder's, since the file holds the
        ' side's path.
        Assert.Equal("SideBuilder/rep/_LVL_PC/common.lvl", File.ReadAllText(Path.Combine(addon, "data/_LVL_PC/common.lvl")))

        ' With Interface and imp unchecked, the second compile must leave only ABC, common and rep
        ' in the addon. imp.lvl from the first run must not remain.
        main.Compile_CBL.SetItemChecked(main.Compile_CBL.Items.IndexOf("Interface"), False)
        main.Compile_CBL.SetItemChecked(main.Compile_CBL.Items.IndexOf("imp"), False)
        main.Button10.PerformClick()
        Assert.DoesNotContain("ERROR", main.OutputLog_RTB.Text)
        Assert.Equal({"ABC.lvl", "common.lvl", "rep.lvl"}, Directory.GetFiles(Path.Combine(addon, "data/_LVL_PC")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        ' addme.script is copied unchanged from BFBuilder/Addon/ABC.
        Assert.Equal(File.ReadAllText("BFBuilder/Addon/ABC/addme.script"), File.ReadAllText(Path.Combine(addon, "addme.script")))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheLogAndAnOutputWindow()
        Start()
        main.Button9.PerformClick()
        main.OutputLogClear_BT.PerformClick()
        Assert.Equal("", main.OutputLog_RTB.Text)

        ' This window is made directly instead of by a script, to test its Clear button alone.
        Dim output As New OutputWindow
        output.Show()
        output.Output_RTB.AppendText("line" & Environment.NewLine)
        output.ClearOutput_BT.PerformClick()
        Assert.Equal("", output.Output_RTB.Text)
    End Sub

End Class
