Imports System.IO
Imports System.Xml.Linq

''' <summary>
''' Runs the web service's stand-in (stubs/wsSiMGA) on a test's own data, on loopback, and points
''' the shared ws at it. Its folder holds datos.xml, carpeta (the folder route) and archivos (the
''' files of the Internet route).
''' </summary>
Public Class Servicio
    Implements IDisposable

    Public Const Url As String = "http://127.0.0.1:18790"
    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "UpdateSystemTests_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Proceso As Process

    Public Sub New(ByVal actualizaciones As XElement, Optional ByVal estados As XElement = Nothing)
        Directory.CreateDirectory(Path.Combine(Carpeta, "carpeta"))
        Directory.CreateDirectory(Path.Combine(Carpeta, "archivos"))
        Dim datos As New XElement("Datos",
            <Rutas><Ruta Internet="false">carpeta</Ruta><Ruta Internet="true"><%= Url %>/archivos/</Ruta></Rutas>,
            actualizaciones, If(estados, <Estados/>))
        datos.Save(ArchivoDatos)
        Dim base = AppDomain.CurrentDomain.BaseDirectory
        Dim dll = Path.GetFullPath(Path.Combine(base, "..", "..", "..", "..", "stubs", "wsSiMGA", "bin", New DirectoryInfo(base).Parent.Name, "net10.0", "wsSiMGA.dll"))
        Proceso = Process.Start(New ProcessStartInfo("dotnet", """" & dll & """ """ & ArchivoDatos & """ " & Url) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim limite = Now.AddSeconds(30)
        Do
            Try
                Net.WebRequest.Create(Url & "/wsSiMGA/wsSimga.asmx").GetResponse().Close()
                Exit Do
            Catch ex As Net.WebException When Now < limite
                Threading.Thread.Sleep(200)
            End Try
        Loop
        ws.Url = Url & "/wsSiMGA/wsSimga.asmx"
    End Sub

    Public ReadOnly Property ArchivoDatos As String
        Get
            Return Path.Combine(Carpeta, "datos.xml")
        End Get
    End Property

    ''' <summary>The state of an update on this machine, as the service keeps it.</summary>
    Public Function Estado(ByVal md5 As String) As XElement
        Return XElement.Load(ArchivoDatos).Element("Estados").Elements("Estado").Single(Function(e) e.@MD5 = md5 AndAlso e.@Maquina = My.Computer.Name)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Proceso.Kill()
        Proceso.WaitForExit()
        Directory.Delete(Carpeta, True)
    End Sub

    ''' <summary>Pumps the UI until hecho holds or the time runs out.</summary>
    Public Shared Function Espera(ByVal hecho As Func(Of Boolean), Optional ByVal segundos As Integer = 60) As Boolean
        Dim limite = Now.AddSeconds(segundos)
        Do Until hecho() OrElse Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return hecho()
    End Function

    ''' <summary>
    ''' Pumps the UI until the program has shown cuantos message boxes, closing each, and gives how
    ''' many it showed.
    ''' </summary>
    Public Shared Function EsperaMensajes(ByVal cuantos As Integer) As Integer
        Dim vistos As Integer
        Using t As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToArray
                                       vistos += 1
                                       f.Close()
                                   Next
                               End Sub
            Espera(Function() vistos >= cuantos)
        End Using
        Return vistos
    End Function
End Class
