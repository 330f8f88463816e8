' Maps rows of the bank-reconciliation transaction type table to objects through LINQ to SQL,
' keyed by a five-character type string and carrying a description and a short integer type code.
' Each property setter compares the new value with the stored one and, only when they differ,
' raises PropertyChanging before writing the field and PropertyChanged after, so a DataContext
' tracking the entity can record the change. The data context class here adds nothing of its own
' to the base DataContext.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Data.SqlClient
Imports EvtaNex.CustomControls
Imports EvtaNex.ECR.Common
Imports EvtaNex.EzBankRec.Common
Imports System.ComponentModel
Imports System.Linq.Expressions

Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

End Class
'BankRecTrxType used to look-up the Real(CMTrxtype) with BankRecTrxType.
<Table(Name:="dbo.TWO_BankRec_Trx_Types")> _
Public Class TWO_BankRec_Trx_Type
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so setters allocate nothing before a change; listeners learn only that some property
    ''' is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _DSCRIPTN As String

    Private _CMTrxType As Short

    Private _TRXTYPESTRING As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_DSCRIPTN", DbType:="Char(31) NOT NULL", CanBeNull:=False)> _
    Public Property DSCRIPTN() As String
        Get
            Return Me._DSCRIPTN
        End Get
        Set(ByVal value As String)
            ' String.Equals accepts Nothing on either side, so assigning Nothing over Nothing
            ' raises no events.
            If String.Equals(Me._DSCRIPTN, value) = False Then
                Me.SendPropertyChanging()
                Me._DSCRIPTN = value
                Me.SendPropertyChanged("DSCRIPTN")
            End If
        End Set
    End Property

    <Column(Storage:="_CMTrxType", DbType:="SmallInt NOT NULL")> _
    Public Property CMTrxType() As Short
        Get
            Return Me._CMTrxType
        End Get
        Set(ByVal value As Short)
            If (Me._CMTrxType <> value) Then
                Me.SendPropertyChanging()
                Me._CMTrxType = value
                Me.SendPropertyChanged("CMTrxType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TRXTYPESTRING is the primary key LINQ to SQL uses to identify and track this row, so
    ''' changing it on a tracked entity alters the row's identity.
    ''' </summary>
    <Column(Storage:="_TRXTYPESTRING", DbType:="Char(5) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property TRXTYPESTRING() As String
        Get
            Return Me._TRXTYPESTRING
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._TRXTYPESTRING, value) = False Then
                Me.SendPropertyChanging()
                Me._TRXTYPESTRING = value
                Me.SendPropertyChanged("TRXTYPESTRING")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The database generates this identity value, and AutoSync.Always reads it back into the
    ''' property after each insert and update, replacing whatever code assigned.
    ''' </summary>
    <Column(Storage:="_DEX_ROW_ID", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True)> _
    Public Property DEX_ROW_ID() As Integer
        Get
            Return Me._DEX_ROW_ID
        End Get
        Set(ByVal value As Integer)
            If (Me._DEX_ROW_ID <> value) Then
                Me.SendPropertyChanging()
                Me._DEX_ROW_ID = value
                Me.SendPropertyChanged("DEX_ROW_ID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    Protected Overridable Sub SendPropertyChanging()
        ' Tests the event's backing delegate so nothing is raised when no one has subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object is built per call because each one carries the name of the
            ' property that changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
