Imports System.IO
Imports System.Threading
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' Runs the built program as the installer does, beside the stand-in from stubs/, and reads its answer.
''' One class, so that no two runs overlap.
''' </summary>
Public Class CheckTests

    ''' <summary>Returns the seconds from the stand-in's start to the program's exit.</summary>
    Private Function Run(expected As String, name As String, seconds As Integer) As Double
        Using key = Registry.CurrentUser.CreateSubKey("Software\Fenmelix\Install")
            key.SetValue("StopInstall", If(expected = "0", "1", "0"))
        End Using
        Dim here = AppDomain.CurrentDomain.BaseDirectory
        Dim clock = Stopwatch.StartNew()
        Dim crm = Process.Start("sh", $"""{Path.Combine(here, "crm.sh")}"" ""{name}"" {seconds}")
        Try
            Thread.Sleep(500)
            Dim check = Process.Start(Path.Combine(here, "CheckActRunningWithTimer.exe"))
            Assert.True(check.WaitForExit(30000))
            Using key = Registry.CurrentUser.OpenSubKey("Software\Fenmelix\Install")
                Assert.Equal(expected, key.GetValue("StopInstall"))
            End Using
            Return clock.Elapsed.TotalSeconds
        Finally
            If Not crm.HasExited Then crm.Kill()
        End Try
    End Function

    <Fact>
    Sub GoesOnWhenOnlyANearMissNameRuns()
        Assert.InRange(Run("0", "act", 30), 0, 5)
    End Sub

    <Fact>
    Sub StopsWhenActSageRunsThroughoutTheTenSeconds()
        Assert.InRange(Run("1", "ACTSage", 30), 10, 25)
    End Sub

    <Fact>
    Sub GoesOnWhenActEndsDuringTheWait()
        Assert.InRange(Run("0", "act!", 3), 3, 9.5)
    End Sub
End Class
