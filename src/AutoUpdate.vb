Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Threading

Public Class AutoUpdate
    ''' <summary>
    ''' Returns True when an updater was started or the check threw, and False when the caller
    ''' should carry on; CommandLine receives the arguments with the marker removed.
    ''' </summary>
    Public Function AutoUpdateStart(ByRef CommandLine As String) As Boolean
        Dim UpdateMarker As String = "&**#@!"
        Dim VersionFile As String = "versione.txt"
        Dim ProgramName As String = System.Reflection.Assembly.GetEntryAssembly.GetName.Name
        Dim ServerUrl As String = My.Settings.server_aggiornamenti
        Dim FileAutoupdateUrl As String = ServerUrl & ProgramName & "/"
        ' The marker is stripped before anything else, so a relaunched run still hands its
        ' original arguments back to the caller.
        CommandLine = Replace(Command(), UpdateMarker, "")
        ' The marker means this run was started after an update, so the leftover updater is
        ' deleted, errors are ignored, and no check is made.
        If InStr(Command(), UpdateMarker) > 0 Then
            Try
                File.Delete(Application.StartupPath & "\AutoUpdate.exe")
            Catch fEx As Exception
            End Try
            Return False
        End If
        AutoUpdateStart = False
        Try
            Using request As New WebClient
                request.Credentials = New NetworkCredential("<ftp-user>", "<ftp-password>")
                Dim VersionText As String
                Using reader As New StreamReader(request.OpenRead(FileAutoupdateUrl & VersionFile))
                    VersionText = reader.ReadToEnd
                End Using
                If VersionText <> "" Then
                    Dim VersionFields As String() = Split(VersionText, "|")
                    Dim RemoteVersion As Version = Nothing
                    ' Only the first pipe-separated field counts: "2.1.0|notes" against a product
                    ' version of 2.0.5 starts an update, while an unparsable or equal version
                    ' leaves False.
                    If Version.TryParse(Trim(VersionFields(0)), RemoteVersion) AndAlso RemoteVersion > New Version(Application.ProductVersion) Then
                        ' Updater arguments joined by pipes are this executable's path, the folder
                        ' URL, the file name and the current command line.
                        Dim secondCommand = Application.ExecutablePath & "|" & FileAutoupdateUrl & "|" & "CyveVex.exe" & "|" & Command()
                        request.DownloadFile(FileAutoupdateUrl & "AutoUpdate.exe", Application.StartupPath & "\AutoUpdate.exe")
                        Thread.Sleep(2000)
                        Process.Start(Application.StartupPath & "\AutoUpdate.exe", secondCommand)
                        AutoUpdateStart = True
                    End If
                End If
            End Using
        Catch ex As Exception
            ' A failed check also returns True, the same result as a started update.
            AutoUpdateStart = True
            MsgBox("There was a problem runing the Auto Update." & vbCr & _
                   "Please Contact [contact info]" & vbCr & _
                   ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
End Class
