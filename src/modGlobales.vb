''' <summary>
''' The web service and the download routes shared by the update controls and screens.
''' </summary>
Public Module modGlobales
    Public ws As New ServicioWeb.wsSiMGA
    Public ListaRutas As New List(Of Archivos)
End Module
