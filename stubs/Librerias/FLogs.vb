' Stand-in for the maker's library RG (RG.Functions.FLogs): writes the program's log.
Namespace RG.Functions
    Public Class FLogs
        Public Enum TipoLogEnum
            LogUpdate
            [Error]
            Informacion
        End Enum

        ''' <summary>
        ''' Appends a dated line with its type to the log file beside the program.
        ''' </summary>
        Public Shared Sub Escribe(ByVal texto As String, ByVal tipo As TipoLogEnum)
            Dim archivo = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateSystem.log")
            SyncLock GetType(FLogs)
                IO.File.AppendAllText(archivo, Now.ToString("yyyy-MM-dd HH:mm:ss") & " [" & tipo.ToString & "] " & texto & Environment.NewLine)
            End SyncLock
        End Sub
    End Class
End Namespace
