' Stand-in for the maker's library Tools (Tools.Tools.ValidaServicios): finds the web service.
Namespace Tools
    Public Class Tools
        ''' <summary>
        ''' Points ws at the first server whose address answers a plain request. The appSettings key
        ''' Servidores (comma-separated) of the program's config, when present, replaces servidores.
        ''' </summary>
        Public Shared Function ValidaServicios(ByVal ws As System.Web.Services.Protocols.SoapHttpClientProtocol, ByVal ruta As String, ByVal servidores As String()) As Boolean
            ' Opened from the file: under Mono, AppSettings reads nothing once a web service proxy exists.
            Dim config = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.None).AppSettings.Settings("Servidores")
            If config IsNot Nothing Then servidores = config.Value.Split(","c)
            For Each servidor In servidores
                ws.Url = "http://" & servidor.Trim & ruta
                Try
                    Dim peticion = Net.WebRequest.Create(ws.Url)
                    peticion.Timeout = 5000
                    peticion.GetResponse().Close()
                    Return True
                Catch ex As Net.WebException
                End Try
            Next
            Return False
        End Function
    End Class
End Namespace
