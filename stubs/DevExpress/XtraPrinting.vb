' Stand-in for DevExpress.XtraPrinting (not available here): the padding, alignment and border
' values the report designer sets. Only PaddingInfo is used when printing (label text inset).
Option Strict On

Namespace DevExpress.XtraPrinting

    ''' <summary>Padding in units of 1/Dpi inch.</summary>
    Public Structure PaddingInfo
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer, dpi As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
            Me.Dpi = dpi
        End Sub

        Public ReadOnly Property Left As Integer
        Public ReadOnly Property Right As Integer
        Public ReadOnly Property Top As Integer
        Public ReadOnly Property Bottom As Integer
        Public ReadOnly Property Dpi As Single
    End Structure

    ''' <summary>Text alignment (accepted; labels print top left).</summary>
    Public Enum TextAlignment
        TopLeft
        MiddleLeft
    End Enum

    ''' <summary>Borders of a control (accepted, not drawn).</summary>
    <Flags>
    Public Enum BorderSide
        None = 0
        Top = 2
    End Enum

End Namespace
