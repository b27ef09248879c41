Imports System.IO

Public Class clsDescargaTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary folder named with a fresh GUID, so tests never
    ''' share files, and Dispose removes it.
    ''' </summary>
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "clsDescargaTests_" & Guid.NewGuid.ToString("N"))

    ''' <summary>
    ''' Builds a download whose route list puts a folder that is never created ahead of the real
    ''' origin, so the first route cannot supply the file and the second must. Passing Nothing for
    ''' contenido leaves the origin empty, so no route has the file. Each event appends a label to
    ''' eventos so tests can check the order.
    ''' </summary>
    Private Function Descarga(ByVal contenido As String, ByVal md5 As String, ByVal eventos As List(Of String)) As clsDescarga
        Dim origen = Path.Combine(Carpeta, "origen")
        Directory.CreateDirectory(origen)
        If contenido IsNot Nothing Then File.WriteAllText(Path.Combine(origen, "nota.txt"), contenido)
        Dim d As New clsDescarga With {.Nombre = "nota.txt", .RutaLocal = Path.Combine(Carpeta, "destino"), .MD5 = md5, .Tipo = "1", .Maquina = "PC",
            .RutasDescargas = New List(Of Archivos) From {New Archivos With {.Ruta = Path.Combine(Carpeta, "vacia")}, New Archivos With {.Ruta = origen}}}
        AddHandler d.Procesando, Sub(s) eventos.Add("Procesando")
        AddHandler d.Descargando, Sub(s) eventos.Add("Descargando")
        AddHandler d.Progreso, Sub(p) eventos.Add("Progreso " & p)
        AddHandler d.Instalando, Sub(s) eventos.Add("Instalando")
        AddHandler d.Completa, Sub(s) eventos.Add("Completa")
        AddHandler d.MarcoError, Sub(s, err) eventos.Add("MarcoError " & err)
        Return d
    End Function

    ''' <summary>
    ''' Every test calls Descarga, which creates origen and so Carpeta, so the recursive delete
    ''' finds the folder here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Carpeta, True)
    End Sub

    <Fact>
    Public Sub InstalaDesdeCarpetaConSusEventosEnOrden()
        Dim eventos As New List(Of String)
        ' MD5 of "hola", given in lower case.
        Descarga("hola", "4d186321c1a7f0f354b297e8914ab240", eventos).Iniciar()
        Assert.Equal("hola", File.ReadAllText(Path.Combine(Carpeta, "destino", "nota.txt")))
        Assert.Equal({"Procesando", "Descargando", "Progreso 0", "Progreso 100", "Instalando", "Completa"}, eventos)
    End Sub

    <Fact>
    Public Sub UnMD5DistintoMarcaErrorYNoInstala()
        Dim eventos As New List(Of String)
        Descarga("hola", "00000000000000000000000000000000", eventos).Iniciar()
        Assert.False(File.Exists(Path.Combine(Carpeta, "destino", "nota.txt")))
        ' The mismatch is reported as the last event, with a message naming MD5, and the
        ' destination file was never written.
        Assert.StartsWith("MarcoError", eventos.Last)
        Assert.Contains("MD5", eventos.Last)
        Assert.DoesNotContain("Completa", eventos)
    End Sub

    <Fact>
    Public Sub SinRutaQueLoTengaMarcaError()
        Dim eventos As New List(Of String)
        Descarga(Nothing, "4d186321c1a7f0f354b297e8914ab240", eventos).Iniciar()
        ' Without the file, processing and downloading still begin before the error, and nothing
        ' is installed.
        Assert.Equal({"Procesando", "Descargando"}, eventos.Take(2))
        Assert.StartsWith("MarcoError", eventos.Last)
        Assert.DoesNotContain("Instalando", eventos)
        Assert.DoesNotContain("Completa", eventos)
    End Sub
End Class
