Imports System.IO

<Collection("UI")>
Public Class PantallasTests
    ' MD5 of "uno" and of "dos".
    Const MD5Uno As String = "1eaa8bb195869a23f081acbb5bf08527"
    Const MD5Dos As String = "0196f6c4f97df3f48d570c23e46501ae"

    ''' <summary>
    ''' Names of the updates the service still reports as pending for this machine through
    ''' ObtenerActualizacionesV2.
    ''' </summary>
    Private Shared Function Pendientes() As String()
        Return ws.ObtenerActualizacionesV2(My.Computer.Name).Select(Function(a) a.Nombre).ToArray
    End Function

    <Fact>
    Public Sub BuscaPorGruposEInstalaLaMarcada()
        Dim destino = Path.Combine(Path.GetTempPath(), "PantallasTests_" & Guid.NewGuid.ToString("N"))
        Using s As New Servicio(<Actualizaciones>
                                    <Actualizacion Nombre="uno.txt" RutaLocal=<%= destino %> MD5=<%= MD5Uno %> Tipo="1" Critico="true"/>
                                    <Actualizacion Nombre="dos.txt" RutaLocal=<%= destino %> MD5=<%= MD5Dos %> Tipo="1" Critico="false"/>
                                </Actualizaciones>)
            ' Only uno.txt gets a file, and only the checked update is installed, so dos.txt never
            ' needs one.
            File.WriteAllText(Path.Combine(s.Carpeta, "carpeta", "uno.txt"), "uno")
            ' What the main application does before it shows the screen.
            ListaRutas = ws.ObtenerRutasActualizaciones.Select(Function(r) New Archivos With {.Ruta = r.Ruta, .Internet = r.Internet}).ToList
            Dim f As New frmBuscar With {.Buscar = True}
            f.Show()
            ' Button1 starts the search. The list fills later, which is why the next line waits
            ' for it.
            f.Button1.PerformClick()
            Assert.True(Servicio.Espera(Function() f.ListView1.Items.Count = 2))
            ' Grouping follows Critico: the critical update goes to "Criticas" and the other to
            ' "Otras".
            Assert.Equal("uno.txt", f.ListView1.Groups("Criticas").Items.Cast(Of ListViewItem).Single.Text)
            Assert.Equal("dos.txt", f.ListView1.Groups("Otras").Items.Cast(Of ListViewItem).Single.Text)

            f.ListView1.Groups("Criticas").Items(0).Checked = True
            ' Button2 installs the checked items. The first control in DescargasPanel is the
            ' usrArchivo that reports the progress.
            f.Button2.PerformClick()
            Dim usr = CType(f.DescargasPanel.Controls(0), usrArchivo)
            Assert.True(Servicio.Espera(Function() usr.Label1.Text = "Actualizaciones Listas"))
            Assert.Equal("uno", File.ReadAllText(Path.Combine(destino, "uno.txt")))
            ' Installing uno removes it from the pending list, while the unchecked dos stays
            ' pending.
            Assert.Equal({"dos.txt"}, Pendientes)
            f.Close()
        End Using
        Directory.Delete(destino, True)
    End Sub

    <Fact>
    Public Sub SinNadaMarcadoTerminaEnActualizacionesListas()
        Using s As New Servicio(<Actualizaciones>
                                    <Actualizacion Nombre="uno.txt" RutaLocal="x" MD5=<%= MD5Uno %> Tipo="1" Critico="true"/>
                                </Actualizaciones>)
            Dim f As New frmBuscar With {.Buscar = True}
            f.Show()
            f.Button1.PerformClick()
            Assert.True(Servicio.Espera(Function() f.ListView1.Items.Count = 1))
            ' With nothing checked, the label reads "Actualizaciones Listas" at once, with no
            ' wait. The service still lists uno as pending.
            f.Button2.PerformClick()
            Assert.Equal("Actualizaciones Listas", CType(f.DescargasPanel.Controls(0), usrArchivo).Label1.Text)
            Assert.Equal({"uno.txt"}, Pendientes)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SinRespuestaDelServicioAvisaYDejaBuscarDeNuevo()
        Using s As New Servicio(<Actualizaciones>
                                    <Actualizacion Nombre="uno.txt" RutaLocal="x" MD5=<%= MD5Uno %> Tipo="1" Critico="true"/>
                                </Actualizaciones>)
            Dim f As New frmBuscar With {.Buscar = True}
            f.Show()
            ' Moving the data file away makes the service fail the next search.
            File.Move(s.ArchivoDatos, s.ArchivoDatos & ".fuera")
            f.Button1.PerformClick()
            Assert.Equal(1, Servicio.EsperaMensajes(1))
            ' After the failure, the search button stays visible and the list stays hidden, so the
            ' user can search again.
            Assert.Equal({True, False}, {f.Button1.Visible, f.ListView1.Visible})

            ' Putting the file back lets the second search succeed.
            File.Move(s.ArchivoDatos & ".fuera", s.ArchivoDatos)
            f.Button1.PerformClick()
            Assert.True(Servicio.Espera(Function() f.ListView1.Items.Count = 1))

            ' The service stops answering before the install.
            File.Move(s.ArchivoDatos, s.ArchivoDatos & ".fuera")
            f.ListView1.Items(0).Checked = True
            f.Button2.PerformClick()
            Dim usr = CType(f.DescargasPanel.Controls(0), usrArchivo)
            ' Even when the service fails during the install, the screen ends at "Actualizaciones
            ' Listas". Label2 shows the error text, and the same text is logged after "Error
            ' #600:".
            Assert.True(Servicio.Espera(Function() usr.Label1.Text = "Actualizaciones Listas"))
            Assert.NotEmpty(usr.Label2.Text)
            Assert.Contains("Error #600:" & usr.Label2.Text, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateSystem.log")))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub HistorialPorGruposYReinstalaLaMarcada()
        Using s As New Servicio(<Actualizaciones>
                                    <Actualizacion Nombre="uno.txt" RutaLocal="x" MD5=<%= MD5Uno %> Tipo="1" Critico="true"/>
                                    <Actualizacion Nombre="dos.txt" RutaLocal="x" MD5=<%= MD5Dos %> Tipo="1" Critico="false"/>
                                </Actualizaciones>,
                                <Estados>
                                    <Estado MD5=<%= MD5Uno %> Maquina=<%= My.Computer.Name %> Tipo="1" Procesando="true" Descargado="true" Instalado="true" Errores="false" DescErrores=""/>
                                    <Estado MD5=<%= MD5Dos %> Maquina=<%= My.Computer.Name %> Tipo="1" Procesando="false" Descargado="false" Instalado="false" Errores="true" DescErrores="sin ruta"/>
                                </Estados>)
            Dim f As New frmHistorial
            f.Show()
            ' frmHistorial loads on Show, so the test only waits for the list to fill.
            Assert.True(Servicio.Espera(Function() f.ListView1.Items.Count = 2))
            Dim correcta = f.ListView1.Groups("Correctas").Items.Cast(Of ListViewItem).Single
            Dim erronea = f.ListView1.Groups("Errores").Items.Cast(Of ListViewItem).Single
            ' A correct install shows yes.png and a fixed text. A failed one shows erase.png with
            ' its DescErrores in the third column.
            Assert.Equal({"uno.txt", "yes.png", "Instalacion instalada correctamente"}, {correcta.Text, correcta.ImageKey, correcta.SubItems(2).Text})
            Assert.Equal({"dos.txt", "erase.png", "sin ruta"}, {erronea.Text, erronea.ImageKey, erronea.SubItems(2).Text})
            ' The image list holds erase.png at index 0 and yes.png at index 1.
            Assert.Equal({0, 1}, {f.ImageList1.Images.IndexOfKey(erronea.ImageKey), f.ImageList1.Images.IndexOfKey(correcta.ImageKey)})

            correcta.Checked = True
            f.Button2.PerformClick()
            ' Reinstalling the checked item reloads the history. Only the failed dos.txt remains,
            ' and uno.txt is pending again.
            Assert.True(Servicio.Espera(Function() f.ListView1.Items.Count = 1))
            Assert.Equal("dos.txt", f.ListView1.Items(0).Text)
            Assert.Equal({"uno.txt"}, Pendientes)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SinRespuestaDelServicioReinstalarYRecargarAvisan()
        Using s As New Servicio(<Actualizaciones>
                                    <Actualizacion Nombre="uno.txt" RutaLocal="x" MD5=<%= MD5Uno %> Tipo="1" Critico="true"/>
                                </Actualizaciones>,
                                <Estados>
                                    <Estado MD5=<%= MD5Uno %> Maquina=<%= My.Computer.Name %> Tipo="1" Procesando="true" Descargado="true" Instalado="true" Errores="false" DescErrores=""/>
                                </Estados>)
            Dim f As New frmHistorial
            f.Show()
            Assert.True(Servicio.Espera(Function() f.ListView1.Items.Count = 1))
            File.Move(s.ArchivoDatos, s.ArchivoDatos & ".fuera")
            f.ListView1.Items(0).Checked = True
            f.Button2.PerformClick()
            ' With the service gone, both the reinstall and the reload that follows report a
            ' failure, giving two messages, and the list is left empty.
            Assert.Equal(2, Servicio.EsperaMensajes(2))
            Assert.Empty(f.ListView1.Items)
            f.Close()
        End Using
    End Sub
End Class
