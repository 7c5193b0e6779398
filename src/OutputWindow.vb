Public Class OutputWindow

    ''' <summary>
    ''' Setting Text empties the whole box, formatting included.
    ''' </summary>
    Private Sub ClearOutput_BT_Click(sender As Object, e As EventArgs) Handles ClearOutput_BT.Click
        Output_RTB.Text = ""
    End Sub
End Class
