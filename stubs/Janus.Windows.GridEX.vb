' Stand-in for Janus GridEX's IntegerUpDown, which no registry serves: a NumericUpDown whose Value is an Integer.
Namespace Janus.Windows.GridEX

    Public Enum TextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum VisualStyle
        Standard
        Office2007
    End Enum

End Namespace

Namespace Janus.Windows.GridEX.EditControls

    Public Class IntegerUpDown
        Inherits NumericUpDown

        Public Property TextAlignment As Janus.Windows.GridEX.TextAlignment
        Public Property VisualStyle As Janus.Windows.GridEX.VisualStyle

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(ByVal value As Integer)
                MyBase.Value = value
            End Set
        End Property
    End Class

End Namespace
