' Works through ListaActualizaciones one entry at a time, handing each entry that ws does not
' report as already processed to a clsDescarga and showing its progress in the labels and progress
' bar. Iniciar resets the counters and starts BackgroundWorker1. Each worker run handles the entry
' at ActualizacionActual, and its completion advances the index and starts the other worker, so
' the two workers take turns. clsDescarga events reach the handlers at the bottom, which update
' the controls through SetText and SetValue and record each stage on ws. Completa is raised once
' the index passes the last entry, or at once for an empty list.
Imports RG

Public Class usrArchivo


    ''' <summary>
    ''' Must be set before Iniciar, which reads its Length; entries are processed in array order.
    ''' </summary>
    Public Property ListaActualizaciones As ServicioWeb.Actualizacion()
    Public Event Completa(ByVal Sender As Object)

    ''' <summary>
    ''' Incremented by ActCompleta and ErrArchivo, once per entry that clsDescarga finished or
    ''' failed; entries skipped after ValidaProcesado are not counted.
    ''' </summary>
    Private ActualizacionesProcesadas As Integer
    ''' <summary>
    ''' Counts entries whose Procesando event fired, and supplies the n in the n/total text of
    ''' Label3.
    ''' </summary>
    Private ActualizacionesProcesando As Integer
    Private CantidadActualizaciones As Integer
    ''' <summary>
    ''' Index of the entry the current worker run handles; only RunWorkerCompleted advances it.
    ''' </summary>
    Dim ActualizacionActual As Integer
    ''' <summary>
    ''' Set by DoWork and cleared on completion, so a DoWork that finds it already set does nothing
    ''' for that run.
    ''' </summary>
    Dim Trabajando As Boolean
    Dim Descargando As Boolean
    ''' <summary>
    ''' Resets the run state; with an empty list it shows the finished state and raises Completa on
    ''' the calling thread without starting a worker.
    ''' </summary>
    Public Sub Iniciar()
        ProgressBar1.Visible = True
        Label2.Text = ""
        Label1.Text = ""
        Descargando = True
        ActualizacionActual = 0
        ActualizacionesProcesadas = 0
        ActualizacionesProcesando = 0

        CantidadActualizaciones = ListaActualizaciones.Length
        Label3.Text = "Procesando 0/" & CantidadActualizaciones
        If ActualizacionesProcesadas < CantidadActualizaciones Then
            BackgroundWorker1.RunWorkerAsync()
        Else
            Descargando = False
            ProgressBar1.Visible = False
            Label3.Text = ""
            Label2.Text = ""
            Label1.Text = "Actualizaciones Listas"
            RaiseEvent Completa(Me)
        End If

    End Sub
    ''' <summary>
    ''' Runs on a worker thread for both workers, so the clsDescarga events triggered from here may
    ''' arrive off the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork, BackgroundWorker2.DoWork
        If Not Trabajando Then
            Trabajando = True
            ConsultarActualizaciones()
        End If


    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged, BackgroundWorker1.ProgressChanged


    End Sub

    ''' <summary>
    ''' With three entries, index 0 runs on BackgroundWorker1, whose completion makes the index 1
    ''' and starts BackgroundWorker2, then index 2 runs on BackgroundWorker1; the next completion
    ''' makes it 3, equal to the count, so Completa is raised.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted, BackgroundWorker1.RunWorkerCompleted
        Trabajando = False
        ActualizacionActual += 1
        If ActualizacionActual < CantidadActualizaciones Then
            ' Starts the worker that did not just finish, so no new run is requested on the worker
            ' whose completion is being handled.
            If sender Is BackgroundWorker2 Then
                BackgroundWorker1.RunWorkerAsync()
            Else
                BackgroundWorker2.RunWorkerAsync()
            End If

        Else
            Descargando = False
            ProgressBar1.Visible = False
            Label3.Text = ""
            Label2.Text = ""
            Label1.Text = "Actualizaciones Listas"
            RaiseEvent Completa(Me)
        End If
        ' A failure that clsDescarga does not report itself, such as the service not answering, is
        ' logged and left in the row.
        If e.Error IsNot Nothing Then
            Functions.FLogs.Escribe("Error #600:" & e.Error.Message, Functions.FLogs.TipoLogEnum.Error)
            Label2.Text = e.Error.Message
        End If

    End Sub
    ''' <summary>
    ''' When ValidaProcesado reports the entry as processed for this machine and type, nothing
    ''' happens and the worker ends at once, moving on to the next entry.
    ''' </summary>
    Private Sub ConsultarActualizaciones()
        If ListaActualizaciones.Length > 0 Then
            Dim Act As ServicioWeb.Actualizacion = ListaActualizaciones(ActualizacionActual)
            If Not ws.ValidaProcesado(Act.MD5, My.Computer.Name, Act.Tipo) Then

                Dim P As New Parametros

                P.Nombre = Act.Nombre
                P.RutaLocal = Act.RutaLocal
                P.MD5 = Act.MD5
                P.Rutas = ListaRutas
                P.Maquina = My.Computer.Name
                P.Tipo = Act.Tipo
                P.Descargado = Act.Descargado
                P.Instalado = Act.Instalado
                P.ConError = Act.Errores
                P.Critica = Act.Critico

                ' Runs the update on this worker thread; the pause after it delays the worker's
                ' completion, and so the next entry, by half a second.
                ProcesaActualizacion(P)
                System.Threading.Thread.Sleep(500)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Carries one entry's values plus the machine name and ListaRutas into ProcesaActualizacion,
    ''' which copies them onto a clsDescarga.
    ''' </summary>
    Public Structure Parametros
        Property Nombre As String
        Property RutaLocal As String
        Property MD5 As String
        Property Rutas As List(Of Archivos)
        Property Tipo As String
        Property Maquina As String
        Property Descargado As Boolean
        Property Instalado As Boolean
        Property ConError As Boolean
        Property Critica As Boolean
    End Structure
    ''' <summary>
    ''' Handlers are attached before Iniciar so that events raised while it runs are received.
    ''' </summary>
    Private Sub ProcesaActualizacion(ByVal P As Parametros)
        With New clsDescarga
            AddHandler .MarcoError, AddressOf ErrArchivo
            AddHandler .Completa, AddressOf ActCompleta
            AddHandler .EstadoProceso, AddressOf EstadoProceso
            AddHandler .Procesando, AddressOf ActProcesando
            AddHandler .Descargando, AddressOf ActDescargando
            AddHandler .Instalando, AddressOf ActInstalando

            AddHandler .Progreso, AddressOf PorcentajeChanged

            .Nombre = P.Nombre
            .RutaLocal = P.RutaLocal

            .MD5 = P.MD5
            .RutasDescargas = P.Rutas
            .Tipo = P.Tipo
            .Maquina = P.Maquina
            .YaDescargado = P.Descargado
            .YaInstalado = P.Instalado
            .ConError = P.ConError
            .Critica = P.Critica
            .Iniciar()
        End With
    End Sub

    Delegate Sub SetTextCallback(ByVal o As Object, ByVal [text] As String)
    Delegate Sub SetValueCallback(ByVal o As Object, ByVal value As Integer)
    ''' <summary>
    ''' o is late-bound; called off the UI thread, it re-invokes itself through Invoke, and that
    ''' second call sets Text directly.
    ''' </summary>
    Private Sub SetText(ByVal o As Object, ByVal text As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If o.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {o, [text]})
        Else
            o.Text = [text]
        End If
    End Sub
    Private Sub SetValue(ByVal o As Object, ByVal Value As Integer)

        If o.InvokeRequired Then
            Dim d As New SetValueCallback(AddressOf SetValue)
            Me.Invoke(d, New Object() {o, Value})
        Else
            ' Callers pass 101 to request the marquee style; any other value restores the
            ' continuous style before being assigned.
            If Value = 101 Then
                DirectCast(o, ProgressBar).Style = ProgressBarStyle.Marquee
            Else
                DirectCast(o, ProgressBar).Style = ProgressBarStyle.Continuous
            End If
            o.value = Value
        End If
    End Sub

    ''' <summary>
    ''' Label3 shows either this percentage or the n/total count from ActProcesando, whichever was
    ''' written last.
    ''' </summary>
    Private Sub PorcentajeChanged(ByVal Porcentaje As Integer)
        SetText(Label3, "Procesando " & Porcentaje & "%")
        SetValue(ProgressBar1, Porcentaje)

    End Sub
    ''' <summary>
    ''' The error is stored on the service before the processing mark is removed; both calls use the
    ''' sender's md5, maquina and tipo through late binding.
    ''' </summary>
    Private Sub ErrArchivo(ByVal sender As Object, ByVal err As String)
        ActualizacionesProcesadas += 1
        ws.MarcarError(sender.md5, sender.maquina, sender.tipo, err)
        ws.QuitarProcesando(sender.md5, sender.maquina, sender.tipo)
        Functions.FLogs.Escribe("Error #600:" & err, Functions.FLogs.TipoLogEnum.Error)

    End Sub
    Private Sub ActCompleta(ByVal Sender As Object)
        ActualizacionesProcesadas += 1
        Functions.FLogs.Escribe("Actualizacion Correcta: " & Sender.nombre, Functions.FLogs.TipoLogEnum.Informacion)
    End Sub
    ''' <summary>
    ''' Raised as clsDescarga starts an entry: shows its name, resets the stage text, switches the
    ''' bar to marquee and marks the entry as in progress on ws.
    ''' </summary>
    Private Sub ActProcesando(ByVal Sender As Object)

        SetText(Label1, Sender.nombre)
        SetText(Label2, "Iniciando")
        SetValue(ProgressBar1, 101)

        ActualizacionesProcesando += 1
        SetText(Label3, "Procesando " & ActualizacionesProcesando & "/" & CantidadActualizaciones)

        ws.MarcarProcesando(Sender.md5, Sender.maquina, Sender.tipo)
    End Sub
    ''' <summary>
    ''' This handler and ActInstalando record their stage on ws under the same md5, machine and type
    ''' key used by the other handlers.
    ''' </summary>
    Private Sub ActDescargando(ByVal Sender As Object)
        SetText(Label2, "Descargando")
        ws.MarcarDescargado(Sender.md5, Sender.maquina, Sender.tipo)


    End Sub
    Private Sub ActInstalando(ByVal Sender As Object)
        SetText(Label2, "Instalando")
        SetValue(ProgressBar1, 101)
        ws.MarcarInstalado(Sender.md5, Sender.maquina, Sender.tipo)
    End Sub

    Private Sub EstadoProceso(ByVal sender As Object, ByVal id As Integer, ByVal Descripcion As String)

    End Sub
End Class
