Imports System.Diagnostics

Namespace EvtaNex.Logging
    ' The log of the data layer: lines go to the Trace listeners the host configures.
    Public Class Logger

        Public Shared Sub WriteLine(ByVal message As String)
            Trace.WriteLine(String.Format("{0:yyyy-MM-dd HH:mm:ss.fff} {1}", DateTime.Now, message))
        End Sub

        Public Shared Sub WriteLineException(ByVal ex As Exception, ByVal source As String)
            WriteLine(String.Format("{0}: {1}", source, ex))
        End Sub

    End Class
End Namespace
