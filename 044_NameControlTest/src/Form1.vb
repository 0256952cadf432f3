''' <summary>
''' Clicking btnReady pops up nameControl's FirstName, Initial and LastName joined by spaces.
''' </summary>
Public Class Form1

    Private Sub btnReady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReady.Click
        MsgBox(nameControl.FirstName + " " + nameControl.Initial + " " + nameControl.LastName)
    End Sub

End Class
