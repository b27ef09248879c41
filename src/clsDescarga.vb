''' <summary>
''' Downloads one update from the first route that has it, checks its MD5 and installs it in
''' RutaLocal, raising an event at each step. Iniciar runs on the caller's thread.
''' </summary>
Public Class clsDescarga
    ''' <summary>
    ''' Raised with the step's exception message when anything in Iniciar throws, including a hash
    ''' mismatch or no route having the file. In that case Completa is not raised, so a caller sees
    ''' either MarcoError or Completa for each run.
    ''' </summary>
    Public Event MarcoError(ByVal sender As Object, ByVal err As String)
    Public Event Completa(ByVal Sender As Object)
    Public Event EstadoProceso(ByVal sender As Object, ByVal id As Integer, ByVal Descripcion As String)
    Public Event Procesando(ByVal Sender As Object)
    Public Event Descargando(ByVal Sender As Object)
    Public Event Instalando(ByVal Sender As Object)
    ''' <summary>
    ''' Whole percentages from 0 to 100, raised only by Copia and only while a download is running.
    ''' </summary>
    Public Event Progreso(ByVal Porcentaje As Integer)

    Public Property Nombre As String
    Public Property RutaLocal As String
    Public Property MD5 As String
    Public Property Tipo As String
    Public Property Maquina As String
    Public Property RutasDescargas As List(Of Archivos)
    ''' <summary>
    ''' When true and the file is still in the download folder, Iniciar skips the download. The MD5
    ''' check still runs.
    ''' </summary>
    Public Property YaDescargado As Boolean
    ''' <summary>
    ''' When true, Iniciar skips the copy into RutaLocal after the hash check.
    ''' </summary>
    Public Property YaInstalado As Boolean
    Public Property ConError As Boolean
    Public Property Critica As Boolean

    ''' <summary>
    ''' The file's path in the "Descargas" folder beside the program. Descargar, Copia, CalculaMD5
    ''' and the install step all use this one path, so the hashed file is the same file that gets
    ''' copied.
    ''' </summary>
    Private ReadOnly Property ArchivoDescargado As String
        Get
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Descargas", Nombre)
        End Get
    End Property

    Public Sub Iniciar()
        RaiseEvent Procesando(Me)
        Try
            ' A file flagged as downloaded but missing from disk is downloaded again rather than
            ' failing.
            If Not (YaDescargado AndAlso IO.File.Exists(ArchivoDescargado)) Then
                RaiseEvent Descargando(Me)
                Descargar()
            End If
            Dim md5Archivo = CalculaMD5(ArchivoDescargado)
            ' The comparison ignores case because CalculaMD5 returns uppercase hex while the
            ' expected value may be written in either case.
            If Not String.Equals(md5Archivo, MD5, StringComparison.OrdinalIgnoreCase) Then
                Throw New Exception("El MD5 de " & Nombre & " (" & md5Archivo & ") no coincide con " & MD5)
            End If
            If Not YaInstalado Then
                RaiseEvent Instalando(Me)
                ' Path.Combine returns RutaLocal unchanged when it is an absolute path. A relative
                ' one is placed under the program folder.
                Dim destino = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, RutaLocal)
                IO.Directory.CreateDirectory(destino)
                ' Overwrite is on, so a reinstall replaces the copy already in RutaLocal.
                IO.File.Copy(ArchivoDescargado, IO.Path.Combine(destino, Nombre), True)
            End If
        Catch ex As Exception
            RaiseEvent MarcoError(Me, "Error al procesar " & Nombre & ": " & ex.Message)
            ' Leaving here keeps Completa from being raised after an error.
            Exit Sub
        End Try
        RaiseEvent Completa(Me)
    End Sub

    ''' <summary>
    ''' Copies Nombre from the first route that has it into the download folder. A folder route is
    ''' read as a file; an Internet route is fetched over HTTP, a 404 passing on to the next route.
    ''' </summary>
    Private Sub Descargar()
        ' Creates the Descargas folder before Copia opens the output file there.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ArchivoDescargado))
        ' Routes are tried in list order, and the first one that has the file wins. An empty list
        ' goes straight to the FileNotFoundException below.
        For Each r In RutasDescargas
            If Not r.Internet Then
                Dim origen = IO.Path.Combine(r.Ruta, Nombre)
                If IO.File.Exists(origen) Then
                    Using entrada = IO.File.OpenRead(origen)
                        Copia(entrada, entrada.Length)
                    End Using
                    Exit Sub
                End If
            Else
                ' Only an HTTP 404 moves on to the next route. Any other failure, such as a
                ' timeout or a server error, leaves Descargar and reaches Iniciar's catch without
                ' trying later routes.
                Try
                    Using respuesta = Net.WebRequest.Create(r.Ruta & Nombre).GetResponse(), entrada = respuesta.GetResponseStream()
                        Copia(entrada, respuesta.ContentLength)
                    End Using
                    Exit Sub
                Catch ex As Net.WebException When TypeOf ex.Response Is Net.HttpWebResponse AndAlso
                        CType(ex.Response, Net.HttpWebResponse).StatusCode = Net.HttpStatusCode.NotFound
                End Try
            End If
        Next
        Throw New IO.FileNotFoundException("Ninguna ruta de descarga tiene " & Nombre)
    End Sub

    ''' <summary>
    ''' total is the expected length. An HTTP response of unknown length gives -1, and then the
    ''' total &gt; 0 test suppresses intermediate percentages.
    ''' </summary>
    Private Sub Copia(ByVal entrada As IO.Stream, ByVal total As Long)
        Dim buffer(8191) As Byte, leidos As Integer, copiados As Long, porcentaje As Integer = 0
        RaiseEvent Progreso(0)
        ' File.Create truncates any earlier partial download of the same name.
        Using salida = IO.File.Create(ArchivoDescargado)
            Do
                leidos = entrada.Read(buffer, 0, buffer.Length)
                If leidos = 0 Then Exit Do
                salida.Write(buffer, 0, leidos)
                copiados += leidos
                ' An event is raised only when the whole percentage changes. With total 20000, the
                ' reads give 8192, 16384 and 20000 copied bytes, so the events are 40, 81 and 100.
                If total > 0 AndAlso CInt(copiados * 100 \ total) <> porcentaje Then
                    porcentaje = CInt(copiados * 100 \ total)
                    RaiseEvent Progreso(porcentaje)
                End If
            Loop
        End Using
        ' Guarantees a final 100 when total was unknown or the stream ended short of total.
        If porcentaje <> 100 Then RaiseEvent Progreso(100)
    End Sub

    ''' <summary>
    ''' Returns 32 uppercase hex characters with the dashes of BitConverter removed.
    ''' </summary>
    Private Shared Function CalculaMD5(ByVal archivo As String) As String
        Using calculo = Security.Cryptography.MD5.Create(), entrada = IO.File.OpenRead(archivo)
            Return BitConverter.ToString(calculo.ComputeHash(entrada)).Replace("-", "")
        End Using
    End Function
End Class
