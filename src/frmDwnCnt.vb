''' <summary>
''' The countdown before a capture: shows the seconds left and closes with OK at 0, or with Cancel
''' when Cancel (or Esc) is pressed.
''' </summary>
Public Class frmDwnCnt

    Private _secondsLeft As Integer

    Public Sub New(ByVal seconds As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        _secondsLeft = seconds
        Label1.Text = seconds.ToString()
    End Sub

    Private Sub frmDwnCnt_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If _secondsLeft <= 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        _secondsLeft -= 1
        Label1.Text = _secondsLeft.ToString()
        If _secondsLeft <= 0 Then
            Timer1.Stop()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
