''' <summary>
''' The capture screen's face: the whole screen, grabbed when the control is created. A drag with the
''' left button selects a part, outlined with its screen coordinates and size in CoordsColor; on
''' release the part is saved as a PNG where the user says.
''' </summary>
Public Class NuGenScreenCap
    Inherits UserControl

    Private ReadOnly _screenBounds As Rectangle = SystemInformation.VirtualScreen
    Private ReadOnly _screen As Bitmap
    Private _start As Point
    Private _selection As Rectangle
    Private _dragging As Boolean

    Public Property CoordsColor As Color = Color.White

    Public Sub New()
        ' Grabbed before the capture screen is shown, so that it does not capture itself.
        _screen = New Bitmap(_screenBounds.Width, _screenBounds.Height)
        Using g As Graphics = Graphics.FromImage(_screen)
            g.CopyFromScreen(_screenBounds.Location, Point.Empty, _screenBounds.Size)
        End Using
        Me.BackgroundImage = _screen
        Me.Cursor = Cursors.Cross
        Me.DoubleBuffered = True
    End Sub

    Private Sub NuGenScreenCap_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        If e.Button <> MouseButtons.Left Then Return
        _dragging = True
        _start = e.Location
        SelectTo(e.Location)
    End Sub

    Private Sub NuGenScreenCap_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        If _dragging Then SelectTo(e.Location)
    End Sub

    Private Sub NuGenScreenCap_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        If Not _dragging Then Return
        _dragging = False
        SelectTo(e.Location)
        ' A click without a drag selects nothing: the screen stays open for a new selection.
        If _selection.Width < 1 OrElse _selection.Height < 1 Then Return

        Using dialog As New SaveFileDialog With {.Filter = "PNG image (*.png)|*.png", .FileName = "Capture.png"}
            Try
                If dialog.ShowDialog(Me) = DialogResult.OK Then SaveSelection(dialog.FileName)
            Catch ex As Exception
                ' A failed save says why and keeps the screen open, to save the selection elsewhere.
                MessageBox.Show(ex.Message, ParentForm.Text)
                Return
            End Try
        End Using
        ParentForm.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>Writes the selected part of the grabbed screen to fileName as a PNG.</summary>
    Public Sub SaveSelection(ByVal fileName As String)
        Using part As Bitmap = _screen.Clone(_selection, _screen.PixelFormat)
            part.Save(fileName, Imaging.ImageFormat.Png)
        End Using
    End Sub

    Private Sub SelectTo(ByVal corner As Point)
        _selection = Rectangle.FromLTRB(Math.Min(_start.X, corner.X), Math.Min(_start.Y, corner.Y),
                                        Math.Max(_start.X, corner.X), Math.Max(_start.Y, corner.Y))
        Invalidate()
    End Sub

    Private Sub NuGenScreenCap_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        If _selection.IsEmpty Then Return
        Dim coords As String = String.Format("{0}, {1} - {2} x {3}", _selection.X + _screenBounds.X,
                                             _selection.Y + _screenBounds.Y, _selection.Width, _selection.Height)
        Using pen As New Pen(CoordsColor), brush As New SolidBrush(CoordsColor)
            e.Graphics.DrawRectangle(pen, _selection)
            e.Graphics.DrawString(coords, Me.Font, brush, _selection.Left, _selection.Bottom + 2)
        End Using
    End Sub
End Class
