Option Strict On
Option Explicit On

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="DrateNex Office")>
Public Class DataClasses1DataContext
    Inherits System.Data.Linq.DataContext

    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
    Public Sub New()
        MyBase.New(Global.MitaTix.My.MySettings.Default.MitaTixConnectionString, mappingSource)
    End Sub

    Public ReadOnly Property Business_Balance_Ledgers() As System.Data.Linq.Table(Of Business_Balance_Ledger)
        Get
            Return Me.GetTable(Of Business_Balance_Ledger)()
        End Get
    End Property
    Public ReadOnly Property Bank_Balance_Ledgers() As System.Data.Linq.Table(Of Bank_Balance_Ledger)
        Get
            Return Me.GetTable(Of Bank_Balance_Ledger)()
        End Get
    End Property
    Public ReadOnly Property Business_Balances() As System.Data.Linq.Table(Of Business_Balance)
        Get
            Return Me.GetTable(Of Business_Balance)()
        End Get
    End Property
    Public ReadOnly Property linqBusinesses() As System.Data.Linq.Table(Of linqBusiness)
        Get
            Return Me.GetTable(Of linqBusiness)()
        End Get
    End Property
    Public ReadOnly Property Stbltates() As System.Data.Linq.Table(Of Stbltate)
        Get
            Return Me.GetTable(Of Stbltate)()
        End Get
    End Property
    Public ReadOnly Property tblInventorylinqs() As System.Data.Linq.Table(Of tblInventorylinq)
        Get
            Return Me.GetTable(Of tblInventorylinq)()
        End Get
    End Property
    Public ReadOnly Property AllowUserForCompanies() As System.Data.Linq.Table(Of AllowUserForCompany)
        Get
            Return Me.GetTable(Of AllowUserForCompany)()
        End Get
    End Property

End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Business Balance Ledger]")>  _
Public Class Business_Balance_Ledger
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Private _Date As System.Nullable(Of Date)
    
    Private _Type As String
    
    Private _Doc_No As String
    
    Private _Credit As System.Nullable(Of Double)
    
    Private _Debit As System.Nullable(Of Double)
    
    Private _Company_Code As System.Nullable(Of Integer)
    
    Private _Identy As System.Nullable(Of Integer)
    
    Private _Closing_Balance As System.Nullable(Of Double)
    
    Private _Note As String
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="Date", Storage:="_Date", DbType:="Date")>  _
    Public Property [Date]() As System.Nullable(Of Date)
        Get
            Return Me._Date
        End Get
        Set
            If (Me._Date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Date = value
                Me.SendPropertyChanged("Date")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Type", DbType:="VarChar(50)")>  _
    Public Property Type() As String
        Get
            Return Me._Type
        End Get
        Set
            If (String.Equals(Me._Type, value) = false) Then
                Me.SendPropertyChanging
                Me._Type = value
                Me.SendPropertyChanged("Type")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Doc No]", Storage:="_Doc_No", DbType:="VarChar(50)")>  _
    Public Property Doc_No() As String
        Get
            Return Me._Doc_No
        End Get
        Set
            If (String.Equals(Me._Doc_No, value) = false) Then
                Me.SendPropertyChanging
                Me._Doc_No = value
                Me.SendPropertyChanged("Doc_No")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Credit", DbType:="Float")>  _
    Public Property Credit() As System.Nullable(Of Double)
        Get
            Return Me._Credit
        End Get
        Set
            If (Me._Credit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Credit = value
                Me.SendPropertyChanged("Credit")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Debit", DbType:="Float")>  _
    Public Property Debit() As System.Nullable(Of Double)
        Get
            Return Me._Debit
        End Get
        Set
            If (Me._Debit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Debit = value
                Me.SendPropertyChanged("Debit")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Company Code]", Storage:="_Company_Code", DbType:="Int")>  _
    Public Property Company_Code() As System.Nullable(Of Integer)
        Get
            Return Me._Company_Code
        End Get
        Set
            If (Me._Company_Code.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Company_Code = value
                Me.SendPropertyChanged("Company_Code")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Identy", DbType:="Int")>  _
    Public Property Identy() As System.Nullable(Of Integer)
        Get
            Return Me._Identy
        End Get
        Set
            If (Me._Identy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Identy = value
                Me.SendPropertyChanged("Identy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Closing Balance]", Storage:="_Closing_Balance", DbType:="Float")>  _
    Public Property Closing_Balance() As System.Nullable(Of Double)
        Get
            Return Me._Closing_Balance
        End Get
        Set
            If (Me._Closing_Balance.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Closing_Balance = value
                Me.SendPropertyChanged("Closing_Balance")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Note", DbType:="VarChar(255)")>  _
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set
            If (String.Equals(Me._Note, value) = false) Then
                Me.SendPropertyChanging
                Me._Note = value
                Me.SendPropertyChanged("Note")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Bank Balance Ledger]")>  _
Public Class Bank_Balance_Ledger
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Private _Date As System.Nullable(Of Date)
    
    Private _Type As String
    
    Private _Doc_No As String
    
    Private _note As String
    
    Private _Credit As System.Nullable(Of Double)
    
    Private _Debit As System.Nullable(Of Double)
    
    Private _Company_Code As System.Nullable(Of Integer)
    
    Private _identy As System.Nullable(Of Integer)
    
    Private _Closing_Balance As System.Nullable(Of Double)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="Date", Storage:="_Date", DbType:="Date")>  _
    Public Property [Date]() As System.Nullable(Of Date)
        Get
            Return Me._Date
        End Get
        Set
            If (Me._Date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Date = value
                Me.SendPropertyChanged("Date")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Type", DbType:="VarChar(50)")>  _
    Public Property Type() As String
        Get
            Return Me._Type
        End Get
        Set
            If (String.Equals(Me._Type, value) = false) Then
                Me.SendPropertyChanging
                Me._Type = value
                Me.SendPropertyChanged("Type")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Doc No]", Storage:="_Doc_No", DbType:="VarChar(100)")>  _
    Public Property Doc_No() As String
        Get
            Return Me._Doc_No
        End Get
        Set
            If (String.Equals(Me._Doc_No, value) = false) Then
                Me.SendPropertyChanging
                Me._Doc_No = value
                Me.SendPropertyChanged("Doc_No")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="Remark", Storage:="_note", DbType:="VarChar(MAX)")>  _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set
            If (String.Equals(Me._note, value) = false) Then
                Me.SendPropertyChanging
                Me._note = value
                Me.SendPropertyChanged("note")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Credit", DbType:="Float")>  _
    Public Property Credit() As System.Nullable(Of Double)
        Get
            Return Me._Credit
        End Get
        Set
            If (Me._Credit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Credit = value
                Me.SendPropertyChanged("Credit")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Debit", DbType:="Float")>  _
    Public Property Debit() As System.Nullable(Of Double)
        Get
            Return Me._Debit
        End Get
        Set
            If (Me._Debit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Debit = value
                Me.SendPropertyChanged("Debit")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Company Code]", Storage:="_Company_Code", DbType:="Int")>  _
    Public Property Company_Code() As System.Nullable(Of Integer)
        Get
            Return Me._Company_Code
        End Get
        Set
            If (Me._Company_Code.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Company_Code = value
                Me.SendPropertyChanged("Company_Code")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_identy", DbType:="Int")>  _
    Public Property identy() As System.Nullable(Of Integer)
        Get
            Return Me._identy
        End Get
        Set
            If (Me._identy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._identy = value
                Me.SendPropertyChanged("identy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Closing Balance]", Storage:="_Closing_Balance", DbType:="Float")>  _
    Public Property Closing_Balance() As System.Nullable(Of Double)
        Get
            Return Me._Closing_Balance
        End Get
        Set
            If (Me._Closing_Balance.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Closing_Balance = value
                Me.SendPropertyChanged("Closing_Balance")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Business Balance]")>  _
Public Class Business_Balance
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Business")>  _
Public Class linqBusiness
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Private _Business_Name As String
    
    Private _User_Name As String
    
    Private _GST_Tin As String
    
    Private _Company_Code As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Business Name]", Storage:="_Business_Name", DbType:="VarChar(255) NOT NULL", CanBeNull:=false)>  _
    Public Property Business_Name() As String
        Get
            Return Me._Business_Name
        End Get
        Set
            If (String.Equals(Me._Business_Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Business_Name = value
                Me.SendPropertyChanged("Business_Name")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[User Name]", Storage:="_User_Name", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property User_Name() As String
        Get
            Return Me._User_Name
        End Get
        Set
            If (String.Equals(Me._User_Name, value) = false) Then
                Me.SendPropertyChanging
                Me._User_Name = value
                Me.SendPropertyChanged("User_Name")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[GST Tin]", Storage:="_GST_Tin", DbType:="VarChar(50)")>  _
    Public Property GST_Tin() As String
        Get
            Return Me._GST_Tin
        End Get
        Set
            If (String.Equals(Me._GST_Tin, value) = false) Then
                Me.SendPropertyChanging
                Me._GST_Tin = value
                Me.SendPropertyChanged("GST_Tin")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Company Code]", Storage:="_Company_Code", DbType:="Int")>  _
    Public Property Company_Code() As System.Nullable(Of Integer)
        Get
            Return Me._Company_Code
        End Get
        Set
            If (Me._Company_Code.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Company_Code = value
                Me.SendPropertyChanged("Company_Code")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.State")>  _
Public Class Stbltate
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _State As String
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_State", DbType:="VarChar(MAX)")>  _
    Public Property State() As String
        Get
            Return Me._State
        End Get
        Set
            If (String.Equals(Me._State, value) = false) Then
                Me.SendPropertyChanging
                Me._State = value
                Me.SendPropertyChanged("State")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblInventory")>  _
Public Class tblInventorylinq
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.AllowUserForCompany")>  _
Public Class AllowUserForCompany
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _UserName As System.Nullable(Of Integer)
    
    Private _Company As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserName", DbType:="Int")>  _
    Public Property UserName() As System.Nullable(Of Integer)
        Get
            Return Me._UserName
        End Get
        Set
            If (Me._UserName.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._UserName = value
                Me.SendPropertyChanged("UserName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Company", DbType:="Int")>  _
    Public Property Company() As System.Nullable(Of Integer)
        Get
            Return Me._Company
        End Get
        Set
            If (Me._Company.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Company = value
                Me.SendPropertyChanged("Company")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
