Namespace EvtaNex.SMTP
    ' The mail settings handed to the document setup scripts (TwoCrystalDocumentsSetpForm).
    Public Class Smtp
    End Class
End Namespace
