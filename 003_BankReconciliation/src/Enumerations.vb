Option Strict Off
Option Explicit On

'Record types of the tolerance fields (RCRDTYPE); the master's fields are type 0.
Public Enum BankToleranceRecordTypes
    MasterRecord = 0
    Detail = 1
    GLDetail = 2
End Enum

'GP's cash management transaction types (TRXTYPE below 101; the bank's own rows use 101 and up).
Public Enum CMTrxType
    Deposit = 1
    Receipt = 2
    Check = 3
    Withdrawal = 4
    IncreaseAdjustment = 5
    DecreaseAdjustment = 6
    Transfer = 7
End Enum

'Recond of CM20200 and CM20500.
Public Enum ReconciledState
    NotReconciled = 0
    Reconciled = 1
End Enum

'Record types of the import templates (RCRDTYPE of TWO_Import_HDR/MSTR).
Public Enum ddlImportTypes
    tBankRecCMMapping = 22200
End Enum

'Window types of the activity lock (WINTYPE of TWO_Activity_MSTR).
Public Enum WindowType
    NULL = 0
    BankReconciliation = 1
End Enum
