' Stand-in for DevExpress.Utils (not available here): PointFloat for report layout and the
' appearance objects the grid designer sets (only BackColor / Options.UseBackColor are read).
Option Strict On

Imports System.Drawing

Namespace DevExpress.Utils

    ''' <summary>A point with Single coordinates (report units).</summary>
    Public Structure PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public Property X As Single
        Public Property Y As Single
    End Structure

    ''' <summary>Appearance settings of a grid element.</summary>
    Public Class AppearanceObject
        Private ReadOnly _options As New AppearanceOptions()
        Private _backColor As Color = Color.Empty

        ''' <summary>Raised when a setting changes, so the owner can redraw.</summary>
        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler _options.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return _options
            End Get
        End Property
    End Class

    ''' <summary>Which appearance settings are used.</summary>
    Public Class AppearanceOptions
        Private _useBackColor As Boolean

        Friend Event Changed As EventHandler

        Public Property UseBackColor As Boolean
            Get
                Return _useBackColor
            End Get
            Set(value As Boolean)
                _useBackColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace
