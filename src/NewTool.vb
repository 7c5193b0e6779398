''' <summary>
''' Collects a tool name and a file path, picked through a dialog filtered to .exe, .bat or all
''' files, and appends them to tools.ini as a line such as "Build#C:\b.bat;" plus CRLF. Both fields
''' must be non-empty. The whole file is read and rewritten. If tools.ini is missing from the
''' working directory, ReadAllText throws and the error shows while the form stays open.
''' </summary>
Public Class NewTool

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "Exe Files (*.exe)|*.exe|Bat Files (*.bat)|*.bat|All Files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Path_TB.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Path_TB.Text <> "" And Name_TB.Text <> "" Then
            Try
                Dim ToolsIniText As String = IO.File.ReadAllText("tools.ini")
                Dim ToolEntry As String = Name_TB.Text
                ToolEntry += "#"
                ToolEntry += Path_TB.Text
                ToolEntry += ";" & vbCrLf
                IO.File.WriteAllText("tools.ini", ToolsIniText + ToolEntry)
                MsgBox("Tool added!")
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            MsgBox("You can't leave any fields blank!")
        End If

    End Sub
End Class
