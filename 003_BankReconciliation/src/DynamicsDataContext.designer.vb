Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

'The system database: the companies GP knows (getCompanyID).
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="DYNAMICS")> _
Partial Public Class DynamicsDataContext
    Inherits System.Data.Linq.DataContext

    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property SY01500s() As System.Data.Linq.Table(Of SY01500)
        Get
            Return Me.GetTable(Of SY01500)()
        End Get
    End Property
End Class

'Companies of the system database.
<Table(Name:="dbo.SY01500")> _
Public Class SY01500
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CMPANYID As Short

    Private _INTERID As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CMPANYID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property CMPANYID() As Short
        Get
            Return Me._CMPANYID
        End Get
        Set(ByVal value As Short)
            If (Me._CMPANYID <> value) Then
                Me.SendPropertyChanging()
                Me._CMPANYID = value
                Me.SendPropertyChanged("CMPANYID")
            End If
        End Set
    End Property


    <Column(Storage:="_INTERID", DbType:="Char(5) NOT NULL", CanBeNull:=False)> _
    Public Property INTERID() As String
        Get
            Return Me._INTERID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._INTERID, value) = False Then
                Me.SendPropertyChanging()
                Me._INTERID = value
                Me.SendPropertyChanged("INTERID")
            End If
        End Set
    End Property


    <Column(Storage:="_DEX_ROW_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True)> _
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
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

