Namespace My
    ' Gli eventi di MyApplication: Startup controlla gli aggiornamenti prima che si apra Form1.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CyveVex.Form1
        End Sub

    End Class
End Namespace
