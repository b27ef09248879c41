''' <summary>
''' Searches for updates for this computer and passes the ones the user picks to a download control.
''' Load resets the form only when Buscar is True. Button1 starts BackgroundWorker1, which fills
''' ListaActs off the UI thread, and RunWorkerCompleted shows the results in ListView1, grouped as
''' critical or other. Button2 gathers the checked rows into ListaActsSeleccionadas and hands them
''' as an array to a new usrArchivo in DescargasPanel. A search can start only while Button1's Image
''' is Nothing, which Load and a failed search restore.
''' </summary>
Public Class frmBuscar
    Private ListaActs() As ServicioWeb.Actualizacion
    Private ListaActsSeleccionadas As New List(Of ServicioWeb.Actualizacion)
    Public Property Buscar As Boolean
#Region "Formulario"
    Private Sub frmBuscar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Buscar Then
            ListaActs = Nothing
            ListaActsSeleccionadas = New List(Of ServicioWeb.Actualizacion)
            'CONTROLES
            Button1.Image = Nothing
            Button1.BackColor = Color.ForestGreen
            Button1.Enabled = True
            Button1.ForeColor = Color.White

            ListView1.Visible = False
            Button2.Visible = False
            Panel1.Visible = False

            With ListView1
                .View = View.Details
                .Groups.Clear()
                .ShowGroups = True
                .Groups.Add("Criticas", "Criticas")
                .Groups.Add("Otras", "Otras")
                .Columns.Clear()
                .Columns.Add("Nombre", 220, HorizontalAlignment.Left)
                .Columns.Add("MD5", 220, HorizontalAlignment.Left)
                .Columns.Add("Tipo", 70, HorizontalAlignment.Left)
            End With
        End If
    End Sub
#End Region
#Region "Busqueda"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The loading image acts as a busy flag, so clicks during a search do nothing and
        ' RunWorkerAsync is never called while the worker is still running.
        If Button1.Image Is Nothing Then
            Button1.Image = My.Resources.cargando
            Button1.BackColor = Color.White
            Button1.ForeColor = Color.Black
            Button1.Text = "BUSCANDO"
            Button1.FlatAppearance.MouseOverBackColor = Color.White
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on the worker thread, so the two-second pause and the service call do not block the
        ' UI.
        System.Threading.Thread.Sleep(2000)
        ' ListaActs is written here and read only in RunWorkerCompleted, which runs on the UI
        ' thread after this finishes.
        ListaActs = ws.ObtenerActualizacionesV2(My.Computer.Name)
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' A failed search is reported and BUSCAR is offered again.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
            Button1.Image = Nothing
            Button1.BackColor = Color.ForestGreen
            Button1.ForeColor = Color.White
            Button1.Text = "BUSCAR"
            Button1.FlatAppearance.MouseOverBackColor = Color.Empty
            Exit Sub
        End If
        Button1.Visible = False
        Panel1.Visible = False
        ListView1.Visible = True
        Button2.Visible = True
        ' The groups and the list are emptied first, so repeated searches do not pile up rows.
        ListView1.Groups("Criticas").Items.Clear()
        ListView1.Groups("Otras").Items.Clear()
        ListView1.Items.Clear()
        ' A Nothing or empty result leaves the list empty, and Button2's Enabled state and colour
        ' are not changed.
        If ListaActs IsNot Nothing Then
            If ListaActs.Length > 0 Then
                Button2.Enabled = True
                Button2.BackColor = Color.ForestGreen
                For Each act As ServicioWeb.Actualizacion In ListaActs
                    If act.Critico Then
                        Dim lvi As ListViewItem = ListView1.Items.Add(act.Nombre)
                        lvi.SubItems.Add(act.MD5)
                        lvi.SubItems.Add(act.Tipo)
                        ' Tag keeps the whole update object, so Button2_Click can recover it from
                        ' the row.
                        lvi.Tag = act
                        ListView1.Groups("Criticas").Items.Add(lvi)
                    Else
                        Dim lvi As ListViewItem = ListView1.Items.Add(act.Nombre)
                        lvi.SubItems.Add(act.MD5)
                        lvi.SubItems.Add(act.Tipo)
                        lvi.Tag = act
                        ListView1.Groups("Otras").Items.Add(lvi)
                    End If
                Next
            End If
        End If
    End Sub
#End Region
#Region "Descarga"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ListaActsSeleccionadas = New List(Of ServicioWeb.Actualizacion)
        ' Only checked rows are taken; if none are checked, usrArchivo gets an empty array.
        For Each lvi As ListViewItem In ListView1.Items
            If lvi.Checked Then ListaActsSeleccionadas.Add(CType(lvi.Tag, ServicioWeb.Actualizacion))
        Next
        Button2.Visible = False
        ListView1.Visible = False
        Panel1.Visible = True
        Dim usr As New usrArchivo
        usr.ListaActualizaciones = ListaActsSeleccionadas.ToArray
        usr.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        ' Any earlier download control is removed, so the panel only ever holds the current one.
        DescargasPanel.Controls.Clear()
        DescargasPanel.Controls.Add(usr)
        usr.Show()
        ' Iniciar is called after the list is set and the control is shown.
        usr.Iniciar()
    End Sub
#End Region
End Class
