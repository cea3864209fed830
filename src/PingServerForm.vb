Public Class PingServerForm
    ''' <summary>
    ''' Counts Timer1 ticks while waiting after a failed ping.
    ''' </summary>
    Dim TimePing As Integer = 0
    Private Sub PingServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TimePing = 0
        Timer1.Enabled = True
        Dim Connection As Boolean
        ' Without a network no message is shown.
        If My.Computer.Network.IsAvailable Then
            Dim Server As String = "203.0.113.10:2302"
            ' The ping takes the host alone; the Stopwatch times it, as no tick runs during it.
            Dim Watch As Stopwatch = Stopwatch.StartNew()
            Connection = My.Computer.Network.Ping(Split(Server, ":")(0), 1000)
            Watch.Stop()
            ' DoEvents lets Timer1 tick while waiting; the loop ends after 999 ticks.
            While Not Connection And TimePing < 999
                Application.DoEvents()
            End While
            If Connection Then
                MsgBox("Online" & " - " & Watch.ElapsedMilliseconds & " " & "ms")
            Else
                MsgBox("Server is offline")
            End If
        End If
        Timer1.Enabled = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimePing += 1
    End Sub
End Class
