Imports System.IO.Ports

Public Class impostazioni

    ' La porta resta scrivibile: un nome che GetPortNames non elenca si può digitare.
    Private Sub impostazioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        ComboBox1.Items.AddRange(SerialPort.GetPortNames())
        ComboBox1.Text = My.Settings.seriale
        TextBox1.Text = My.Settings.indirizzo
    End Sub

    ' Salva porta e indirizzo e rimette in lettura Form1.
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        My.Settings.seriale = ComboBox1.Text
        My.Settings.indirizzo = TextBox1.Text
        My.Settings.Save()
        Form1.Show()
        Form1.Label24.Text = My.Settings.indirizzo
        Form1.Timer1.Enabled = True
    End Sub

    ' Licenza riabilita questa finestra con LETTO.
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Licenza.Show()
        Me.Enabled = False
    End Sub
End Class
