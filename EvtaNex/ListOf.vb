Namespace EvtaNex.Common.BAL
    ' A list handed to and from the report scripts (TwoCrystalDocumentsMstrForm).
    Public Class ListOf
    End Class
End Namespace
