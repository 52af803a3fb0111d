''' <summary>
''' Dialog whose label and progress bar Module1's timer updates during the wait.
''' </summary>
Public Class frmACT

    Private Sub frmACT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
