Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Adapter of the view VWHUP_REPORT1 that frmAbschluss holds (the delivery list reads the view itself).
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class VWHUP_REPORT1TableAdapter
        Inherits KommiTableAdapter
    End Class

End Namespace
