' Stand-in for the main application (SiMGA.exe) that UpdateSystem launches when the updates are
' done: a window that says what it is and shows the updater's screens inside it, as the main
' application does.
Module Principal
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New frmPrincipal)
    End Sub
End Module

Public Class frmPrincipal
    Inherits Form

    Private ReadOnly Contenido As New Panel With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "SiMGA"
        ClientSize = New Size(1280, 520)
        Dim botones As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        Dim buscar As New Button With {.Text = "Buscar actualizaciones", .AutoSize = True}
        Dim historial As New Button With {.Text = "Historial", .AutoSize = True}
        Dim aviso As New Label With {.AutoSize = True, .Padding = New Padding(10, 8, 0, 0),
            .Text = "Stand-in for the main application SiMGA, launched by UpdateSystem"}
        AddHandler buscar.Click, Sub() Muestra(New frmBuscar With {.Buscar = True})
        AddHandler historial.Click, Sub() Muestra(New frmHistorial)
        botones.Controls.AddRange({buscar, historial, aviso})
        Controls.Add(Contenido)
        Controls.Add(botones)

        ' The download routes that the updater's screens use, read from the service as Form1 does.
        For Each r In ws.ObtenerRutasActualizaciones
            ListaRutas.Add(New Archivos With {.Ruta = r.Ruta, .Internet = r.Internet})
        Next
    End Sub

    Private Sub Muestra(ByVal pantalla As Form)
        If Contenido.Controls.Count > 0 Then Contenido.Controls(0).Dispose()
        pantalla.TopLevel = False
        pantalla.Dock = DockStyle.Fill
        Contenido.Controls.Add(pantalla)
        pantalla.Show()
    End Sub
End Class
