''' <summary>
''' Clicking Button1 runs Button1_Click, which calls this class's Close method.
''' </summary>
Public Class TestFilterBox
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
