''' <summary>
''' A download route: a folder (share) or, with Internet, a web address to which the file name is
''' appended.
''' </summary>
Public Class Archivos
    Public Property Ruta As String
    Public Property Internet As Boolean
End Class
