Imports System.IO.Ports

Public Class Trend

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.Hide()
        Grafici.Show()
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        Me.Hide()
    End Sub
End Class
