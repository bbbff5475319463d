Option Strict Off
Option Explicit On

Namespace DSTorlevikTableAdapters

    ''' <summary>
    ''' Holds the table adapter of DSTorlevik as the form designer sets it. The ERP data is only
    ''' read, so this class only keeps the settings.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        ''' <summary>Order in which added, changed and deleted rows are written.</summary>
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder As UpdateOrderOption

        Public Property BackupDataSetBeforeUpdate As Boolean

        Public Property VKKOPFTableAdapter As VKKOPFTableAdapter
    End Class

End Namespace
