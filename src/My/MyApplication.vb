Namespace My
    ' Gli eventi di MyApplication: Startup controlla gli aggiornamenti prima che si apra Form1.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CyveVex.Form1
        End Sub

        ' AutoUpdateStart restituisce True quando ha avviato un aggiornamento o quando il controllo
        ' è fallito (e lo ha detto): in entrambi i casi il programma non si apre.
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim riga As String = Command()
            If New AutoUpdate().AutoUpdateStart(riga) Then
                e.Cancel = True
            End If
        End Sub

    End Class
End Namespace
