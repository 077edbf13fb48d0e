''' <summary>
''' The capture screen: nuGenScreenCap1 shows the frozen screen over all of it; Esc closes it
''' with Cancel and saves nothing.
''' </summary>
Public Class frmCapture

    Private Sub frmCapture_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Bounds = SystemInformation.VirtualScreen
    End Sub

    Private Sub frmCapture_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
