' Every 500 ms, a timer checks for a process named "act!" or containing "actsage". If none is
' found, it writes StopInstall "0" under the current user's Install key and exits. After 20 ticks
' that still find one (about ten seconds), it writes "1" instead. The dialog keeps the program
' running while this happens.
Imports System.Windows.Forms
Imports Microsoft.Win32

Module Module1
    Dim WithEvents Timer As New Timer
    Dim Key As RegistryKey
    Dim Increment As Integer
    Dim frm As New frmACT

    Sub Main()

        Key = Registry.CurrentUser.CreateSubKey("Software\Fenmelix\Install")

        Timer.Interval = 500
        Timer.Enabled = True
        frm.Visible = False
        ' ShowDialog runs the message loop that the Windows Forms timer needs to tick, so Main
        ' returns only after Application.Exit.
        frm.ShowDialog()

    End Sub

    Private Function isACTRunning() As Boolean

        For Each proc As Process In Process.GetProcesses
            If proc.ProcessName.ToLower.Contains("actsage") OrElse proc.ProcessName.ToLower = "act!" Then
                Debug.Print(proc.ProcessName)
                Return True
            End If
        Next

        Return False

    End Function

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick

        If Not isACTRunning() Then

            Timer.Enabled = False
            Key.SetValue("StopInstall", "0")
            Application.Exit()

        Else

            frm.Label1.Text = "Waiting for ACT! to close"
            frm.ProgressBar1.Visible = True
            Increment += 1
            frm.ProgressBar1.Value += 1

            ' 20 ticks at 500 ms each gives about ten seconds of waiting.
            If Increment = 20 Then
                Timer.Enabled = False
                Key.SetValue("StopInstall", "1")
                Application.Exit()
            End If

        End If

    End Sub
End Module
