Imports System.IO

''' <summary>
''' The program's log: one line per call, "date time, module code, text", appended to HermesG2.log
''' in the application folder. A Module, so both Log.escriuLiniaLog and Log.Log.escriuLiniaLog reach it.
''' </summary>
Public Module Log
    Public Sub escriuLiniaLog(ByVal modul As String, ByVal text As String)
        Try
            File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HermesG2.log"), _
                Now.ToString("dd/MM/yyyy HH:mm:ss") & vbTab & modul & vbTab & text & vbCrLf)
        Catch ex As IOException
            ' A log that cannot be written never stops the task that logs.
        Catch ex As UnauthorizedAccessException
        End Try
    End Sub
End Module
