Imports System.IO
Imports System.Reflection

<Collection("UI")>
Public Class Form1Tests
    ' MD5 of "uno" and of "dos".
    Const MD5Uno As String = "1eaa8bb195869a23f081acbb5bf08527"
    Const MD5Dos As String = "0196f6c4f97df3f48d570c23e46501ae"

    ''' <summary>
    ''' Calls the control's protected OnXxx method through reflection, which raises the event as
    ''' user input would. Reflection wraps any exception in TargetInvocationException, and
    ''' SinServicioNoCarga relies on that.
    ''' </summary>
    Private Shared Sub Lanza(ByVal control As Control, ByVal evento As String, ByVal e As EventArgs)
        control.GetType().GetMethod("On" & evento, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub InstalaCadaActualizacionDesdeSuRutaYCierra()
        ' A unique absolute folder per run keeps runs apart, and the Directory.Delete at the end
        ' removes only this run's files.
        Dim destino = Path.Combine(Path.GetTempPath(), "Form1Tests_" & Guid.NewGuid.ToString("N"))
        Using s As New Servicio(<Actualizaciones>
                                    <Actualizacion Nombre="uno.txt" RutaLocal=<%= destino %> MD5=<%= MD5Uno %> Tipo="1" Critico="true"/>
                                    <Actualizacion Nombre="dos.txt" RutaLocal=<%= destino %> MD5=<%= MD5Dos.ToUpper %> Tipo="1" Critico="false"/>
                                </Actualizaciones>)
            ' "uno" is written only under carpeta and "dos" only under archivos, so each update is
            ' found on a different route.
            File.WriteAllText(Path.Combine(s.Carpeta, "carpeta", "uno.txt"), "uno")
            File.WriteAllText(Path.Combine(s.Carpeta, "archivos", "dos.txt"), "dos")
            Dim f As New Form1
            f.Show()
            ' Form1 disposes itself when its run is over, so the test waits for that before
            ' checking results.
            Assert.True(Servicio.Espera(Function() f.IsDisposed))
            Assert.Equal("uno", File.ReadAllText(Path.Combine(destino, "uno.txt")))
            Assert.Equal("dos", File.ReadAllText(Path.Combine(destino, "dos.txt")))
            For Each md5 In {MD5Uno, MD5Dos.ToUpper}
                Dim estado = s.Estado(md5)
                ' After a successful run, Procesando stays true alongside Descargado and
                ' Instalado.
                Assert.Equal({"true", "true", "true", "false"}, {estado.@Procesando, estado.@Descargado, estado.@Instalado, estado.@Errores})
            Next
        End Using
        Directory.Delete(destino, True)
    End Sub

    <Fact>
    Public Sub UnaActualizacionQueNingunaRutaTieneQuedaConErrorYCierra()
        Using s As New Servicio(<Actualizaciones>
                                    <Actualizacion Nombre="falta.txt" RutaLocal="x" MD5=<%= MD5Uno %> Tipo="1" Critico="false"/>
                                </Actualizaciones>)
            Dim f As New Form1
            f.Show()
            Assert.True(Servicio.Espera(Function() f.IsDisposed))
            Dim estado = s.Estado(MD5Uno)
            ' On failure Procesando ends false, unlike the successful case, where it stays true.
            Assert.Equal({"false", "true"}, {estado.@Procesando, estado.@Errores})
            Assert.Contains("falta.txt", estado.@DescErrores)
        End Using
    End Sub

    <Fact>
    Public Sub UnFalloDelServicioAlCargarQuedaEnElLogYCierra()
        Using s As New Servicio(<Actualizaciones/>)
            ' With the data file gone, the service cannot answer while the form loads. The failure
            ' must reach the log as Error #600 and the form must still close.
            File.Delete(s.ArchivoDatos)
            Dim f As New Form1
            f.Show()
            Assert.True(Servicio.Espera(Function() f.IsDisposed))
            Assert.Contains("[LogUpdate] Error #600:", File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateSystem.log")))
        End Using
    End Sub

    <Fact>
    Public Sub SinServicioNoCarga()
        ' Mono's Show reports an exception of Load without passing it on, so Load is raised directly.
        Dim f As New Form1
        ' No service exists in this test, so Load throws. The real message is inside the
        ' reflection wrapper.
        Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Lanza(f, "Load", EventArgs.Empty))
        Assert.Equal("No se pudo conectar con el servicio web", ex.InnerException.Message)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DobleClicEnElBannerCierraEnSeguida()
        Using s As New Servicio(<Actualizaciones/>)
            Dim f As New Form1
            f.Show()
            Lanza(f.Label1, "DoubleClick", EventArgs.Empty)
            ' No service result is awaited: the double click disposes the form at once.
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ArrastrarElBannerMueveLaVentana()
        Using s As New Servicio(<Actualizaciones/>)
            Dim f As New Form1
            f.Show()
            Dim inicio = f.Location
            Lanza(f.Label1, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 10, 0))
            ' The mouse moved from (100,10) to (112,15), so the window moves by (12,5).
            Lanza(f.Label1, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 112, 15, 0))
            Assert.Equal(New Point(inicio.X + 12, inicio.Y + 5), f.Location)
            Lanza(f.Label1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 112, 15, 0))
            ' After MouseUp, a move with no button held must leave the window where it was.
            Lanza(f.Label1, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 150, 40, 0))
            Assert.Equal(New Point(inicio.X + 12, inicio.Y + 5), f.Location)
            f.Close()
        End Using
    End Sub
End Class
