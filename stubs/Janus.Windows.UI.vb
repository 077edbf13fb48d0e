' Stand-in for the Janus command bars and panel manager, which no registry serves: commands, a
' context menu of links to the manager's commands, rebars and a panel manager that keeps its settings.
Namespace Janus.Windows.UI

    Public Enum VisualStyle
        Standard
        Office2007
    End Enum

    Public Enum InheritableBoolean
        [Default]
        [False]
        [True]
    End Enum

End Namespace

Namespace Janus.Windows.UI.CommandBars

    Public Class CommandEventArgs
        Inherits EventArgs
    End Class

    Public Class UICommand
        Public Event Click(ByVal sender As Object, ByVal e As CommandEventArgs)
        Public Property Key As String
        Public Property Name As String
        Public Property Text As String

        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub

        Friend Sub PerformClick()
            RaiseEvent Click(Me, New CommandEventArgs)
        End Sub
    End Class

    Public Class UICommandManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Commands As New List(Of UICommand)
        Public ReadOnly Property ContextMenus As New List(Of UIContextMenu)
        Public Property TopRebar As UIRebar
        Public Property BottomRebar As UIRebar
        Public Property LeftRebar As UIRebar
        Public Property RightRebar As UIRebar
        Public Property ContainerControl As ContainerControl
        Public Property Id As Guid

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Its commands are links, by Key, to the manager's commands: each item shows the Text of the
    ''' manager's command and raises that command's Click.
    ''' </summary>
    Public Class UIContextMenu
        Inherits ContextMenuStrip
        Implements ISupportInitialize

        Public Property CommandManager As UICommandManager
        Public ReadOnly Property Commands As New List(Of UICommand)
        Public Property Key As String
        Public Property UseThemes As InheritableBoolean
        Public Property VisualStyle As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Items.Clear()
            For Each link As UICommand In Commands
                Dim command As UICommand = CommandManager.Commands.Find(Function(c) c.Key = link.Key)
                Items.Add(command.Text, Nothing, Sub(sender, e) command.PerformClick())
            Next
        End Sub
    End Class

    ''' <summary>
    ''' An empty control that shows no command bars, while Janus rebars host the command manager's
    ''' toolbars; UICommand items in this stub appear only through UIContextMenu.
    ''' </summary>
    Public Class UIRebar
        Inherits Control
        Implements ISupportInitialize

        Public Property CommandManager As UICommandManager

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Janus.Windows.UI.Dock

    ''' <summary>
    ''' This stub keeps the Allow settings and colour, but no panels are docked, dragged or resized,
    ''' which the Janus panel manager does.
    ''' </summary>
    Public Class UIPanelManager
        Inherits Component
        Implements ISupportInitialize

        Public Property AllowPanelDrag As Boolean
        Public Property AllowPanelDrop As Boolean
        Public Property AllowPanelResize As Boolean
        Public Property BackColorGradientAutoHideStrip As Color
        Public Property ContainerControl As ContainerControl

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
