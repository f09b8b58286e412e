''' <summary>
''' Sets the window title to the main form's application name on load.
''' </summary>
Public Class frmRestart

    Private Sub frmRestart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = frmMain.gAppName
    End Sub

End Class
