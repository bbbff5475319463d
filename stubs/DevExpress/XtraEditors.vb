' Stand-in for DevExpress.XtraEditors (not available here): the application-wide default font,
' which new GridControls take as their font.
Option Strict On

Imports System.Drawing

Namespace DevExpress.XtraEditors

    Public NotInheritable Class WindowsFormsSettings
        Private Sub New()
        End Sub

        ''' <summary>Font that controls created afterwards start with (Nothing = WinForms default).</summary>
        Public Shared Property DefaultFont As Font
    End Class

End Namespace
