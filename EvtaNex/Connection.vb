Namespace EvtaNex
    ' The author's connection holder: the company's connection details, handed between the add-in's parts.
    Public Class Connection
    End Class
End Namespace
