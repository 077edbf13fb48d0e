Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports NuGenScreenCAP
Imports Xunit

''' <summary>
''' The panel's jobs. All in one class, so that they run one after another on the one display.
''' </summary>
Public Class PanelTests

    ''' <summary>Builds the panel behind its licence check: its constructor, and so the check, never runs.</summary>
    Private Shared Function BuildPanel() As frmNuGenPrim
        ' GetUninitializedObject makes the instance without running any constructor, so
        ' frmNuGenPrim's own constructor is skipped. Form's parameterless constructor is then run
        ' on that object to set up the inherited Form state, and only after that does
        ' InitializeComponent build the designer's controls on it.
        Dim panel As frmNuGenPrim = CType(FormatterServices.GetUninitializedObject(GetType(frmNuGenPrim)), frmNuGenPrim)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(panel, Nothing)
        GetType(frmNuGenPrim).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(panel, Nothing)
        Return panel
    End Function

    ''' <summary>Runs action on the first visible T, from a timer that also ticks inside modal dialogs.</summary>
    Private Shared Function WhenShown(Of T As Form)(ByVal action As Action(Of T)) As Timer
        ' A Windows Forms timer ticks on the UI thread through the message loop, and modal dialogs
        ' pump that loop too. This is how the action can reach a form that opens inside
        ' ShowDialog. It polls every 50 ms.
        Dim watcher As New Timer With {.Interval = 50}
        AddHandler watcher.Tick,
            Sub()
                ' When T is Form, any visible open form matches. The tests below use this to reach
                ' the save dialog and the message box.
                Dim form As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                If form Is Nothing Then Return
                ' The timer is stopped before the action runs, so the action runs once. Without
                ' this, the loops of dialogs opened by the action could let the timer tick again
                ' and reenter it.
                watcher.Stop()
                action(form)
            End Sub
        watcher.Start()
        ' The caller owns the timer and disposes it with Using. If no such form ever appears, it
        ' keeps polling until then.
        Return watcher
    End Function

    ''' <summary>Raises a protected input event (OnMouseDown, OnKeyDown ...) as the user's input would.</summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal handler As String, ByVal e As EventArgs)
        ' Control's protected On… methods raise the matching events, so the Handles handlers run
        ' as they would for real input. A name that Control lacks makes GetMethod return Nothing,
        ' and the Invoke then fails.
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Private Shared Sub Drag(ByVal target As Control, ByVal from As Point, ByVal [to] As Point)
        ' Only down and move are raised, with no mouse up, so the control is left mid-drag and no
        ' save dialog opens. Tests that need the release raise OnMouseUp themselves. From
        ' (100,100) to (300,250) the selection is 200 x 150.
        Raise(target, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, from.X, from.Y, 0))
        Raise(target, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, [to].X, [to].Y, 0))
    End Sub

    <Fact>
    Public Sub StartEndsInTheLicenceRefusal()
        Assert.Throws(Of LicenseException)(Function() New frmNuGenPrim())
    End Sub

    <Fact>
    Public Sub CaptureSavesTheDraggedPartAndBringsThePanelBack()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Dim escaped As DialogResult
        Using panel As frmNuGenPrim = BuildPanel(), watcher As Timer = WhenShown(Of frmCapture)(
            Sub(capture)
                ' The background image is the bitmap grabbed in the control's constructor, the
                ' same one SaveSelection clones. FromLTRB(100,100,300,250) excludes the right and
                ' bottom edges, so (100,100) is the selection's first pixel and (299,249) its
                ' last. These land at (0,0) and (199,149) in the file.
                Dim grabbed As Bitmap = CType(capture.nuGenScreenCap1.BackgroundImage, Bitmap)
                grabbed.SetPixel(100, 100, Color.Red)
                grabbed.SetPixel(299, 249, Color.Blue)
                Drag(capture.nuGenScreenCap1, New Point(100, 100), New Point(300, 250))
                capture.nuGenScreenCap1.SaveSelection(file)
                ' Esc goes through frmCapture_KeyDown, which sets Cancel. The result is read
                ' before Close, which ends the form's modal loop.
                Raise(capture, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                escaped = capture.DialogResult
                capture.Close()
            End Sub)
            panel.Show()
            ' frmDwnCnt given 0 closes with OK in its Shown handler, without starting its timer.
            panel.SpinEdit1.Value = 0
            panel.UiButton1.PerformClick()

            ' These asserts rely on the watcher's action having run before PerformClick returned.
            Assert.Equal(DialogResult.Cancel, escaped)
            Assert.True(panel.Visible)
            ' A Bitmap made from a file keeps that file open until it is disposed, so it is
            ' released before the delete.
            Using saved As New Bitmap(file)
                Assert.Equal(New Size(200, 150), saved.Size)
                Assert.Equal(Color.Red.ToArgb(), saved.GetPixel(0, 0).ToArgb())
                Assert.Equal(Color.Blue.ToArgb(), saved.GetPixel(199, 149).ToArgb())
            End Using
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub CancelInTheCountdownSkipsTheCaptureAndBringsThePanelBack()
        Dim captureOpened As Boolean = False
        Using panel As frmNuGenPrim = BuildPanel(),
              canceller As Timer = WhenShown(Of frmDwnCnt)(Sub(countdown) countdown.btnCancel.PerformClick()),
              watcher As Timer = WhenShown(Of frmCapture)(Sub(capture)
                                                              captureOpened = True
                                                              capture.Close()
                                                          End Sub)
            panel.Show()
            ' A 5-second countdown leaves the canceller's 50 ms poll ample time to press Cancel
            ' before the countdown reaches 0 and closes with OK.
            panel.SpinEdit1.Value = 5
            panel.UiButton1.PerformClick()

            Assert.False(captureOpened)
            Assert.True(panel.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CountdownShowsTheSecondsLeftThenEndsWithOK()
        Using countdown As New frmDwnCnt(1)
            Dim shown As String = Nothing
            ' This handler is added after the form's own Shown handler, so it runs after the timer
            ' has started but before its first tick. The label therefore still shows the "1" set
            ' in the constructor; one tick then takes it to 0 and OK.
            AddHandler countdown.Shown, Sub() shown = countdown.Label1.Text
            Assert.Equal(DialogResult.OK, countdown.ShowDialog())
            Assert.Equal("1", shown)
        End Using
    End Sub

    <Fact>
    Public Sub CaptureScreenDrawsTheCoordinatesInTheChosenColour()
        Dim coordsColor As Color
        Dim drawn As Boolean = False
        Using panel As frmNuGenPrim = BuildPanel(), watcher As Timer = WhenShown(Of frmCapture)(
            Sub(capture)
                coordsColor = capture.nuGenScreenCap1.CoordsColor
                Drag(capture.nuGenScreenCap1, New Point(100, 100), New Point(300, 250))
                ' DrawToBitmap runs the control's Paint handler. The text is drawn at selection
                ' Bottom + 2, and Bottom is 100 + 150 = 250, so it starts at y = 252. The scan
                ' from 252 to 268 across x 100 to 300 covers where the text lands.
                Using picture As New Bitmap(capture.Width, capture.Height)
                    capture.nuGenScreenCap1.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                    For x As Integer = 100 To 300
                        For y As Integer = 252 To 268
                            drawn = drawn OrElse picture.GetPixel(x, y).ToArgb() = Color.Red.ToArgb()
                        Next
                    Next
                End Using
                capture.Close()
            End Sub)
            ' The default is checked before Red is set, so a Red seen in the capture can only come
            ' from this change.
            Assert.Equal(Color.White, panel.UiColorButton1.SelectedColor)
            panel.Show()
            panel.SpinEdit1.Value = 0
            panel.UiColorButton1.SelectedColor = Color.Red
            panel.UiButton1.PerformClick()

            Assert.Equal(Color.Red, coordsColor)
            Assert.True(drawn)
        End Using
    End Sub

    <Fact>
    Public Sub OpacityChoiceSetsOpacityAndLabel()
        Using panel As frmNuGenPrim = BuildPanel()
            panel.Show()
            panel.UiButton2.PerformClick()
            ' The menu shows only if UiButton2 has the DropDown style and this menu, since the
            ' button's OnClick shows its DropDownContextMenu in that case alone.
            Assert.True(panel.UiContextMenu1.Visible)
            ' The menu's items are rebuilt in EndInit from its Commands in order, so index 3 is
            ' the fourth linked command.
            panel.UiContextMenu1.Items(3).PerformClick()

            Assert.Equal(0.7, panel.Opacity, 3)
            Assert.Equal("UI Opacity - 70%", panel.UiButton2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TaskbarCheckBoxSetsShowInTaskbar()
        Using panel As frmNuGenPrim = BuildPanel()
            panel.CheckEdit1.Checked = False
            Assert.False(panel.ShowInTaskbar)
            panel.CheckEdit1.Checked = True
            Assert.True(panel.ShowInTaskbar)
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Using panel As frmNuGenPrim = BuildPanel()
            AddHandler panel.Shown, Sub() panel.UiButton3.PerformClick()
            ' Application.Run returns only when the panel's loop ends. Here that means after the
            ' Shown handler has pressed exit.
            Application.Run(panel)
            Assert.False(panel.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SelectionGoesEitherWayAndAClickSavesNothing()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        ' The capture form is never shown, so the only visible form that can appear is the save
        ' dialog. Closing it keeps an unexpected dialog from blocking the test.
        Using capture As New frmCapture, saveDialogCloser As Timer = WhenShown(Of Form)(Sub(dialog) dialog.Close())
            ' The drag runs right-to-left and bottom-to-top. SelectTo orders the corners with Min
            ' and Max, so the result is the same 100,100 to 300,250 selection, 200 x 150.
            Drag(capture.nuGenScreenCap1, New Point(300, 250), New Point(100, 100))
            capture.nuGenScreenCap1.SaveSelection(file)
            Using saved As New Bitmap(file)
                Assert.Equal(New Size(200, 150), saved.Size)
            End Using

            ' Both corners are the same point, so the selection is 0 x 0. MouseUp returns before
            ' any dialog, and DialogResult stays None.
            Drag(capture.nuGenScreenCap1, New Point(50, 50), New Point(50, 50))
            Raise(capture.nuGenScreenCap1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
            Assert.Equal(DialogResult.None, capture.DialogResult)
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub AFailedSaveSaysWhyAndKeepsTheScreenOpen()
        Dim told As String = Nothing
        Dim closer As Timer = Nothing
        Using capture As New frmCapture, saver As Timer = WhenShown(Of Form)(
            Sub(dialog)
                ' The closer is armed only once the save dialog is up, so the first visible form
                ' it finds after Save is the message box. The message box's Text is its caption,
                ' ParentForm.Text.
                closer = WhenShown(Of Form)(Sub(box)
                                                told = box.Text
                                                box.Close()
                                            End Sub)
                ' A folder that can't be written, even by root.
                dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "Capture.png").Text = "/proc/Capture.png"
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
            End Sub)
            Drag(capture.nuGenScreenCap1, New Point(100, 100), New Point(300, 250))
            Raise(capture.nuGenScreenCap1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 300, 250, 0))
            ' The closer was created inside the saver's action, which ran before the modal save
            ' dialog returned. It is disposed here because no Using holds it.
            closer.Dispose()

            Assert.Equal(capture.Text, told)
            ' The Catch returns before ParentForm.DialogResult is set, so a failed save leaves the
            ' capture screen open.
            Assert.Equal(DialogResult.None, capture.DialogResult)
        End Using
    End Sub
End Class
