Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

'Field map of an import template.
<Table(Name:="dbo.TWO_Import_MSTR")> _
Public Class TWO_Import_MSTR
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Import_ID As String

    Private _RCRDTYPE As Short

    Private _FieldName As String

    Private _Field_Physical_Name As String

    Private _Field_Number As Short

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_Import_ID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Import_ID() As String
        Get
            Return Me._Import_ID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._Import_ID, value) = False Then
                Me.SendPropertyChanging()
                Me._Import_ID = value
                Me.SendPropertyChanged("Import_ID")
            End If
        End Set
    End Property


    <Column(Storage:="_RCRDTYPE", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property RCRDTYPE() As Short
        Get
            Return Me._RCRDTYPE
        End Get
        Set(ByVal value As Short)
            If (Me._RCRDTYPE <> value) Then
                Me.SendPropertyChanging()
                Me._RCRDTYPE = value
                Me.SendPropertyChanged("RCRDTYPE")
            End If
        End Set
    End Property


    <Column(Storage:="_FieldName", DbType:="Char(31) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property FieldName() As String
        Get
            Return Me._FieldName
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._FieldName, value) = False Then
                Me.SendPropertyChanging()
                Me._FieldName = value
                Me.SendPropertyChanged("FieldName")
            End If
        End Set
    End Property


    <Column(Storage:="_Field_Physical_Name", DbType:="Char(31) NOT NULL", CanBeNull:=False)> _
    Public Property Field_Physical_Name() As String
        Get
            Return Me._Field_Physical_Name
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._Field_Physical_Name, value) = False Then
                Me.SendPropertyChanging()
                Me._Field_Physical_Name = value
                Me.SendPropertyChanged("Field_Physical_Name")
            End If
        End Set
    End Property


    <Column(Storage:="_Field_Number", DbType:="SmallInt NOT NULL")> _
    Public Property Field_Number() As Short
        Get
            Return Me._Field_Number
        End Get
        Set(ByVal value As Short)
            If (Me._Field_Number <> value) Then
                Me.SendPropertyChanging()
                Me._Field_Number = value
                Me.SendPropertyChanged("Field_Number")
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

'Fields of a virtual table, in sequence order.
<Table(Name:="dbo.TWO_Virtual_Tables_Fields")> _
Public Class TWO_Virtual_Tables_Field
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ALIASNAME As String

    Private _SEQNUMBR As Integer

    Private _FIELDNAM As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_ALIASNAME", DbType:="Char(31) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property ALIASNAME() As String
        Get
            Return Me._ALIASNAME
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._ALIASNAME, value) = False Then
                Me.SendPropertyChanging()
                Me._ALIASNAME = value
                Me.SendPropertyChanged("ALIASNAME")
            End If
        End Set
    End Property


    <Column(Storage:="_SEQNUMBR", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property SEQNUMBR() As Integer
        Get
            Return Me._SEQNUMBR
        End Get
        Set(ByVal value As Integer)
            If (Me._SEQNUMBR <> value) Then
                Me.SendPropertyChanging()
                Me._SEQNUMBR = value
                Me.SendPropertyChanged("SEQNUMBR")
            End If
        End Set
    End Property


    <Column(Storage:="_FIELDNAM", DbType:="Char(79) NOT NULL", CanBeNull:=False)> _
    Public Property FIELDNAM() As String
        Get
            Return Me._FIELDNAM
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._FIELDNAM, value) = False Then
                Me.SendPropertyChanging()
                Me._FIELDNAM = value
                Me.SendPropertyChanged("FIELDNAM")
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

'Virtual tables by alias name.
<Table(Name:="dbo.TWO_Virtual_Tables_MSTR")> _
Public Class TWO_Virtual_Tables_MSTR
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ALIASNAME As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_ALIASNAME", DbType:="Char(31) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property ALIASNAME() As String
        Get
            Return Me._ALIASNAME
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._ALIASNAME, value) = False Then
                Me.SendPropertyChanging()
                Me._ALIASNAME = value
                Me.SendPropertyChanged("ALIASNAME")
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

'Import template header; DTAPTHNM names its virtual table.
<Table(Name:="dbo.TWO_Import_HDR")> _
Public Class TWO_Import_HDR
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Import_ID As String

    Private _RCRDTYPE As Short

    Private _DTAPTHNM As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_Import_ID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Import_ID() As String
        Get
            Return Me._Import_ID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._Import_ID, value) = False Then
                Me.SendPropertyChanging()
                Me._Import_ID = value
                Me.SendPropertyChanged("Import_ID")
            End If
        End Set
    End Property


    <Column(Storage:="_RCRDTYPE", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property RCRDTYPE() As Short
        Get
            Return Me._RCRDTYPE
        End Get
        Set(ByVal value As Short)
            If (Me._RCRDTYPE <> value) Then
                Me.SendPropertyChanging()
                Me._RCRDTYPE = value
                Me.SendPropertyChanged("RCRDTYPE")
            End If
        End Set
    End Property


    <Column(Storage:="_DTAPTHNM", DbType:="Char(255) NOT NULL", CanBeNull:=False)> _
    Public Property DTAPTHNM() As String
        Get
            Return Me._DTAPTHNM
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._DTAPTHNM, value) = False Then
                Me.SendPropertyChanging()
                Me._DTAPTHNM = value
                Me.SendPropertyChanged("DTAPTHNM")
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

'Matching tolerances, one row a transaction type.
<Table(Name:="dbo.TWO_Tolerances_MSTR")> _
Public Class TWO_Tolerances_MSTR
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _TRXTYPESTRING As String

    Private _INT_BankDaysTolerance As Short

    Private _DLR_BankAmountTolerance As Decimal

    Private _Bank_String_Match As Short

    Private _Bank_Matching_Rank As Short

    Private _Bank_Matching_Rank_Date As Short

    Private _Bank_Matching_Rank_Numer As Short

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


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


    <Column(Storage:="_INT_BankDaysTolerance", DbType:="SmallInt NOT NULL")> _
    Public Property INT_BankDaysTolerance() As Short
        Get
            Return Me._INT_BankDaysTolerance
        End Get
        Set(ByVal value As Short)
            If (Me._INT_BankDaysTolerance <> value) Then
                Me.SendPropertyChanging()
                Me._INT_BankDaysTolerance = value
                Me.SendPropertyChanged("INT_BankDaysTolerance")
            End If
        End Set
    End Property


    <Column(Storage:="_DLR_BankAmountTolerance", DbType:="Decimal(19,5) NOT NULL")> _
    Public Property DLR_BankAmountTolerance() As Decimal
        Get
            Return Me._DLR_BankAmountTolerance
        End Get
        Set(ByVal value As Decimal)
            If (Me._DLR_BankAmountTolerance <> value) Then
                Me.SendPropertyChanging()
                Me._DLR_BankAmountTolerance = value
                Me.SendPropertyChanged("DLR_BankAmountTolerance")
            End If
        End Set
    End Property


    <Column(Storage:="_Bank_String_Match", DbType:="SmallInt NOT NULL")> _
    Public Property Bank_String_Match() As Short
        Get
            Return Me._Bank_String_Match
        End Get
        Set(ByVal value As Short)
            If (Me._Bank_String_Match <> value) Then
                Me.SendPropertyChanging()
                Me._Bank_String_Match = value
                Me.SendPropertyChanged("Bank_String_Match")
            End If
        End Set
    End Property


    <Column(Storage:="_Bank_Matching_Rank", DbType:="SmallInt NOT NULL")> _
    Public Property Bank_Matching_Rank() As Short
        Get
            Return Me._Bank_Matching_Rank
        End Get
        Set(ByVal value As Short)
            If (Me._Bank_Matching_Rank <> value) Then
                Me.SendPropertyChanging()
                Me._Bank_Matching_Rank = value
                Me.SendPropertyChanged("Bank_Matching_Rank")
            End If
        End Set
    End Property


    <Column(Storage:="_Bank_Matching_Rank_Date", DbType:="SmallInt NOT NULL")> _
    Public Property Bank_Matching_Rank_Date() As Short
        Get
            Return Me._Bank_Matching_Rank_Date
        End Get
        Set(ByVal value As Short)
            If (Me._Bank_Matching_Rank_Date <> value) Then
                Me.SendPropertyChanging()
                Me._Bank_Matching_Rank_Date = value
                Me.SendPropertyChanged("Bank_Matching_Rank_Date")
            End If
        End Set
    End Property


    <Column(Storage:="_Bank_Matching_Rank_Numer", DbType:="SmallInt NOT NULL")> _
    Public Property Bank_Matching_Rank_Numer() As Short
        Get
            Return Me._Bank_Matching_Rank_Numer
        End Get
        Set(ByVal value As Short)
            If (Me._Bank_Matching_Rank_Numer <> value) Then
                Me.SendPropertyChanging()
                Me._Bank_Matching_Rank_Numer = value
                Me.SendPropertyChanged("Bank_Matching_Rank_Numer")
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

'Tolerance fields of an import id and transaction type.
<Table(Name:="dbo.TWO_Tolerance_Fields")> _
Public Class TWO_Tolerance_Field
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Import_ID As String

    Private _TRXTYPESTRING As String

    Private _RCRDTYPE As Short

    Private _SEQNUMBR As Integer

    Private _Bank_GP_Field_Name As String

    Private _Bank_Bank_Field_Number As Short

    Private _TXTFIELD As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_Import_ID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Import_ID() As String
        Get
            Return Me._Import_ID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._Import_ID, value) = False Then
                Me.SendPropertyChanging()
                Me._Import_ID = value
                Me.SendPropertyChanged("Import_ID")
            End If
        End Set
    End Property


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


    <Column(Storage:="_RCRDTYPE", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property RCRDTYPE() As Short
        Get
            Return Me._RCRDTYPE
        End Get
        Set(ByVal value As Short)
            If (Me._RCRDTYPE <> value) Then
                Me.SendPropertyChanging()
                Me._RCRDTYPE = value
                Me.SendPropertyChanged("RCRDTYPE")
            End If
        End Set
    End Property


    <Column(Storage:="_SEQNUMBR", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property SEQNUMBR() As Integer
        Get
            Return Me._SEQNUMBR
        End Get
        Set(ByVal value As Integer)
            If (Me._SEQNUMBR <> value) Then
                Me.SendPropertyChanging()
                Me._SEQNUMBR = value
                Me.SendPropertyChanged("SEQNUMBR")
            End If
        End Set
    End Property


    <Column(Storage:="_Bank_GP_Field_Name", DbType:="Char(31) NOT NULL", CanBeNull:=False)> _
    Public Property Bank_GP_Field_Name() As String
        Get
            Return Me._Bank_GP_Field_Name
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._Bank_GP_Field_Name, value) = False Then
                Me.SendPropertyChanging()
                Me._Bank_GP_Field_Name = value
                Me.SendPropertyChanged("Bank_GP_Field_Name")
            End If
        End Set
    End Property


    <Column(Storage:="_Bank_Bank_Field_Number", DbType:="SmallInt NOT NULL")> _
    Public Property Bank_Bank_Field_Number() As Short
        Get
            Return Me._Bank_Bank_Field_Number
        End Get
        Set(ByVal value As Short)
            If (Me._Bank_Bank_Field_Number <> value) Then
                Me.SendPropertyChanging()
                Me._Bank_Bank_Field_Number = value
                Me.SendPropertyChanged("Bank_Bank_Field_Number")
            End If
        End Set
    End Property


    <Column(Storage:="_TXTFIELD", DbType:="Text NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)> _
    Public Property TXTFIELD() As String
        Get
            Return Me._TXTFIELD
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._TXTFIELD, value) = False Then
                Me.SendPropertyChanging()
                Me._TXTFIELD = value
                Me.SendPropertyChanged("TXTFIELD")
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

'Open bank imports (no column is read here).
<Table(Name:="dbo.TWO_BankTrxImports_OPEN")> _
Public Class xTWO_BankTrxImports_OPEN
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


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

'Bank transactions of the import in progress.
<Table(Name:="dbo.TWO_BankTrxImports_WORK")> _
Public Class TWO_BankTrxImports_WORK
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CHEKBKID As String

    Private _SEQNUMBR As Integer

    Private _Import_ID As String

    Private _LinkID As Integer

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_SEQNUMBR", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property SEQNUMBR() As Integer
        Get
            Return Me._SEQNUMBR
        End Get
        Set(ByVal value As Integer)
            If (Me._SEQNUMBR <> value) Then
                Me.SendPropertyChanging()
                Me._SEQNUMBR = value
                Me.SendPropertyChanged("SEQNUMBR")
            End If
        End Set
    End Property


    <Column(Storage:="_Import_ID", DbType:="Char(15) NOT NULL", CanBeNull:=False)> _
    Public Property Import_ID() As String
        Get
            Return Me._Import_ID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._Import_ID, value) = False Then
                Me.SendPropertyChanging()
                Me._Import_ID = value
                Me.SendPropertyChanged("Import_ID")
            End If
        End Set
    End Property


    <Column(Storage:="_LinkID", DbType:="Int NOT NULL")> _
    Public Property LinkID() As Integer
        Get
            Return Me._LinkID
        End Get
        Set(ByVal value As Integer)
            If (Me._LinkID <> value) Then
                Me.SendPropertyChanging()
                Me._LinkID = value
                Me.SendPropertyChanged("LinkID")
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

'Reconciliation work rows: TRXTYPE below 101 from GP, 101 and up from the bank.
<Table(Name:="dbo.TWO_BankTrxRec_WORK")> _
Public Class TWO_BankTrxRec_WORK
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CHEKBKID As String

    Private _RECONUM As Decimal

    Private _CMRECNUM As Decimal

    Private _SEQNUMBR As Integer

    Private _TRXTYPE As Short

    Private _TRXDATE As Date

    Private _LinkID As Integer

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_RECONUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property RECONUM() As Decimal
        Get
            Return Me._RECONUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._RECONUM <> value) Then
                Me.SendPropertyChanging()
                Me._RECONUM = value
                Me.SendPropertyChanged("RECONUM")
            End If
        End Set
    End Property


    <Column(Storage:="_CMRECNUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property CMRECNUM() As Decimal
        Get
            Return Me._CMRECNUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._CMRECNUM <> value) Then
                Me.SendPropertyChanging()
                Me._CMRECNUM = value
                Me.SendPropertyChanged("CMRECNUM")
            End If
        End Set
    End Property


    <Column(Storage:="_SEQNUMBR", DbType:="Int NOT NULL")> _
    Public Property SEQNUMBR() As Integer
        Get
            Return Me._SEQNUMBR
        End Get
        Set(ByVal value As Integer)
            If (Me._SEQNUMBR <> value) Then
                Me.SendPropertyChanging()
                Me._SEQNUMBR = value
                Me.SendPropertyChanged("SEQNUMBR")
            End If
        End Set
    End Property


    <Column(Storage:="_TRXTYPE", DbType:="SmallInt NOT NULL")> _
    Public Property TRXTYPE() As Short
        Get
            Return Me._TRXTYPE
        End Get
        Set(ByVal value As Short)
            If (Me._TRXTYPE <> value) Then
                Me.SendPropertyChanging()
                Me._TRXTYPE = value
                Me.SendPropertyChanged("TRXTYPE")
            End If
        End Set
    End Property


    <Column(Storage:="_TRXDATE", DbType:="DateTime NOT NULL")> _
    Public Property TRXDATE() As Date
        Get
            Return Me._TRXDATE
        End Get
        Set(ByVal value As Date)
            If (Me._TRXDATE <> value) Then
                Me.SendPropertyChanging()
                Me._TRXDATE = value
                Me.SendPropertyChanged("TRXDATE")
            End If
        End Set
    End Property


    <Column(Storage:="_LinkID", DbType:="Int NOT NULL")> _
    Public Property LinkID() As Integer
        Get
            Return Me._LinkID
        End Get
        Set(ByVal value As Integer)
            If (Me._LinkID <> value) Then
                Me.SendPropertyChanging()
                Me._LinkID = value
                Me.SendPropertyChanged("LinkID")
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

'Multicurrency setup: the functional currency.
<Table(Name:="dbo.MC40000")> _
Public Class MC40000
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _FUNLCURR As String

    Private _FUNCRIDX As Short

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_FUNLCURR", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property FUNLCURR() As String
        Get
            Return Me._FUNLCURR
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._FUNLCURR, value) = False Then
                Me.SendPropertyChanging()
                Me._FUNLCURR = value
                Me.SendPropertyChanged("FUNLCURR")
            End If
        End Set
    End Property


    <Column(Storage:="_FUNCRIDX", DbType:="SmallInt NOT NULL")> _
    Public Property FUNCRIDX() As Short
        Get
            Return Me._FUNCRIDX
        End Get
        Set(ByVal value As Short)
            If (Me._FUNCRIDX <> value) Then
                Me.SendPropertyChanging()
                Me._FUNCRIDX = value
                Me.SendPropertyChanged("FUNCRIDX")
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

'Reconciliation history, by version.
<Table(Name:="dbo.TWO_BankTrxRec_HIST")> _
Public Class TWO_BankTrxRec_HIST
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CHEKBKID As String

    Private _RECONUM As Decimal

    Private _VersionNumber As String

    Private _CMRECNUM As Decimal

    Private _SEQNUMBR As Integer

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_RECONUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property RECONUM() As Decimal
        Get
            Return Me._RECONUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._RECONUM <> value) Then
                Me.SendPropertyChanging()
                Me._RECONUM = value
                Me.SendPropertyChanged("RECONUM")
            End If
        End Set
    End Property


    <Column(Storage:="_VersionNumber", DbType:="Char(11) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property VersionNumber() As String
        Get
            Return Me._VersionNumber
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._VersionNumber, value) = False Then
                Me.SendPropertyChanging()
                Me._VersionNumber = value
                Me.SendPropertyChanged("VersionNumber")
            End If
        End Set
    End Property


    <Column(Storage:="_CMRECNUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property CMRECNUM() As Decimal
        Get
            Return Me._CMRECNUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._CMRECNUM <> value) Then
                Me.SendPropertyChanging()
                Me._CMRECNUM = value
                Me.SendPropertyChanged("CMRECNUM")
            End If
        End Set
    End Property


    <Column(Storage:="_SEQNUMBR", DbType:="Int NOT NULL")> _
    Public Property SEQNUMBR() As Integer
        Get
            Return Me._SEQNUMBR
        End Get
        Set(ByVal value As Integer)
            If (Me._SEQNUMBR <> value) Then
                Me.SendPropertyChanging()
                Me._SEQNUMBR = value
                Me.SendPropertyChanged("SEQNUMBR")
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

'Links between GP and bank rows of a reconciliation.
<Table(Name:="dbo.TWO_BankTrxMatching_TEMP")> _
Public Class TWO_BankTrxMatching_TEMP
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _LinkID As Integer

    Private _RECONUM As Decimal

    Private _GPSequenceNumber As Decimal

    Private _BankSequenceNumber As Decimal

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_LinkID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property LinkID() As Integer
        Get
            Return Me._LinkID
        End Get
        Set(ByVal value As Integer)
            If (Me._LinkID <> value) Then
                Me.SendPropertyChanging()
                Me._LinkID = value
                Me.SendPropertyChanged("LinkID")
            End If
        End Set
    End Property


    <Column(Storage:="_RECONUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property RECONUM() As Decimal
        Get
            Return Me._RECONUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._RECONUM <> value) Then
                Me.SendPropertyChanging()
                Me._RECONUM = value
                Me.SendPropertyChanged("RECONUM")
            End If
        End Set
    End Property


    <Column(Storage:="_GPSequenceNumber", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property GPSequenceNumber() As Decimal
        Get
            Return Me._GPSequenceNumber
        End Get
        Set(ByVal value As Decimal)
            If (Me._GPSequenceNumber <> value) Then
                Me.SendPropertyChanging()
                Me._GPSequenceNumber = value
                Me.SendPropertyChanged("GPSequenceNumber")
            End If
        End Set
    End Property


    <Column(Storage:="_BankSequenceNumber", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property BankSequenceNumber() As Decimal
        Get
            Return Me._BankSequenceNumber
        End Get
        Set(ByVal value As Decimal)
            If (Me._BankSequenceNumber <> value) Then
                Me.SendPropertyChanging()
                Me._BankSequenceNumber = value
                Me.SendPropertyChanged("BankSequenceNumber")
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

'Imported bank transactions, kept after the import.
<Table(Name:="dbo.TWO_BankTrxImports_HIST")> _
Public Class TWO_BankTrxImports_HIST
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CHEKBKID As String

    Private _Import_ID As String

    Private _SEQNUMBR As Integer

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_Import_ID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Import_ID() As String
        Get
            Return Me._Import_ID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._Import_ID, value) = False Then
                Me.SendPropertyChanging()
                Me._Import_ID = value
                Me.SendPropertyChanged("Import_ID")
            End If
        End Set
    End Property


    <Column(Storage:="_SEQNUMBR", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property SEQNUMBR() As Integer
        Get
            Return Me._SEQNUMBR
        End Get
        Set(ByVal value As Integer)
            If (Me._SEQNUMBR <> value) Then
                Me.SendPropertyChanging()
                Me._SEQNUMBR = value
                Me.SendPropertyChanged("SEQNUMBR")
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

'Activity lock: the user holding a window type.
<Table(Name:="dbo.TWO_Activity_MSTR")> _
Public Class TWO_Activity_MSTR
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _WINTYPE As Short

    Private _USERID As String

    Private _CMPANYID As Short

    Private _WINDSPNM As String

    Private _ACTIVITY As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_WINTYPE", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property WINTYPE() As Short
        Get
            Return Me._WINTYPE
        End Get
        Set(ByVal value As Short)
            If (Me._WINTYPE <> value) Then
                Me.SendPropertyChanging()
                Me._WINTYPE = value
                Me.SendPropertyChanged("WINTYPE")
            End If
        End Set
    End Property


    <Column(Storage:="_USERID", DbType:="Char(15) NOT NULL", CanBeNull:=False)> _
    Public Property USERID() As String
        Get
            Return Me._USERID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._USERID, value) = False Then
                Me.SendPropertyChanging()
                Me._USERID = value
                Me.SendPropertyChanged("USERID")
            End If
        End Set
    End Property


    <Column(Storage:="_CMPANYID", DbType:="SmallInt NOT NULL")> _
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


    <Column(Storage:="_WINDSPNM", DbType:="Char(81) NOT NULL", CanBeNull:=False)> _
    Public Property WINDSPNM() As String
        Get
            Return Me._WINDSPNM
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._WINDSPNM, value) = False Then
                Me.SendPropertyChanging()
                Me._WINDSPNM = value
                Me.SendPropertyChanged("WINDSPNM")
            End If
        End Set
    End Property


    <Column(Storage:="_ACTIVITY", DbType:="Char(31) NOT NULL", CanBeNull:=False)> _
    Public Property ACTIVITY() As String
        Get
            Return Me._ACTIVITY
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._ACTIVITY, value) = False Then
                Me.SendPropertyChanging()
                Me._ACTIVITY = value
                Me.SendPropertyChanged("ACTIVITY")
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

'No column is read here.
<Table(Name:="dbo.TWO03500")> _
Public Class TWO03500
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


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

'Saved window options.
<Table(Name:="dbo.TWO_Window_Settings_MSTR")> _
Public Class TWO_Window_Settings_MSTR
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _FORMNAME As String

    Private _WINNAME As String

    Private _FIELDNAM As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_FORMNAME", DbType:="Char(79) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property FORMNAME() As String
        Get
            Return Me._FORMNAME
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._FORMNAME, value) = False Then
                Me.SendPropertyChanging()
                Me._FORMNAME = value
                Me.SendPropertyChanged("FORMNAME")
            End If
        End Set
    End Property


    <Column(Storage:="_WINNAME", DbType:="Char(79) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property WINNAME() As String
        Get
            Return Me._WINNAME
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._WINNAME, value) = False Then
                Me.SendPropertyChanging()
                Me._WINNAME = value
                Me.SendPropertyChanged("WINNAME")
            End If
        End Set
    End Property


    <Column(Storage:="_FIELDNAM", DbType:="Char(79) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property FIELDNAM() As String
        Get
            Return Me._FIELDNAM
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._FIELDNAM, value) = False Then
                Me.SendPropertyChanging()
                Me._FIELDNAM = value
                Me.SendPropertyChanged("FIELDNAM")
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

'No column is read here.
<Table(Name:="dbo.TWO_Crystal_Reports_MSTR")> _
Public Class TWO_Crystal_Reports_MSTR
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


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

'Report definitions.
<Table(Name:="dbo.TWO_Crystal_Documents_MSTR")> _
Public Class TWO_Crystal_Documents_MSTRs
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _RPRTNAME As String

    Private _Crystal_Report_Type As Short

    Private _EmailCardID As String

    Private _EmailDictionaryID As Short

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_RPRTNAME", DbType:="Char(79) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property RPRTNAME() As String
        Get
            Return Me._RPRTNAME
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._RPRTNAME, value) = False Then
                Me.SendPropertyChanging()
                Me._RPRTNAME = value
                Me.SendPropertyChanged("RPRTNAME")
            End If
        End Set
    End Property


    <Column(Storage:="_Crystal_Report_Type", DbType:="SmallInt NOT NULL")> _
    Public Property Crystal_Report_Type() As Short
        Get
            Return Me._Crystal_Report_Type
        End Get
        Set(ByVal value As Short)
            If (Me._Crystal_Report_Type <> value) Then
                Me.SendPropertyChanging()
                Me._Crystal_Report_Type = value
                Me.SendPropertyChanged("Crystal_Report_Type")
            End If
        End Set
    End Property


    <Column(Storage:="_EmailCardID", DbType:="Char(31) NOT NULL", CanBeNull:=False)> _
    Public Property EmailCardID() As String
        Get
            Return Me._EmailCardID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._EmailCardID, value) = False Then
                Me.SendPropertyChanging()
                Me._EmailCardID = value
                Me.SendPropertyChanged("EmailCardID")
            End If
        End Set
    End Property


    <Column(Storage:="_EmailDictionaryID", DbType:="SmallInt NOT NULL")> _
    Public Property EmailDictionaryID() As Short
        Get
            Return Me._EmailDictionaryID
        End Get
        Set(ByVal value As Short)
            If (Me._EmailDictionaryID <> value) Then
                Me.SendPropertyChanging()
                Me._EmailDictionaryID = value
                Me.SendPropertyChanged("EmailDictionaryID")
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

'A view; no column is read here.
<Table(Name:="dbo.two_vw_gl_transactions")> _
Public Class two_vw_gl_transaction
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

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

'Checkbook master.
<Table(Name:="dbo.CM00100")> _
Public Class CM00100
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CHEKBKID As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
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

'Reconciliation header.
<Table(Name:="dbo.CM20500")> _
Public Class CM20500
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CHEKBKID As String

    Private _RECONUM As Decimal

    Private _Recond As Byte

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_RECONUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property RECONUM() As Decimal
        Get
            Return Me._RECONUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._RECONUM <> value) Then
                Me.SendPropertyChanging()
                Me._RECONUM = value
                Me.SendPropertyChanged("RECONUM")
            End If
        End Set
    End Property


    <Column(Storage:="_Recond", DbType:="TinyInt NOT NULL")> _
    Public Property Recond() As Byte
        Get
            Return Me._Recond
        End Get
        Set(ByVal value As Byte)
            If (Me._Recond <> value) Then
                Me.SendPropertyChanging()
                Me._Recond = value
                Me.SendPropertyChanged("Recond")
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

'Reconciliation adjustments.
<Table(Name:="dbo.CM20501")> _
Public Class CM20501
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CHEKBKID As String

    Private _RECONUM As Decimal

    Private _DSTSQNUM As Integer

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_RECONUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property RECONUM() As Decimal
        Get
            Return Me._RECONUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._RECONUM <> value) Then
                Me.SendPropertyChanging()
                Me._RECONUM = value
                Me.SendPropertyChanged("RECONUM")
            End If
        End Set
    End Property


    <Column(Storage:="_DSTSQNUM", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property DSTSQNUM() As Integer
        Get
            Return Me._DSTSQNUM
        End Get
        Set(ByVal value As Integer)
            If (Me._DSTSQNUM <> value) Then
                Me.SendPropertyChanging()
                Me._DSTSQNUM = value
                Me.SendPropertyChanged("DSTSQNUM")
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

'Reconciliation temporary records.
<Table(Name:="dbo.CM00002")> _
Public Class CM00002
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CHEKBKID As String

    Private _RECONUM As Decimal

    Private _CMRECNUM As Decimal

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_RECONUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property RECONUM() As Decimal
        Get
            Return Me._RECONUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._RECONUM <> value) Then
                Me.SendPropertyChanging()
                Me._RECONUM = value
                Me.SendPropertyChanged("RECONUM")
            End If
        End Set
    End Property


    <Column(Storage:="_CMRECNUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property CMRECNUM() As Decimal
        Get
            Return Me._CMRECNUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._CMRECNUM <> value) Then
                Me.SendPropertyChanging()
                Me._CMRECNUM = value
                Me.SendPropertyChanged("CMRECNUM")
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

'Checkbook transactions.
<Table(Name:="dbo.CM20200")> _
Public Class CM20200
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CMRECNUM As Decimal

    Private _CHEKBKID As String

    Private _RECONUM As Decimal

    Private _Recond As Byte

    Private _VOIDED As Byte

    Private _ClrdAmt As Decimal

    Private _paidtorcvdfrom As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CMRECNUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property CMRECNUM() As Decimal
        Get
            Return Me._CMRECNUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._CMRECNUM <> value) Then
                Me.SendPropertyChanging()
                Me._CMRECNUM = value
                Me.SendPropertyChanged("CMRECNUM")
            End If
        End Set
    End Property


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_RECONUM", DbType:="Decimal(19,5) NOT NULL")> _
    Public Property RECONUM() As Decimal
        Get
            Return Me._RECONUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._RECONUM <> value) Then
                Me.SendPropertyChanging()
                Me._RECONUM = value
                Me.SendPropertyChanged("RECONUM")
            End If
        End Set
    End Property


    <Column(Storage:="_Recond", DbType:="TinyInt NOT NULL")> _
    Public Property Recond() As Byte
        Get
            Return Me._Recond
        End Get
        Set(ByVal value As Byte)
            If (Me._Recond <> value) Then
                Me.SendPropertyChanging()
                Me._Recond = value
                Me.SendPropertyChanged("Recond")
            End If
        End Set
    End Property


    <Column(Storage:="_VOIDED", DbType:="TinyInt NOT NULL")> _
    Public Property VOIDED() As Byte
        Get
            Return Me._VOIDED
        End Get
        Set(ByVal value As Byte)
            If (Me._VOIDED <> value) Then
                Me.SendPropertyChanging()
                Me._VOIDED = value
                Me.SendPropertyChanged("VOIDED")
            End If
        End Set
    End Property


    <Column(Storage:="_ClrdAmt", DbType:="Decimal(19,5) NOT NULL")> _
    Public Property ClrdAmt() As Decimal
        Get
            Return Me._ClrdAmt
        End Get
        Set(ByVal value As Decimal)
            If (Me._ClrdAmt <> value) Then
                Me.SendPropertyChanging()
                Me._ClrdAmt = value
                Me.SendPropertyChanged("ClrdAmt")
            End If
        End Set
    End Property


    <Column(Storage:="_paidtorcvdfrom", DbType:="Char(65) NOT NULL", CanBeNull:=False)> _
    Public Property paidtorcvdfrom() As String
        Get
            Return Me._paidtorcvdfrom
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._paidtorcvdfrom, value) = False Then
                Me.SendPropertyChanging()
                Me._paidtorcvdfrom = value
                Me.SendPropertyChanged("paidtorcvdfrom")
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

'Cash management setup: next document number.
<Table(Name:="dbo.CM40100")> _
Public Class CM40100
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CMRECNUM As Decimal

    Private _CHEKBKID As String

    Private _NXTNUM As Integer

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CMRECNUM", DbType:="Decimal(19,5) NOT NULL", IsPrimaryKey:=True)> _
    Public Property CMRECNUM() As Decimal
        Get
            Return Me._CMRECNUM
        End Get
        Set(ByVal value As Decimal)
            If (Me._CMRECNUM <> value) Then
                Me.SendPropertyChanging()
                Me._CMRECNUM = value
                Me.SendPropertyChanged("CMRECNUM")
            End If
        End Set
    End Property


    <Column(Storage:="_CHEKBKID", DbType:="Char(15) NOT NULL", CanBeNull:=False)> _
    Public Property CHEKBKID() As String
        Get
            Return Me._CHEKBKID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._CHEKBKID, value) = False Then
                Me.SendPropertyChanging()
                Me._CHEKBKID = value
                Me.SendPropertyChanged("CHEKBKID")
            End If
        End Set
    End Property


    <Column(Storage:="_NXTNUM", DbType:="Int NOT NULL")> _
    Public Property NXTNUM() As Integer
        Get
            Return Me._NXTNUM
        End Get
        Set(ByVal value As Integer)
            If (Me._NXTNUM <> value) Then
                Me.SendPropertyChanging()
                Me._NXTNUM = value
                Me.SendPropertyChanged("NXTNUM")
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

'Account index to account number string.
<Table(Name:="dbo.GL00105")> _
Public Class GL00105
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ACTINDX As Integer

    Private _ACTNUMST As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_ACTINDX", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property ACTINDX() As Integer
        Get
            Return Me._ACTINDX
        End Get
        Set(ByVal value As Integer)
            If (Me._ACTINDX <> value) Then
                Me.SendPropertyChanging()
                Me._ACTINDX = value
                Me.SendPropertyChanged("ACTINDX")
            End If
        End Set
    End Property


    <Column(Storage:="_ACTNUMST", DbType:="Char(129) NOT NULL", CanBeNull:=False)> _
    Public Property ACTNUMST() As String
        Get
            Return Me._ACTNUMST
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._ACTNUMST, value) = False Then
                Me.SendPropertyChanging()
                Me._ACTNUMST = value
                Me.SendPropertyChanged("ACTNUMST")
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

'Account master.
<Table(Name:="dbo.GL00100")> _
Public Class GL00100
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ACTINDX As Integer

    Private _ACTDESCR As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_ACTINDX", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property ACTINDX() As Integer
        Get
            Return Me._ACTINDX
        End Get
        Set(ByVal value As Integer)
            If (Me._ACTINDX <> value) Then
                Me.SendPropertyChanging()
                Me._ACTINDX = value
                Me.SendPropertyChanged("ACTINDX")
            End If
        End Set
    End Property


    <Column(Storage:="_ACTDESCR", DbType:="Char(51) NOT NULL", CanBeNull:=False)> _
    Public Property ACTDESCR() As String
        Get
            Return Me._ACTDESCR
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._ACTDESCR, value) = False Then
                Me.SendPropertyChanging()
                Me._ACTDESCR = value
                Me.SendPropertyChanged("ACTDESCR")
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

'Cash management transaction types.
<Table(Name:="dbo.CM40101")> _
Public Class CM40101
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _CMTrxType As Short

    Private _DOCTYNAM As String

    Private _DOCABREV As String

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


    <Column(Storage:="_CMTrxType", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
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


    <Column(Storage:="_DOCTYNAM", DbType:="Char(21) NOT NULL", CanBeNull:=False)> _
    Public Property DOCTYNAM() As String
        Get
            Return Me._DOCTYNAM
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._DOCTYNAM, value) = False Then
                Me.SendPropertyChanging()
                Me._DOCTYNAM = value
                Me.SendPropertyChanged("DOCTYNAM")
            End If
        End Set
    End Property


    <Column(Storage:="_DOCABREV", DbType:="Char(5) NOT NULL", CanBeNull:=False)> _
    Public Property DOCABREV() As String
        Get
            Return Me._DOCABREV
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._DOCABREV, value) = False Then
                Me.SendPropertyChanging()
                Me._DOCABREV = value
                Me.SendPropertyChanged("DOCABREV")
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

'No column is read here.
<Table(Name:="dbo.TWO_CrystalDocuments_SETP_2015")> _
Public Class TWO_CrystalDocuments_SETP_2015
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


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

'No column is read here.
<Table(Name:="dbo.TWO_CrystalDocuments_SETP")> _
Public Class TWO_CrystalDocuments_SETP
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _DEX_ROW_ID As Integer

    Public Sub New()
        MyBase.New()
    End Sub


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

