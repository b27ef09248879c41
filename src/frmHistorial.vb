''' <summary>
''' Shows this computer's update history in a grouped list and lets the user pick entries to
''' reinstall. Loading the form starts BackgroundWorker1, which fetches the history, and its
''' completion handler rebuilds the list from ListaActs. Clicking the button copies the checked
''' entries into ListaActsSeleccionadas and starts BackgroundWorker2, which flags each one on the
''' service and then runs BackgroundWorker1 again to refresh. The button caption acts as the state
''' flag: "REINSTALAR" means idle and "APLICANDO" means busy.
''' </summary>
Public Class frmHistorial
    Private ListaActs As ServicioWeb.Actualizacion()
    Private ListaActsSeleccionadas As New List(Of ServicioWeb.Actualizacion)

    Private Sub frmHistorial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With ListView1
            .View = View.Details
            .Groups.Clear()
            .ShowGroups = True
            .Groups.Add("Correctas", "Correctas")
            .Groups.Add("Errores", "Errores")
            .SmallImageList = ImageList1

            .Columns.Clear()
            .Columns.Add("Nombre", 220, HorizontalAlignment.Left)
            .Columns.Add("Tipo", 70, HorizontalAlignment.Left)
            .Columns.Add("Descripcion", 400, HorizontalAlignment.Left)
        End With

        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ListaActsSeleccionadas = New List(Of ServicioWeb.Actualizacion)
        ' The history is requested by machine name. If this call throws, ListaActs keeps whatever
        ' value it had before.
        ListaActs = ws.ObtenerActualizacionesHist(My.Computer.Name)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The error is only reported, and the rebuild below still runs from the current ListaActs.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message)
        ListView1.Visible = True
        Button2.Visible = True

        ' Each refresh starts from an empty view, so entries are not duplicated when the list
        ' reloads after a reinstall.
        ListView1.Groups("Correctas").Items.Clear()
        ListView1.Groups("Errores").Items.Clear()
        ListView1.Items.Clear()

        ' With no entries the list stays empty and the button keeps its state (disabled on first
        ' load), but not the busy caption of a reinstall, which is cleared below.
        If ListaActs IsNot Nothing Then
            If ListaActs.Length > 0 Then
                Button2.ForeColor = Color.White
                Button2.Enabled = True
                Button2.BackColor = Color.ForestGreen
                For Each act As ServicioWeb.Actualizacion In ListaActs
                    ' Entries without errors go under "Correctas" with a fixed success text.
                    ' Failed ones go under "Errores" with the service's error description.
                    If act.Errores = False Then
                        Dim lvi = ListView1.Items.Add(act.Nombre)
                        lvi.ImageKey = "yes.png"
                        lvi.SubItems.Add(act.Tipo)
                        lvi.SubItems.Add("Instalacion instalada correctamente")

                        ' The record is kept in Tag so that the click handler can get it back from
                        ' the checked items.
                        lvi.Tag = act
                        ListView1.Groups("Correctas").Items.Add(lvi)
                    Else
                        Dim lvi = ListView1.Items.Add(act.Nombre)
                        lvi.ImageKey = "erase.png"
                        lvi.SubItems.Add(act.Tipo)
                        lvi.SubItems.Add(act.DescErrores)

                        lvi.Tag = act
                        ListView1.Groups("Errores").Items.Add(lvi)
                    End If
                Next
            End If
        End If
        Button2.Text = "REINSTALAR"
        Button2.Image = Nothing

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The caption check stops a second start while a reinstall is running. The caption stays
        ' "APLICANDO" until the refresh completes.
        If Button2.Text = "REINSTALAR" Then
            ListaActsSeleccionadas = New List(Of ServicioWeb.Actualizacion)
            For Each item As ListViewItem In ListView1.Items
                If item.Checked Then
                    ListaActsSeleccionadas.Add(item.Tag)
                End If
            Next
            Button2.Text = "APLICANDO"
            Button2.Image = My.Resources.cargando
            Button2.BackColor = Color.White
            Button2.ForeColor = Color.Black
            BackgroundWorker2.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        System.Threading.Thread.Sleep(2000)

        For Each act As ServicioWeb.Actualizacion In ListaActsSeleccionadas
            ' An exception on one entry ends the loop, and the entries after it are not marked.
            ws.MarcarReinstalar(act.MD5, My.Computer.Name, act.Tipo)
        Next
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message)
        ' Clearing ListaActs makes a failed refresh show an empty list instead of entries from
        ' before the reinstall.
        ListaActs = Nothing
        BackgroundWorker1.RunWorkerAsync()
    End Sub
End Class
