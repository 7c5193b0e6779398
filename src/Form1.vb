Imports System.IO

Public Class Form1

    ' Local Vars
    Public textline As String = "-------------------"

    ' Tool names and paths read from tools.ini
    Public ToolListNAME As New ArrayList()
    Public ToolListPATH As New ArrayList()


    ' When the program loads
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Start the timer
            Timer1.Start()

            ' Defines the folders within BFBuilder
            Dim BFBuilderdirectories As String() = Directory.GetDirectories("BFBuilder")

            ' Brings to defined folders for BFBuilder into the combobox
            For Each i As String In BFBuilderdirectories
                i = i.Replace(Path.DirectorySeparatorChar, "\"c)
                If i.Contains("BFBuilder\Data") Then
                    ' These folders are skipped by exact name, and every other "BFBuilder\Data..."
                    ' folder is a mod.
                    If i = "BFBuilder\Data" Then
                    ElseIf i = "BFBuilder\DataMod1" Then
                    ElseIf i = "BFBuilder\DataMod2" Then
                    ElseIf i = "BFBuilder\DataTEMPLATE" Then
                    Else
                        ' "BFBuilder\Data" is 14 characters, so "BFBuilder\DataABC" is listed as
                        ' "ABC". Contains and the skips are case-sensitive.
                        ModID_CB.Items.Add(i.Remove(0, 14))
                    End If
                End If
            Next

            ' Default ModID text
            If ModID_CB.Items.Count > 0 Then ModID_CB.Text = ModID_CB.Items.Item(0)

            ' Brings in the folders within SideBuilder
            Dim SBdirectories As String() = Directory.GetDirectories("SideBuilder")

            ' Brings to defined folders for SideBuilder into the combobox
            For Each i As String In SBdirectories
                ' "SideBuilder\" is 12 characters, so "SideBuilder\rep" is listed as "rep". Each
                ' side is also a compile choice.
                SideBuilder_CLB.Items.Add(i.Remove(0, 12))
                Compile_CBL.Items.Add(i.Remove(0, 12))
            Next

            ' Populate the tool list
            PopulateTools()

            ' Set items to checked on compile
            For i = 0 To Compile_CBL.Items.Count - 1
                ' Every compile choice starts checked, both the three fixed ones and each side.
                Compile_CBL.SetItemCheckState(i, CheckState.Checked)
            Next

        Catch ex As Exception
            OutputError(ex.Message)
        End Try
    End Sub

    ' --BF Builder-------------------------------------------------------------------------------------------------

    ' Clean folder
    Private Sub Clean_BT_Click(sender As Object, e As EventArgs) Handles Clean_BT.Click
        BFMunge("clean.bat")
    End Sub

    ' -- Chooses which bat file to run
    Private Sub BFBuilderMunge_BT_Click(sender As Object, e As EventArgs) Handles BFBuilderMunge_BT.Click
        ' Text that matches no case, such as a typed value, runs nothing.
        Select Case MungeProgram_CB.Text
            ' Handles cases for each
            ' The BFMunge cases handle combining Data with the ModID variable. Very nifty stuff
            Case "64 Bit Munge"
                BFMunge("64bitMunge.bat")

            Case "Standard Munge"
                BFMunge("Munge.bat")

            Case "Windows 7 Munge"
                BFMunge("Win7Munge.bat")

            Case "Windows 8 Munge"
                BFMunge("Win8Munge.bat")

            Case "Sound Munge"
                BFMunge("soundmunge.bat")

            Case "Sound Munge DIR"
                BFMunge("soundmungedir.bat")

        End Select
    End Sub

    ' Add the folder path to any call to this function
    Public Sub BFMunge(batchfileName)
        ' For mod "ABC" and "Munge.bat" this gives "BFBuilder\DataABC\Munge.bat".
        munge(batchfileName, "BFBuilder\Data" & ModID_CB.Text & "\" & batchfileName)
    End Sub

    ' --Misc Subs-------------------------------------------------------------------------------------------------

    ' Run this to produce error messages rather than just ignoring errors.
    Public Sub OutputError(message)
        OutputLog_RTB.AppendText(textline & vbCrLf & "ERROR:" & vbCrLf & message & vbCrLf & textline & vbCrLf)
    End Sub

    ' -- Munge Sub
    Private CurrentProcessID As Integer = -1
    Sub munge(batchfileName, batchfilePath)
        Try
            ' Establish the OutputWindow as a var
            Dim OP As OutputWindow

            ' Setup a process and process start info
            Dim p As Process
            Dim pi As ProcessStartInfo

            ' A missing script throws here, and the error goes to the log with no output window
            ' opened.
            Dim str As String = File.ReadAllText(batchfilePath)
            Dim fi As FileInfo = New FileInfo(batchfilePath)
            Dim pathLine As String = "cd " & fi.DirectoryName

            ' Sets up the processstartinfo
            pi = New ProcessStartInfo
            With pi

                ' A "cd" to the script's own folder is written into the file on disk as its first
                ' line, because the process otherwise starts in this program's working directory.
                ' The Contains check stops the line being added again on later runs.
                If Not str.Contains(pathLine) Then
                    File.WriteAllText(batchfilePath, pathLine & vbNewLine & str)
                End If

                OutputLog_RTB.AppendText(textline & vbCrLf & "Munging..." & vbCrLf & batchfilePath & vbCrLf & textline & vbCrLf)

                .FileName = fi.FullName
                ' Redirecting output requires UseShellExecute off.
                .UseShellExecute = False
                .RedirectStandardOutput = True
                .RedirectStandardError = True
                .CreateNoWindow = True
                .WindowStyle = ProcessWindowStyle.Hidden
            End With

            ' Creates a new process for every run
            p = New Process

            ' Call the proc
            With p
                .StartInfo = pi
                ' Exited is raised only with EnableRaisingEvents on, and SynchronizingObject has
                ' it raised on the form's thread.
                .EnableRaisingEvents = True
                .SynchronizingObject = Me
                .Start()
            End With

            ' Establish the Outputwindow var
            OP = New OutputWindow
            ' Each run gets its own window, which stays open after the script ends.
            OP.Show()

            ' Grab PID of current process
            CurrentProcessID = p.Id

            ' Handle the events
            AddHandler p.OutputDataReceived, Sub(sender As Object, e As DataReceivedEventArgs)

                                                 ' Nothing marks the end of the stream, and it is not
                                                 ' an empty line.
                                                 If e.Data IsNot Nothing Then
                                                     ' Invoke runs the append on the form's thread, the
                                                     ' only one that may touch the text box.
                                                     Me.Invoke(New MethodInvoker(Sub()
                                                                                     OP.Output_RTB.AppendText(e.Data & Environment.NewLine)
                                                                                     OP.Output_RTB.ScrollToCaret()
                                                                                 End Sub))
                                                 End If

                                             End Sub

            AddHandler p.ErrorDataReceived, Sub(sender As Object, e As DataReceivedEventArgs)
                                                If e.Data IsNot Nothing Then
                                                    Me.Invoke(New MethodInvoker(Sub()
                                                                                    OP.Output_RTB.AppendText(e.Data & Environment.NewLine)
                                                                                    OP.Output_RTB.ScrollToCaret()
                                                                                End Sub))
                                                End If

                                            End Sub

            AddHandler p.Exited, Sub(source As Object, ev As EventArgs)
                                     ' p is captured by this handler, so the process object is
                                     ' released once the script exits.
                                     p.Close()
                                     If (p IsNot Nothing) Then p.Dispose()
                                 End Sub

            p.BeginErrorReadLine()
            p.BeginOutputReadLine()

        Catch ex As Exception
            OutputError(ex.Message)
        End Try
    End Sub


    ' --Interface Builder-------------------------------------------------------------------------------------------------

    ' Munge interface folder
    Private Sub InterfaceMunge_BT_Click(sender As Object, e As EventArgs) Handles InterfaceMunge_BT.Click
        munge("Common.bat", "InterfaceBuilder\common.bat")
    End Sub

    ' Clears the output log
    Private Sub OutputLogClear_BT_Click(sender As Object, e As EventArgs) Handles OutputLogClear_BT.Click
        OutputLog_RTB.Text = ""
    End Sub

    ' --New Mod-------------------------------------------------------------------------------------------------

    ' Creates a new Mod
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        NewMod()
    End Sub

    ' Lets have it all consist of one sub.
    Sub NewMod()
        Try
            Dim CM As Process

            ' Creates a new process for every run
            CM = New Process

            ' Call the proc
            With CM
                .StartInfo.FileName = "BFBuilder\BFBuilderPro.bat"
                ' This runs in its own console, and its output is not captured.
                .Start()
                .Dispose()
            End With

        Catch ex As Exception
            OutputError(ex.Message)
        End Try
    End Sub

    ' Wrap the above sub inside a menustrip item
    Private Sub NewModToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewModToolStripMenuItem.Click
        NewMod()
    End Sub

    ' --Side Builder-------------------------------------------------------------------------------------------------

    ' Munges sides
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            ' Each checked side starts its own process and window without waiting. Side "rep" runs
            ' "SideBuilder\rep\munge rep.bat".
            For Each i In SideBuilder_CLB.CheckedItems
                ' Pass the side information to the munge sub
                munge("munge " & i & ".bat", "SideBuilder\" & i & "\" & "munge " & i & ".bat")

            Next
        Catch ex As Exception
            OutputError(ex.Message)
        End Try
    End Sub

    ' --Tools-------------------------------------------------------------------------------------------------

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub

    ' Populate the tool list
    Public Sub PopulateTools()
        Try
            Dim endbit As Integer
            Dim Incbit As Integer
            Dim SavedPath As String
            Dim SavedName As String

            ' Clear the combobox and listlist things
            ToolListNAME.Clear()
            ToolListPATH.Clear()
            Tools_CB.Items.Clear()

            ' Dump names
            For Each line In File.ReadLines("tools.ini")
                ' A line lacking "#" or ";", blank lines included, throws below, and the loop
                ' stops, so that line and every later one are left out of the list.
                Incbit = line.IndexOf(";") + 1
                endbit = line.IndexOf("#")
                ' Each tools.ini line is read as name, "#", path, ";". For "Editor#tools\ed.exe;"
                ' endbit is 6 and Incbit is 20, so the path becomes "tools\ed.exe" with the ";"
                ' dropped. The name keeps what is before "#" plus anything after ";".
                SavedPath = line.Remove(0, endbit + 1).Remove(Incbit - (endbit + 2), 1)
                SavedName = line.Remove(endbit, Incbit - endbit)

                Tools_CB.Items.Add(SavedName)
                ' Names and paths stay at the same index in file order, and opening and deleting a
                ' tool depend on this pairing.
                ToolListNAME.Add(SavedName)
                ToolListPATH.Add(SavedPath)
            Next

            ' An empty tools.ini throws here, after the combobox was already cleared.
            Tools_CB.Text = Tools_CB.Items.Item(0)

        Catch ex As Exception
            OutputError(ex.Message)
        End Try

    End Sub

    ' Opens the selected tool executable
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Try
            Dim CM As Process
            Dim toolIndex As Integer
            ' Creates a new process for every run
            CM = New Process

            ' Grabs the saved path in tools.ini to open the exe file from
            Dim toolPath As String
            ' IndexOf needs an exact match. With duplicate names the first one wins, and a typed
            ' name not in the list gives -1, which throws on the next line.
            toolIndex = ToolListNAME.IndexOf(Tools_CB.Text)
            toolPath = ToolListPATH.Item(toolIndex)

            With CM
                ' This starts through the shell, so any file with an associated program opens, not
                ' only executables.
                .StartInfo.FileName = toolPath
                .Start()
                .Dispose()
            End With

        Catch ex As Exception
            OutputError(ex.Message)
        End Try
        OutputLog_RTB.AppendText(textline & vbCrLf & "Opened tool." & vbCrLf & textline & vbCrLf)
    End Sub

    ' Finds and deletes the index path in the tool ini
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            Dim toolIndex As Integer
            toolIndex = ToolListNAME.IndexOf(Tools_CB.Text)
            Dim listFromFile As List(Of String) = File.ReadAllLines("tools.ini").ToList()
            ' The list index is used as the file line index, and the two agree only while every
            ' earlier line was parsed. A name not in the list gives -1 and throws here, leaving
            ' the file unchanged.
            listFromFile.RemoveAt(toolIndex)
            File.WriteAllLines("tools.ini", listFromFile)
            PopulateTools()

        Catch ex As Exception
            OutputError(ex.Message)
        End Try
        OutputLog_RTB.AppendText(textline & vbCrLf & "Deleted tool." & vbCrLf & textline & vbCrLf)
    End Sub

    ' Shows the Add Tool Window
    Private WithEvents newtoolpopup As NewTool
    Public Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Reassigning this WithEvents field unhooks the previous window, so only the latest one
        ' refreshes the list when it closes.
        newtoolpopup = New NewTool
        newtoolpopup.Show()
        OutputLog_RTB.AppendText(textline & vbCrLf & "Opened new tool menu." & vbCrLf & textline & vbCrLf)
    End Sub

    ' When the new tool window is closed, repopulate the tool list
    Private Sub newtoolpopup_Closed(sender As Object, e As EventArgs) Handles newtoolpopup.Closed
        PopulateTools()
    End Sub


    ' --Compile Addon-------------------------------------------------------------------------------------------------

    Private Sub EditLocalizationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditLocalizationToolStripMenuItem.Click
        Try
            Dim CM As Process
            CM = New Process
            ' Checks if bat exists then runs it, or if not creates the bat for you
            If File.Exists("BFBuilder\Data" & ModID_CB.Text & "\loc.bat") Then
                CM.StartInfo.FileName = "BFBuilder\Data" & ModID_CB.Text & "\loc.bat"
                CM.Start()
            Else
                ' The cd path is relative, so it resolves only from this program's working
                ' directory, which the new process inherits. "start" opens the edit script in its
                ' own window.
                IO.File.WriteAllText("BFBuilder\Data" & ModID_CB.Text & "\loc.bat", "cd BFBuilder\Data" & ModID_CB.Text & vbCrLf & "start edit_pc_addon_localize.bat")
                CM.StartInfo.FileName = "BFBuilder\Data" & ModID_CB.Text & "\loc.bat"
                CM.Start()
            End If
            CM.Dispose()

        Catch ex As Exception
            OutputError("Make sure you define which mod you are editing in the combo box!" & vbCrLf & ex.Message)
        End Try
        OutputLog_RTB.AppendText(textline & vbCrLf & "Opened localize." & textline & vbCrLf)
    End Sub

    ' This Copies selected folders into the Addon folder. It's handy.
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Try

            ' Delete the Addon Folder
            If My.Computer.FileSystem.DirectoryExists(Path.GetFullPath("Addon\" & ModID_CB.Text)) Then
                ' The old add-on folder is removed first so each compile starts empty.
                My.Computer.FileSystem.DeleteDirectory("Addon\" & ModID_CB.Text, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If

            ' Start the copy loop
            For Each i In Compile_CBL.CheckedItems
                Select Case i
                    Case "BF Builder"
                        ' Items share _LVL_PC, so a file name already copied there from an earlier
                        ' item is overwritten by a later one.
                        My.Computer.FileSystem.CopyDirectory("BFBuilder\Data" & ModID_CB.Text & "\_LVL_PC", "Addon\" & ModID_CB.Text & "\data\_LVL_PC", True)
                    Case "Interface"
                        My.Computer.FileSystem.CopyDirectory("InterfaceBuilder\_LVL_PC", "Addon\" & ModID_CB.Text & "\data\_LVL_PC", True)
                    Case "Addme"
                        My.Computer.FileSystem.CopyFile("BFBuilder\Addon\" & ModID_CB.Text & "\addme.script", "Addon\" & ModID_CB.Text & "\addme.script")
                End Select

                ' Do the sides
                For Each j In SideBuilder_CLB.Items
                    ' A checked item is copied as a side only when it equals a side name. The
                    ' three fixed items match none unless a side shares their name.
                    If i = j Then
                        My.Computer.FileSystem.CopyDirectory("SideBuilder\" & j & "\_LVL_PC", "Addon\" & ModID_CB.Text & "\data\_LVL_PC", True)
                    End If
                Next

            Next


        Catch ex As Exception
            OutputError(ex.Message)
        End Try

        OutputLog_RTB.AppendText(textline & vbCrLf & "Copied selected items to Addon!" & vbCrLf & textline & vbCrLf)
    End Sub

    ' --Help-------------------------------------------------------------------------------------------------

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim AB As About

        AB = New About
        AB.Show()

    End Sub
End Class
