Option Strict Off
Option Explicit On

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Holds the table adapters of MyDataset as the form designers set them. The forms save
    ''' through the single adapters, so this class only keeps the settings.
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

        Public Property Connection As Global.System.Data.IDbConnection

        Public Property TBKOMMCOLLI_MANDANTTableAdapter As TBKOMMCOLLI_MANDANTTableAdapter

        Public Property TBKOMMCOLLI_PAKET_KOPFTableAdapter As TBKOMMCOLLI_PAKET_KOPFTableAdapter

        Public Property TBKOMMCOLLI_PAKET_POSTableAdapter As TBKOMMCOLLI_PAKET_POSTableAdapter

        Public Property TBKOMMCOLLI_SDGPOSITIONENTableAdapter As TBKOMMCOLLI_SDGPOSITIONENTableAdapter

        Public Property TBKOMMCOLLI_TERMINARTTableAdapter As TBKOMMCOLLI_TERMINARTTableAdapter
    End Class

End Namespace
