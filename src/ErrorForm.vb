''' <summary>Says that the update server could not be reached.</summary>
Public Class ErrorForm
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
