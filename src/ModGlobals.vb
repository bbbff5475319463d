''' <summary>
''' Values shared by the forms: the open consignment or package and the label printer of the
''' chosen client.
''' </summary>
Public Module ModGlobals
    ''' <summary>GUID of the open consignment (HuP) or package (GLS).</summary>
    Public CURRENT_SENDUNG As Integer
    ''' <summary>True while CURRENT_SENDUNG is a GLS package, not a HuP consignment.</summary>
    Public CURRENT_IST_PAKET As Boolean
    ''' <summary>Label printer of the chosen client; Nothing until a client is chosen.</summary>
    Public CURR_IP_PRINTER As String
End Module
