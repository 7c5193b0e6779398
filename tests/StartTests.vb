''' <summary>
''' Checks what Form1 lists when it is shown, each test in a fresh temporary folder that NewFolder
''' makes the working directory, so the BFBuilder, SideBuilder and tools.ini entries made here are
''' all the form can find. The tests build the folders first and only then create and show Form1,
''' because the lists are read when the form is shown. The last test needs only a working folder, so
''' it copies stubs/modtools and checks that the About window opens from the Help menu.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ListsModsSidesAndTools()
        NewFolder()
        ' Data, DataTEMPLATE, DataMod1 and DataMod2 must not be listed as mods. Only ABC and XYZ
        ' are. The lists are sorted before comparing, because folder order is not fixed.
        For Each name In {"Data", "DataMod1", "DataMod2", "DataTEMPLATE", "DataABC", "DataXYZ"}
            Directory.CreateDirectory(Path.Combine("BFBuilder", name))
        Next
        Directory.CreateDirectory(Path.Combine("SideBuilder", "rep"))
        Directory.CreateDirectory(Path.Combine("SideBuilder", "imp"))
        ' Each tools.ini line is a name, then #, then a path ending in ;.
        File.WriteAllText("tools.ini", "One#one.bat;" & vbCrLf & "Two#two.bat;" & vbCrLf)

        Using main As New Form1
            main.Show()
            Assert.Equal({"ABC", "XYZ"}, main.ModID_CB.Items.Cast(Of String).OrderBy(Function(s) s))
            Assert.Equal({"imp", "rep"}, main.SideBuilder_CLB.Items.Cast(Of String).OrderBy(Function(s) s))
            Dim compile = main.Compile_CBL.Items.Cast(Of String).ToList()
            ' The compile list holds three fixed entries, then the sides.
            Assert.Equal({"BF Builder", "Interface", "Addme"}, compile.Take(3))
            Assert.Equal({"imp", "rep"}, compile.Skip(3).OrderBy(Function(s) s))
            ' Five is the three fixed entries plus both sides, so every entry starts checked.
            Assert.Equal(5, main.Compile_CBL.CheckedItems.Count)
            Assert.Equal({"One", "Two"}, main.Tools_CB.Items.Cast(Of String))
            Assert.DoesNotContain("ERROR", main.OutputLog_RTB.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoModFolderStillListsSidesAndTools()
        NewFolder()
        Directory.CreateDirectory(Path.Combine("BFBuilder", "Data"))
        Directory.CreateDirectory(Path.Combine("SideBuilder", "rep"))
        File.WriteAllText("tools.ini", "One#one.bat;" & vbCrLf)
        Using main As New Form1
            main.Show()
            Assert.Empty(main.ModID_CB.Items)
            Assert.Equal({"rep"}, main.SideBuilder_CLB.Items.Cast(Of String))
            ' Even with no mod folder, the three fixed entries and the one side, four in all,
            ' start checked.
            Assert.Equal(4, main.Compile_CBL.CheckedItems.Count)
            Assert.Equal({"One"}, main.Tools_CB.Items.Cast(Of String))
            Assert.DoesNotContain("ERROR", main.OutputLog_RTB.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutOpensAbout()
        CopyModTools()
        Using main As New Form1
            main.Show()
            main.AboutToolStripMenuItem.PerformClick()
            Dim about = Application.OpenForms.OfType(Of About).Single()
            Assert.Equal("About", about.Text)
            about.Close()
        End Using
    End Sub

End Class
