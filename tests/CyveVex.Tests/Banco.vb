Imports CyveVex

' The bench the device tests run on: tests/run.sh starts the device stand-in on the pty pair
' ($CYVEVEX_PORTA for the program) and the device reads $CYVEVEX_REGISTRI anew at each request.
Friend Module Banco

    Public Sub Registri(valori As Dictionary(Of Integer, Integer))
        File.WriteAllLines(Environment.GetEnvironmentVariable("CYVEVEX_REGISTRI"), valori.Select(Function(v) v.Key & " " & v.Value))
    End Sub

    ''' <summary>The program's own default instances (My.Forms), as the windows reach each other.</summary>
    Public ReadOnly Property Finestre As Global.CyveVex.My.MyProject.MyForms
        Get
            Return Global.CyveVex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Form1 loaded, with its tables built, reading the device at address indirizzo.</summary>
    Public Function Form1Pronto(Optional indirizzo As String = "5") As Form1
        Global.CyveVex.My.MySettings.Default.seriale = Environment.GetEnvironmentVariable("CYVEVEX_PORTA")
        Global.CyveVex.My.MySettings.Default.indirizzo = indirizzo
        Dim f = Finestre.Form1
        f.Show()
        Return f
    End Function

    ''' <summary>Runs a private handler or read of a window, as its event or timer would.</summary>
    Public Sub Esegui(finestra As Object, metodo As String)
        Dim m = finestra.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(finestra, If(m.GetParameters().Length = 0, Nothing, New Object() {Nothing, EventArgs.Empty}))
    End Sub

End Module
