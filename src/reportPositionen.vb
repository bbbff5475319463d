''' <summary>
''' Declares an empty class that holds no fields, members or behavior.
''' </summary>
Public Class reportPositionen

End Class
