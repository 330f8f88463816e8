Option Strict Off
Option Explicit On

'The reconciliation in progress, as getBankTrxRecsThatShouldNotBeInBankRec reads it.
Public Class Reconciliation

    'GP transactions dated after this day stay out of the reconciliation.
    Public Property CutoffDateGP As Date

End Class
