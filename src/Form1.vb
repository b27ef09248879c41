' Checks that the update web service answers, then loads the update routes and the list of pending
' updates, adding one usrArchivo control per update to panelArchivos and starting each. Every
' Completa event bumps a counter, and Timer1 polls until that counter matches the number started,
' then launches SiMGA.exe from the startup folder and closes the form. Label1 acts as a drag
' handle for moving the form, and double-clicking it launches without waiting.
Imports RG.Functions
Imports Tools

Public Class Form1
    ''' <summary>
    ''' Timer1_Tick compares these two: the first counts controls started, the second counts
    ''' Completa events received.
    ''' </summary>
    Dim TotalActualizaciones As Integer, ActualizacionesProcesadas As Integer
    ''' <summary>
    ''' Mouse offset inside Label1 at press time and whether the button is still held.
    ''' </summary>
    Dim ArrastreX, ArrastreY As Integer, Arrastre As Boolean

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The check sits outside the Try so a failed connection ends the start-up, where a later
        ' failure is logged by the Catch below and the application is still launched.
        If Not (Tools.Tools.ValidaServicios(ws, "/wsSiMGA/wsSimga.asmx", New String() {"172.20.2.7", "172.20.2.44"})) Then
            Throw New Exception("No se pudo conectar con el servicio web")
        End If

        Try
            Me.panelArchivos.Visible = False
            Application.DoEvents()
            Dim Archivos As New List(Of Archivos), ta As Archivos
            Dim rutas = ws.ObtenerRutasActualizaciones
            For Each r In rutas
                ta = New Archivos
                ta.Ruta = r.Ruta
                ta.Internet = r.Internet
                Archivos.Add(ta)
            Next
            ListaRutas = Archivos

            Dim totArchivos As Integer = 0
            Dim actualizaciones = ws.ObtenerActualizaciones()
            For Each t In actualizaciones
                panelArchivos.RowStyles.Add(New RowStyle(SizeType.AutoSize))
                totArchivos += 1
                Dim usr As New usrArchivo
                usr.ListaActualizaciones = {t}
                ' Attached before Iniciar so a completion raised during the start is still
                ' counted.
                AddHandler usr.Completa, AddressOf ActCompleta
                panelArchivos.Controls.Add(usr, 0, totArchivos)
                usr.Iniciar()
                TotalActualizaciones += 1
                ' Each start adds a half-second pause on the UI thread, so four updates add about
                ' two seconds.
                System.Threading.Thread.Sleep(500)
            Next
            panelArchivos.RowStyles.Add(New RowStyle(SizeType.Absolute, 20))

            'inicia el timer para monitorear el progreso de las actualizaciones
            Timer1.Enabled = True
            Me.panelArchivos.Visible = True
        Catch ex As Exception
            ActErronea(ex.Message)
            ' After a failure the total holds only the controls already started, so polling still
            ' ends; with none started, both counts are zero and the first tick proceeds.
            Timer1.Enabled = True
        End Try
    End Sub

    Private Sub ErrArchivo(ByVal sender As Object, ByVal err As String)
        MsgBox(err)
    End Sub

    Private Sub ActCompleta(ByVal Sender As Object)
        ActualizacionesProcesadas += 1
    End Sub

    Private Sub ActErronea(ByVal Err As String)
        FLogs.Escribe("Error #600:" & Err, FLogs.TipoLogEnum.LogUpdate)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ActualizacionesProcesadas = TotalActualizaciones Then
            Continua()
        End If
    End Sub

    Private Sub Continua()
        Try
            Dim p As New Diagnostics.Process
            With p
                .StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "SiMGA.exe")
                .Start()
            End With
        Catch ex As Exception
            FLogs.Escribe("Error #605:" & ex.Message, FLogs.TipoLogEnum.LogUpdate)
        End Try
        ' Runs whether or not the launch succeeded.
        Close()
    End Sub

    Private Sub Label1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.DoubleClick
        ' Skips the wait for pending updates.
        Continua()
    End Sub

    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        ArrastreX = e.X
        ArrastreY = e.Y
        Arrastre = True
    End Sub

    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        Arrastre = False
    End Sub

    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If Arrastre Then
            ' The label moves with the form, so e stays relative to the press point: pressed at
            ' (10,5) and moved to (30,8), the form shifts by (20,3).
            Me.Location = New System.Drawing.Point(Me.Location.X + (e.X - ArrastreX), Me.Location.Y + (e.Y - ArrastreY))
        End If
    End Sub
End Class
