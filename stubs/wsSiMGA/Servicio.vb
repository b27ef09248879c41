' Stand-in for the project's web service (wsSiMGA), for running and testing here.
' Contract, data types and a service that reads and writes one XML data file on every call.
Imports System.IO
Imports System.ServiceModel
Imports System.Xml.Linq
Imports System.Xml.Serialization

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class RutaActualizacion
    Public Property Ruta As String
    Public Property Internet As Boolean
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class Actualizacion
    Public Property Nombre As String
    Public Property RutaLocal As String
    Public Property MD5 As String
    Public Property Tipo As String
    Public Property Descargado As Boolean
    Public Property Instalado As Boolean
    Public Property Errores As Boolean
    Public Property DescErrores As String
    Public Property Critico As Boolean
End Class

<ServiceContract([Namespace]:="http://tempuri.org/")>
Public Interface IwsSiMGA
    <OperationContract(Action:="http://tempuri.org/ObtenerRutasActualizaciones")>
    Function ObtenerRutasActualizaciones() As RutaActualizacion()

    <OperationContract(Action:="http://tempuri.org/ObtenerActualizaciones")>
    Function ObtenerActualizaciones() As Actualizacion()

    <OperationContract(Action:="http://tempuri.org/ObtenerActualizacionesV2")>
    Function ObtenerActualizacionesV2(Maquina As String) As Actualizacion()

    <OperationContract(Action:="http://tempuri.org/ObtenerActualizacionesHist")>
    Function ObtenerActualizacionesHist(Maquina As String) As Actualizacion()

    <OperationContract(Action:="http://tempuri.org/ValidaProcesado")>
    Function ValidaProcesado(MD5 As String, Maquina As String, Tipo As String) As Boolean

    <OperationContract(Action:="http://tempuri.org/MarcarProcesando")>
    Sub MarcarProcesando(MD5 As String, Maquina As String, Tipo As String)

    <OperationContract(Action:="http://tempuri.org/MarcarDescargado")>
    Sub MarcarDescargado(MD5 As String, Maquina As String, Tipo As String)

    <OperationContract(Action:="http://tempuri.org/MarcarInstalado")>
    Sub MarcarInstalado(MD5 As String, Maquina As String, Tipo As String)

    <OperationContract(Action:="http://tempuri.org/MarcarError")>
    Sub MarcarError(MD5 As String, Maquina As String, Tipo As String, Err As String)

    <OperationContract(Action:="http://tempuri.org/QuitarProcesando")>
    Sub QuitarProcesando(MD5 As String, Maquina As String, Tipo As String)

    <OperationContract(Action:="http://tempuri.org/MarcarReinstalar")>
    Sub MarcarReinstalar(MD5 As String, Maquina As String, Tipo As String)
End Interface

''' <summary>
''' Data file format:
''' &lt;Datos&gt;
'''   &lt;Rutas&gt;&lt;Ruta Internet="false"&gt;carpeta&lt;/Ruta&gt;&lt;Ruta Internet="true"&gt;http://localhost/archivos/&lt;/Ruta&gt;&lt;/Rutas&gt;
'''   &lt;Actualizaciones&gt;&lt;Actualizacion Nombre="" RutaLocal="" MD5="" Tipo="" Critico="false"/&gt;&lt;/Actualizaciones&gt;
'''   &lt;Estados&gt;&lt;Estado MD5="" Maquina="" Tipo="" Procesando="false" Descargado="false" Instalado="false" Errores="false" DescErrores=""/&gt;&lt;/Estados&gt;
''' &lt;/Datos&gt;
''' </summary>
Public Class Servicio
    Implements IwsSiMGA

    Private ReadOnly archivo As String
    Private ReadOnly candado As New Object()

    Public Sub New(archivoDatos As String)
        archivo = archivoDatos
    End Sub

    Private Shared Function Texto(e As XElement, nombre As String) As String
        Dim a = e?.Attribute(nombre)
        Return If(a Is Nothing, "", a.Value)
    End Function

    Private Shared Function Bandera(e As XElement, nombre As String) As Boolean
        Return String.Equals(Texto(e, nombre), "true", StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function BuscarEstado(doc As XDocument, md5 As String, maquina As String, tipo As String) As XElement
        Return doc.Root.Elements("Estados").Elements("Estado").FirstOrDefault(
            Function(e) Texto(e, "MD5") = md5 AndAlso Texto(e, "Maquina") = maquina AndAlso Texto(e, "Tipo") = tipo)
    End Function

    Private Shared Function Crear(act As XElement, estado As XElement) As Actualizacion
        Return New Actualizacion With {
            .Nombre = Texto(act, "Nombre"),
            .RutaLocal = Texto(act, "RutaLocal"),
            .MD5 = Texto(act, "MD5"),
            .Tipo = Texto(act, "Tipo"),
            .Descargado = Bandera(estado, "Descargado"),
            .Instalado = Bandera(estado, "Instalado"),
            .Errores = Bandera(estado, "Errores"),
            .DescErrores = Texto(estado, "DescErrores"),
            .Critico = Bandera(act, "Critico")
        }
    End Function

    Private Function Leer() As XDocument
        Return XDocument.Load(archivo)
    End Function

    ' Loads the file, finds or creates the state, applies the change and saves the file.
    Private Sub Cambiar(md5 As String, maquina As String, tipo As String, cambio As Action(Of XElement))
        SyncLock candado
            Dim doc = Leer()
            Dim estado = BuscarEstado(doc, md5, maquina, tipo)
            If estado Is Nothing Then
                Dim estados = doc.Root.Element("Estados")
                If estados Is Nothing Then
                    estados = New XElement("Estados")
                    doc.Root.Add(estados)
                End If
                estado = New XElement("Estado",
                    New XAttribute("MD5", If(md5, "")), New XAttribute("Maquina", If(maquina, "")), New XAttribute("Tipo", If(tipo, "")),
                    New XAttribute("Procesando", "false"), New XAttribute("Descargado", "false"), New XAttribute("Instalado", "false"),
                    New XAttribute("Errores", "false"), New XAttribute("DescErrores", ""))
                estados.Add(estado)
            End If
            cambio(estado)
            doc.Save(archivo)
        End SyncLock
    End Sub

    Public Function ObtenerRutasActualizaciones() As RutaActualizacion() Implements IwsSiMGA.ObtenerRutasActualizaciones
        SyncLock candado
            Dim carpeta = Path.GetDirectoryName(archivo)
            Return Leer().Root.Elements("Rutas").Elements("Ruta").Select(
                Function(r)
                    Dim internet = Bandera(r, "Internet")
                    Return New RutaActualizacion With {
                        .Ruta = If(internet, r.Value, Path.GetFullPath(Path.Combine(carpeta, r.Value))),
                        .Internet = internet}
                End Function).ToArray()
        End SyncLock
    End Function

    Public Function ObtenerActualizaciones() As Actualizacion() Implements IwsSiMGA.ObtenerActualizaciones
        SyncLock candado
            Return Leer().Root.Elements("Actualizaciones").Elements("Actualizacion").Select(
                Function(a) Crear(a, Nothing)).ToArray()
        End SyncLock
    End Function

    ' Every update with its state on the machine.
    Private Function DeLaMaquina(maquina As String) As Actualizacion()
        SyncLock candado
            Dim doc = Leer()
            Return doc.Root.Elements("Actualizaciones").Elements("Actualizacion").
                Select(Function(a) Crear(a, BuscarEstado(doc, Texto(a, "MD5"), maquina, Texto(a, "Tipo")))).ToArray()
        End SyncLock
    End Function

    ' Pending on the machine: not installed and not failed.
    Public Function ObtenerActualizacionesV2(Maquina As String) As Actualizacion() Implements IwsSiMGA.ObtenerActualizacionesV2
        Return DeLaMaquina(Maquina).Where(Function(x) Not x.Instalado AndAlso Not x.Errores).ToArray()
    End Function

    ' Processed on the machine: installed or failed.
    Public Function ObtenerActualizacionesHist(Maquina As String) As Actualizacion() Implements IwsSiMGA.ObtenerActualizacionesHist
        Return DeLaMaquina(Maquina).Where(Function(x) x.Instalado OrElse x.Errores).ToArray()
    End Function

    Public Function ValidaProcesado(MD5 As String, Maquina As String, Tipo As String) As Boolean Implements IwsSiMGA.ValidaProcesado
        SyncLock candado
            Return Bandera(BuscarEstado(Leer(), MD5, Maquina, Tipo), "Procesando")
        End SyncLock
    End Function

    Public Sub MarcarProcesando(MD5 As String, Maquina As String, Tipo As String) Implements IwsSiMGA.MarcarProcesando
        Cambiar(MD5, Maquina, Tipo, Sub(e)
                                        e.SetAttributeValue("Procesando", "true")
                                        e.SetAttributeValue("Errores", "false")
                                        e.SetAttributeValue("DescErrores", "")
                                    End Sub)
    End Sub

    Public Sub MarcarDescargado(MD5 As String, Maquina As String, Tipo As String) Implements IwsSiMGA.MarcarDescargado
        Cambiar(MD5, Maquina, Tipo, Sub(e) e.SetAttributeValue("Descargado", "true"))
    End Sub

    Public Sub MarcarInstalado(MD5 As String, Maquina As String, Tipo As String) Implements IwsSiMGA.MarcarInstalado
        Cambiar(MD5, Maquina, Tipo, Sub(e) e.SetAttributeValue("Instalado", "true"))
    End Sub

    Public Sub MarcarError(MD5 As String, Maquina As String, Tipo As String, Err As String) Implements IwsSiMGA.MarcarError
        Cambiar(MD5, Maquina, Tipo, Sub(e)
                                        e.SetAttributeValue("Errores", "true")
                                        e.SetAttributeValue("DescErrores", If(Err, ""))
                                    End Sub)
    End Sub

    Public Sub QuitarProcesando(MD5 As String, Maquina As String, Tipo As String) Implements IwsSiMGA.QuitarProcesando
        Cambiar(MD5, Maquina, Tipo, Sub(e) e.SetAttributeValue("Procesando", "false"))
    End Sub

    Public Sub MarcarReinstalar(MD5 As String, Maquina As String, Tipo As String) Implements IwsSiMGA.MarcarReinstalar
        Cambiar(MD5, Maquina, Tipo, Sub(e)
                                        e.SetAttributeValue("Procesando", "false")
                                        e.SetAttributeValue("Instalado", "false")
                                        e.SetAttributeValue("Errores", "false")
                                    End Sub)
    End Sub

End Class
