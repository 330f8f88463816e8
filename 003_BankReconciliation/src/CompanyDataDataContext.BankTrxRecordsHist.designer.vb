Option Strict Off
Option Explicit On

Partial Public Class CompanyDataDataContext
	Inherits System.Data.Linq.DataContext
	
	Public Function existsBankTrxRecordsByReconnum(ByVal nCheckbookID As String, ByVal nRecon As Decimal) As Boolean
		Dim recordNumber As Integer = (From t In Me.TWO_BankTrxRec_WORKs Where (t.CHEKBKID = nCheckbookID.Trim And t.RECONUM = nRecon) Select t.RECONUM).Take(1).Count
		If recordNumber > 0 Then
			Return True
		Else
			Return False
		End If
	End Function
	
	Public Function getBankTrxRecordsByRecon(ByVal nCheckbookID As String, ByVal nReconum As Decimal) As IEnumerable(Of TWO_BankTrxRec_WORK)
		Try
			EvtaNex.Logging.Logger.WriteLine(String.Format("Starting e - {0} Class {1}", System.Reflection.MethodBase.GetCurrentMethod.Name, System.Reflection.MethodBase.GetCurrentMethod.DeclaringType))
			If existsBankTrxRecordsByReconnum(nCheckbookID.Trim, nReconum) Then
				Return (From r In TWO_BankTrxRec_WORKs Where (r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nReconum) Select r)
			Else
				Throw New DataException("Recordset would result in empty recordset")
			End If
		Catch e As DataException
			Throw e
		Catch e As Exception
			Throw e
		End Try
	End Function
	
	Public Function existsBankTrxRecordsHist(ByVal nCheckbookID As String, ByVal nRecnum As Integer) As Boolean
		Dim recordCount As Integer = (From r In TWO_BankTrxRec_HISTs Where (r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nRecnum) Select r.SEQNUMBR).Take(1).Count
		If recordCount > 0 Then
			Return True
		Else
			Return False
		End If
	End Function
	
	<Obsolete("Never search by Seqnumbr again.  Use the CmRecnum instead", True)> _
	Public Function existsBankTrxRecordsHist(ByVal nCheckbookID As String, ByVal nRecnum As Integer, ByVal nSequenceNumber As Integer) As Boolean
		Dim recordCount As Integer = (From r In TWO_BankTrxRec_HISTs Where (r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nRecnum And r.SEQNUMBR = nSequenceNumber) Select r.SEQNUMBR).Take(1).Count
		If recordCount > 0 Then
			Return True
		Else
			Return False
		End If
	End Function
	
	Public Function existsBankTrxRecordsHist(ByVal nCheckbookID As String, ByVal nRecnum As Integer, ByVal nCMRecordNumber As Integer, Optional ByVal bogus As Boolean = True) As Boolean
		Dim recordCount As Integer = (From r In TWO_BankTrxRec_HISTs Where (r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nRecnum And r.CMRECNUM = nCMRecordNumber) Select r.SEQNUMBR).Take(1).Count
		If recordCount > 0 Then
			Return True
		Else
			Return False
		End If
	End Function
	
	Public Function getBankTrxRecordsHist(ByVal nCheckbookID As String, ByVal nRecnum As Integer) As IEnumerable(Of TWO_BankTrxRec_HIST)
		Try
			If (Not existsBankTrxRecordsHist(nCheckbookID.Trim, nRecnum)) Then
				Throw New Exception("This would result in an empty record set.")
			Else
				Return (From r In TWO_BankTrxRec_HISTs Where (r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nRecnum) Select r)
			End If
		Catch e As Exception
			Throw e
		End Try
	End Function
	
	<Obsolete("Never search by Seqnumbr again.  Use the CmRecnum instead", True)> _
	Public Function getBankTrxRecordsHist(ByVal nCheckbookID As String, ByVal nRecnum As Integer, ByVal nSequenceNumber As Integer) As IEnumerable(Of TWO_BankTrxRec_HIST)
		Try
			If (Not existsBankTrxRecordsHist(nCheckbookID.Trim, nRecnum, nSequenceNumber)) Then
				Throw New Exception("This would result in an empty record set.")
			Else
				Return (From r In TWO_BankTrxRec_HISTs Where (r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nRecnum And r.SEQNUMBR = nSequenceNumber) Select r)
			End If
		Catch e As Exception
			Throw e
		End Try
	End Function
End Class
