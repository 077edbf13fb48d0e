' Stand-in for the Janus edit controls, which no registry serves: a button that can drop down a
' context menu, a check box and a colour button, built on the matching Windows Forms controls.
Namespace Janus.Windows.EditControls

    Public Enum ButtonStyle
        Normal
        DropDown
    End Enum

    Public Enum TextAlignment
        Near
        Center
        Far
    End Enum

    Public Class UIButton
        Inherits Button

        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property ButtonStyle As ButtonStyle
        Public Property DropDownContextMenu As Janus.Windows.UI.CommandBars.UIContextMenu

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If ButtonStyle = ButtonStyle.DropDown AndAlso DropDownContextMenu IsNot Nothing Then
                DropDownContextMenu.Show(Me, New Point(0, Height))
            End If
        End Sub
    End Class

    Public Class UICheckBox
        Inherits CheckBox

        Public Property TextAlignment As TextAlignment
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
    End Class

    Public Class UIColorPicker
        Inherits Control

        Public Property MoreColorsButtonText As String
        Public Property SelectedColor As Color
    End Class

    Public Class UIColorButton
        Inherits Button

        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public ReadOnly Property ColorPicker As New UIColorPicker

        Public Property SelectedColor As Color
            Get
                Return ColorPicker.SelectedColor
            End Get
            Set(ByVal value As Color)
                ColorPicker.SelectedColor = value
                BackColor = value
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            ' A click opens the standard Windows colour dialog, while the Janus button drops down
            ' its ColorPicker palette; MoreColorsButtonText is stored here but never shown.
            Using dialog As New ColorDialog With {.Color = SelectedColor}
                If dialog.ShowDialog(Me) = DialogResult.OK Then SelectedColor = dialog.Color
            End Using
        End Sub
    End Class

End Namespace
