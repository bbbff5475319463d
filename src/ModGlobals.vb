''' <summary>
''' Values shared by the forms: the open consignment or package and the label printer of the
''' chosen client.
''' </summary>
Public Module ModGlobals
    ''' <summary>GUID of the open consignment (HuP) or package (GLS).</summary>
    Public CURRENT_SENDUNG As Integer
    ''' <summary>Label printer of the chosen client; Nothing until a client is chosen.</summary>
    Public CURR_IP_PRINTER As String
End Module
