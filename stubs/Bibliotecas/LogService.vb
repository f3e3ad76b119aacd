' Stand-in for the Log.Service logging library: LogManager.Instance.Write appends one dated line
' to Log.txt in the application's folder.
Imports System.IO

Namespace Log.Service.Contract.Constants

    Public Enum LogMessageType
        Information
        Exception
    End Enum
End Namespace

Namespace Log.Service.Manager

    Public Class LogManager

        Public Shared ReadOnly Property Instance As New LogManager

        Private ReadOnly bloqueo As New Object

        Public Sub Write(ByVal message As String, ByVal type As Contract.Constants.LogMessageType)
            SyncLock bloqueo
                File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Log.txt"),
                                   DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & type.ToString() & " " & message & Environment.NewLine)
            End SyncLock
        End Sub
    End Class
End Namespace
