Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Linq
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection



<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="TWO05")>  _
Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext
    
    Private Const SEQUENCE_NUMBER As Integer = 16384
    Private Const VERSION_NUMBER As String = "000001"
    
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
    
#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
#End Region
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.TWO05ConnectionString, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Friend ReadOnly Property TWO_BankRec_Trx_Types() As System.Data.Linq.Table(Of TWO_BankRec_Trx_Type)
        Get
            Return Me.GetTable(Of TWO_BankRec_Trx_Type)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Import_MSTRs() As System.Data.Linq.Table(Of TWO_Import_MSTR)
        Get
            Return Me.GetTable(Of TWO_Import_MSTR)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Virtual_Tables_Fields() As System.Data.Linq.Table(Of TWO_Virtual_Tables_Field)
        Get
            Return Me.GetTable(Of TWO_Virtual_Tables_Field)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Virtual_Tables_MSTRs() As System.Data.Linq.Table(Of TWO_Virtual_Tables_MSTR)
        Get
            Return Me.GetTable(Of TWO_Virtual_Tables_MSTR)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Import_HDRs() As System.Data.Linq.Table(Of TWO_Import_HDR)
        Get
            Return Me.GetTable(Of TWO_Import_HDR)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Tolerances_MSTRs() As System.Data.Linq.Table(Of TWO_Tolerances_MSTR)
        Get
            Return Me.GetTable(Of TWO_Tolerances_MSTR)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Tolerance_Fields() As System.Data.Linq.Table(Of TWO_Tolerance_Field)
        Get
            Return Me.GetTable(Of TWO_Tolerance_Field)()
        End Get
    End Property
    
    Friend ReadOnly Property xTWO_BankTrxImports_OPENs() As System.Data.Linq.Table(Of xTWO_BankTrxImports_OPEN)
        Get
            Return Me.GetTable(Of xTWO_BankTrxImports_OPEN)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_BankTrxImports_WORKs() As System.Data.Linq.Table(Of TWO_BankTrxImports_WORK)
        Get
            Return Me.GetTable(Of TWO_BankTrxImports_WORK)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_BankTrxRec_WORKs() As System.Data.Linq.Table(Of TWO_BankTrxRec_WORK)
        Get
            Return Me.GetTable(Of TWO_BankTrxRec_WORK)()
        End Get
    End Property
    
    Friend ReadOnly Property MC40000s() As System.Data.Linq.Table(Of MC40000)
        Get
            Return Me.GetTable(Of MC40000)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_BankTrxRec_HISTs() As System.Data.Linq.Table(Of TWO_BankTrxRec_HIST)
        Get
            Return Me.GetTable(Of TWO_BankTrxRec_HIST)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_BankTrxMatching_TEMPs() As System.Data.Linq.Table(Of TWO_BankTrxMatching_TEMP)
        Get
            Return Me.GetTable(Of TWO_BankTrxMatching_TEMP)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_BankTrxImports_HISTs() As System.Data.Linq.Table(Of TWO_BankTrxImports_HIST)
        Get
            Return Me.GetTable(Of TWO_BankTrxImports_HIST)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Activity_MSTRs() As System.Data.Linq.Table(Of TWO_Activity_MSTR)
        Get
            Return Me.GetTable(Of TWO_Activity_MSTR)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO03500s() As System.Data.Linq.Table(Of TWO03500)
        Get
            Return Me.GetTable(Of TWO03500)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Window_Settings_MSTRs() As System.Data.Linq.Table(Of TWO_Window_Settings_MSTR)
        Get
            Return Me.GetTable(Of TWO_Window_Settings_MSTR)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Crystal_Reports_MSTRs() As System.Data.Linq.Table(Of TWO_Crystal_Reports_MSTR)
        Get
            Return Me.GetTable(Of TWO_Crystal_Reports_MSTR)()
        End Get
    End Property
    
    Friend ReadOnly Property TWO_Crystal_Documents_MSTRs() As System.Data.Linq.Table(Of TWO_Crystal_Documents_MSTRs)
        Get
            Return Me.GetTable(Of TWO_Crystal_Documents_MSTRs)()
        End Get
    End Property
    
    Friend ReadOnly Property two_vw_gl_transactions() As System.Data.Linq.Table(Of two_vw_gl_transaction)
        Get
            Return Me.GetTable(Of two_vw_gl_transaction)()
        End Get
    End Property
    
    Public ReadOnly Property CM00100s() As System.Data.Linq.Table(Of CM00100)
        Get
            Return Me.GetTable(Of CM00100)()
        End Get
    End Property

    Public ReadOnly Property CM20500s() As System.Data.Linq.Table(Of CM20500)
        Get
            Return Me.GetTable(Of CM20500)()
        End Get
    End Property

    Public ReadOnly Property CM20501s() As System.Data.Linq.Table(Of CM20501)
        Get
            Return Me.GetTable(Of CM20501)()
        End Get
    End Property

    Public ReadOnly Property CM00002s() As System.Data.Linq.Table(Of CM00002)
        Get
            Return Me.GetTable(Of CM00002)()
        End Get
    End Property

    Public ReadOnly Property CM20200s() As System.Data.Linq.Table(Of CM20200)
        Get
            Return Me.GetTable(Of CM20200)()
        End Get
    End Property

    Public ReadOnly Property CM40100s() As System.Data.Linq.Table(Of CM40100)
        Get
            Return Me.GetTable(Of CM40100)()
        End Get
    End Property

    Public ReadOnly Property GL00105s() As System.Data.Linq.Table(Of GL00105)
        Get
            Return Me.GetTable(Of GL00105)()
        End Get
    End Property

    Public ReadOnly Property GL00100s() As System.Data.Linq.Table(Of GL00100)
        Get
            Return Me.GetTable(Of GL00100)()
        End Get
    End Property

    Public ReadOnly Property CM40101s() As System.Data.Linq.Table(Of CM40101)
        Get
            Return Me.GetTable(Of CM40101)()
        End Get
    End Property

    Public ReadOnly Property TWO_CrystalDocuments_SETP_2015s() As System.Data.Linq.Table(Of TWO_CrystalDocuments_SETP_2015)
        Get
            Return Me.GetTable(Of TWO_CrystalDocuments_SETP_2015)()
        End Get
    End Property

    Public ReadOnly Property TWO_CrystalDocuments_SETPs() As System.Data.Linq.Table(Of TWO_CrystalDocuments_SETP)
        Get
            Return Me.GetTable(Of TWO_CrystalDocuments_SETP)()
        End Get
    End Property

    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.two_sp_getNextNoteIDX")>
    Friend Function two_sp_getNextNoteIDX(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal dbID As Global.System.Nullable(Of Integer)) As Integer
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), dbID)
        Return CType(result.ReturnValue, Integer)
    End Function

    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.two_sp_getNextNoteIDX2")>
    Public Function two_sp_getNextNoteIDX2() As Integer
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo))
        Return CType(result.ReturnValue, Integer)
    End Function

    Public Function existsBankTrxType() As Boolean

        EvtaNex.Logging.Logger.WriteLine(String.Format("Starting - {0} Class {1}", MethodBase.GetCurrentMethod.Name, MethodBase.GetCurrentMethod.DeclaringType))

        Dim Retn = (From r In Me.TWO_BankRec_Trx_Types Select r.TRXTYPESTRING).Take(1).Count
        If Retn > 0 Then
            Return True '' got a record
        End If
        Return False ''didn't find any records
    End Function

    Public Function existsBankTrxType(ByVal nType As String) As Boolean

        EvtaNex.Logging.Logger.WriteLine(String.Format("Starting - {0} Class {1}", MethodBase.GetCurrentMethod.Name, MethodBase.GetCurrentMethod.DeclaringType))

        Dim Retn = (From r In Me.TWO_BankRec_Trx_Types Where r.TRXTYPESTRING = nType.Trim Select r.TRXTYPESTRING).Take(1).Count
        If Retn > 0 Then
            Return True '' got a record
        End If
        Return False ''didn't find any records
    End Function

    Public Function existsBankTrxType(ByVal nType As Integer) As Boolean

        EvtaNex.Logging.Logger.WriteLine(String.Format("Starting - {0} Class {1}", MethodBase.GetCurrentMethod.Name, MethodBase.GetCurrentMethod.DeclaringType))

        Dim Retn = (From r In Me.TWO_BankRec_Trx_Types Where r.CMTrxType = nType Select r.CMTrxType).Take(1).Count
        If Retn > 0 Then
            Return True '' got a record
        End If
        Return False ''didn't find any records
    End Function

    Public Function getBankTrxType() As IEnumerable(Of TWO_BankRec_Trx_Type)

        EvtaNex.Logging.Logger.WriteLine(String.Format("Starting - {0} Class {1}", MethodBase.GetCurrentMethod.Name, MethodBase.GetCurrentMethod.DeclaringType))

        Try
            If Me.existsBankTrxType Then

                Dim result = From r In Me.TWO_BankRec_Trx_Types Select r

                Return result
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If

        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getBankTrxType(ByVal nType As String) As IEnumerable(Of TWO_BankRec_Trx_Type)

        EvtaNex.Logging.Logger.WriteLine(String.Format("Starting - {0} Class {1}", MethodBase.GetCurrentMethod.Name, MethodBase.GetCurrentMethod.DeclaringType))

        Try
            If Me.existsBankTrxType(nType.Trim) Then

                Dim result = From r In Me.TWO_BankRec_Trx_Types Where r.TRXTYPESTRING = nType.Trim Select r

                Return result
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getBankTrxType(ByVal nType As Integer) As IEnumerable(Of TWO_BankRec_Trx_Type)

        Try
            If Me.existsBankTrxType(nType) Then

                Dim result = From r In Me.TWO_BankRec_Trx_Types Where r.CMTrxType = nType Select r

                Return result
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getToleranceSetupRecordField(ByVal importid As String, ByVal value As String, ByVal nRecordType As Integer, ByVal nSequence As Integer) As TWO_Tolerance_Field

        If Me.existsToleranceSetup(value) Then

            Dim result = (From t In Me.TWO_Tolerance_Fields Where t.Import_ID = importid.Trim And t.TRXTYPESTRING = value.Trim And t.RCRDTYPE = nRecordType And t.SEQNUMBR = nSequence Select t).SingleOrDefault

            Return result
        Else
            Return Nothing
        End If
    End Function

End Class
