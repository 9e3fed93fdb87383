' The site as ./start serves it, for the tests of one class; stopped as Ctrl+C stops it.
Public Class Site
    Implements IDisposable

    Public Const Root As String = "http://127.0.0.1:8080"
    Private ReadOnly host As Process

    Public Sub New()
        Dim folder = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        host = Process.Start(New ProcessStartInfo("bash", "start") With {.WorkingDirectory = folder, .UseShellExecute = False})
        For tries = 1 To 60
            Try
                Call New WebClient().DownloadString(Root & "/CareDesk/PrintPreview.aspx")
                Return
            Catch ex As WebException
                Thread.Sleep(1000)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", "-INT " & host.Id).WaitForExit()
        host.WaitForExit()
    End Sub
End Class
