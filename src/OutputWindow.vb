Public Class OutputWindow

    ''' <summary>
    ''' Wired to ClearOutput_BT; setting Text empties the whole box, formatting included.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ClearOutput_BT.Click
        Output_RTB.Text = ""
    End Sub
End Class
