' Main window of a screen-capture tool, usable only after a licence check in the constructor. A
' button hides the window and runs a countdown dialog seeded from the spinner. Unless that dialog
' is cancelled, it then opens a capture dialog that uses the chosen coordinate colour, and shows
' the window again afterwards. Other handlers set window opacity, taskbar presence and exit.
Imports Xheo.Licensing
Imports System.ComponentModel

''' <summary>
''' LicenseManager.Validate in New looks up this provider through the attribute to decide whether
''' the form may be created.
''' </summary>
<LicenseProvider(GetType(ExtendedLicenseProvider))> _
Public Class frmNuGenPrim

    ''' <summary>
    ''' Filled once by the constructor with the licence granted for this form.
    ''' </summary>
    Private _license As License = Nothing

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            ' The switch simply copies the check state into ShowInTaskbar, and any error is
            ' swallowed.
            Select Case CheckEdit1.Checked
                Case False
                    Me.ShowInTaskbar = False
                Case True
                    Me.ShowInTaskbar = True
            End Select
        Catch
        End Try
    End Sub


    Private Sub UiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButton1.Click

        Try
            ' The panel stays hidden through the countdown and the capture. It is shown again
            ' after a cancel or a finished capture, and after an error, with the error's message.
            Application.DoEvents()
            ' DoEvents first lets pending messages run before the window is hidden.
            Me.Hide()

            ' The spinner's value goes to the countdown dialog unchanged.
            Dim tmpfrmDwnCnt As New frmDwnCnt(Me.SpinEdit1.Value)
            tmpfrmDwnCnt.ShowDialog()

            ' Only Cancel is treated specially, and every other result goes on to the capture.
            Select Case tmpfrmDwnCnt.DialogResult
                Case Windows.Forms.DialogResult.Cancel
                    tmpfrmDwnCnt.Dispose()
                    tmpfrmDwnCnt = Nothing
                    Me.Show()
                    ' Jumps past the capture to the shared cleanup, which a finished capture also
                    ' reaches.
                    GoTo DisposeCleanup
            End Select

            tmpfrmDwnCnt.Close()
            tmpfrmDwnCnt.Dispose()
            tmpfrmDwnCnt = Nothing

            Dim tmpFrmCap As New frmCapture
            ' The colour is set before ShowDialog, so the capture control has it when the dialog
            ' opens.
            tmpFrmCap.nuGenScreenCap1.CoordsColor = Me.UiColorButton1.SelectedColor
            tmpFrmCap.ShowDialog()
            tmpFrmCap.Dispose()
            tmpFrmCap = Nothing
            Me.Show()

DisposeCleanup:
            Try
                ' Failures here are swallowed so the outer handler shows no message for them.
                GC.Collect()
            Catch
            End Try
        Catch ex As Exception
            ' Shown before the message box so a failure never leaves the window hidden.
            Me.Show()
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub


    ''' <summary>
    ''' Command0 to Command9 step opacity down from 1.0 to 0.1 by tenths, and each also updates the
    ''' button caption; for example, Command3 gives 0.7 and "70%".
    ''' </summary>
    Private Sub Command0_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command0.Click
        Me.Opacity = 1
        Me.UiButton2.Text = "UI Opacity - 100%"
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command1.Click
        Me.Opacity = 0.9
        Me.UiButton2.Text = "UI Opacity - 90%"
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command2.Click
        Me.Opacity = 0.8
        Me.UiButton2.Text = "UI Opacity - 80%"
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command3.Click
        Me.Opacity = 0.7
        Me.UiButton2.Text = "UI Opacity - 70%"
    End Sub

    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command4.Click
        Me.Opacity = 0.6
        Me.UiButton2.Text = "UI Opacity - 60%"
    End Sub

    Private Sub Command5_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command5.Click
        Me.Opacity = 0.5
        Me.UiButton2.Text = "UI Opacity - 50%"
    End Sub


    Private Sub Command6_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command6.Click
        Me.Opacity = 0.4
        Me.UiButton2.Text = "UI Opacity - 40%"
    End Sub


    Private Sub Command7_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command7.Click
        Me.Opacity = 0.3
        Me.UiButton2.Text = "UI Opacity - 30%"
    End Sub


    Private Sub Command8_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command8.Click
        Me.Opacity = 0.2
        Me.UiButton2.Text = "UI Opacity - 20%"
    End Sub


    Private Sub Command9_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Command9.Click
        Me.Opacity = 0.1
        Me.UiButton2.Text = "UI Opacity - 10%"
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _license = LicenseManager.Validate(GetType(frmNuGenPrim), Me)
    End Sub

    Private Sub UiButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButton3.Click
        Try
            ' Exit closes all forms and ends the message loop, and any error it raises is ignored.
            Application.Exit()
        Catch
        End Try
    End Sub
End Class
