''' <summary>
''' Shows a ten-second countdown before restarting the application, with buttons to restart at once
''' or to quit. Load sets up a 0 to 100 progress bar and a 100 ms timer. Each tick advances the bar
''' and a shared counter, updates the label every ten ticks, and restarts once the counter passes
''' 100.
''' </summary>
Public Class frmRestartScreen
    Dim intProgress As Integer
    Private WithEvents trm As Timer


    Private Sub frmRestartScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ProgressBar1.Minimum = 0
        Me.ProgressBar1.Maximum = 100
        Me.ProgressBar1.Step = 1
        intProgress = 0
        Me.lblmsg.Text = "Program will restart in 10 seconds"
        trm = New Timer
        ' 100 ticks of 100 ms make up the ten seconds that the label announces.
        trm.Interval = 100
        trm.Enabled = True
    End Sub

    Private Sub trm_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles trm.Tick
        ' The timer is stopped while a tick is handled and started again at the end, so ticks do
        ' not pile up while this handler runs.
        trm.Enabled = False
        intProgress += 1
        Me.ProgressBar1.PerformStep()
        ' The counter counts tenths of a second. At tick 30, three seconds have passed and the
        ' label shows 7 remaining.
        Select Case intProgress
            Case 10
                Me.lblmsg.Text = "Program will restart in " & 9 & " seconds"
            Case 20
                Me.lblmsg.Text = "Program will restart in " & 8 & " seconds"
            Case 30
                Me.lblmsg.Text = "Program will restart in " & 7 & " seconds"
            Case 40
                Me.lblmsg.Text = "Program will restart in " & 6 & " seconds"
            Case 50
                Me.lblmsg.Text = "Program will restart in " & 5 & " seconds"
            Case 60
                Me.lblmsg.Text = "Program will restart in " & 4 & " seconds"
            Case 70
                Me.lblmsg.Text = "Program will restart in " & 3 & " seconds"
            Case 80
                Me.lblmsg.Text = "Program will restart in " & 2 & " seconds"
            Case 90
                Me.lblmsg.Text = "Program will restart in " & 1 & " seconds"
            Case 100
                Me.lblmsg.Text = "Program will restart in " & 0 & " seconds"
        End Select

        ' The restart comes on tick 101, one tick after the label reached 0.
        If intProgress >= 101 Then
            Application.Restart()
        End If
        trm.Enabled = True

    End Sub

    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        Me.Close()
        Application.Restart()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Application.Exit()

    End Sub
End Class
