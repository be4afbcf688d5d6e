Imports CyveVex

' The update check at start (My.MyApplication's Startup), against the FTP stand-in that
' tests/run.sh starts: the program is started as its users start it, and Form1's window tells
' whether it opened.
Public Class AggiornamentoTest

    Private Shared ReadOnly Cartella As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)

    Private Shared Function Comando(programma As String, argomenti As String) As Process
        Return Process.Start(New ProcessStartInfo(programma, argomenti) With {.UseShellExecute = False, .RedirectStandardOutput = True})
    End Function

    ''' <summary>The X windows named as Form1, this process's own included.</summary>
    Private Shared Function FinestreForm1() As String()
        Using cerca = Comando("xdotool", "search --name ""^CyveVex - Stato impianto$""")
            Return cerca.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ''' <summary>Starts the program and tells whether a new Form1 window shows within 30 seconds.</summary>
    Private Shared Function SiApre(argomenti As String) As Boolean
        Dim prima = FinestreForm1()
        Using programma = Comando("mono", """" & Path.Combine(Cartella, "CyveVex.exe") & """ " & argomenti)
            Try
                For i = 1 To 60
                    Threading.Thread.Sleep(500)
                    If programma.HasExited Then Return False
                    If FinestreForm1().Except(prima).Any() Then Return True
                Next
                Return False
            Finally
                If Not programma.HasExited Then programma.Kill()
            End Try
        End Using
    End Function

    <Fact>
    Public Sub Avvio_SenzaAggiornamento_SiApre()
        Dim aggiornatore = Path.Combine(Cartella, "AutoUpdate.exe")
        File.Delete(aggiornatore)
        Assert.True(SiApre(""))
        Assert.False(File.Exists(aggiornatore))
    End Sub

    <Fact>
    Public Sub Avvio_ConIlSegno_CancellaAutoUpdateESiApre()
        Dim aggiornatore = Path.Combine(Cartella, "AutoUpdate.exe")
        File.WriteAllText(aggiornatore, "")
        Assert.True(SiApre("""&**#@!"""))
        Assert.False(File.Exists(aggiornatore))
    End Sub

End Class
