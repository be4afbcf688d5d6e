''' <summary>
''' Hides itself when ButtonX2 is clicked and sets impostazioni.Enabled to True.
''' </summary>
Public Class Licenza

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.Hide()
        impostazioni.Enabled = True
    End Sub
End Class
