' Holds small data-carrier classes and a LINQ to SQL mapping layer for several database tables.
' NewsDBMLDataContext hands out one typed table for each mapped entity class, and queries and
' submits run through it. Each entity class keeps its column values in private fields that the
' Storage attributes point at, so values loaded from the database skip the property setters.
' Changes made through a setter raise PropertyChanging before the field is written and
' PropertyChanged after it, which lets the context and any bound UI see edits in that order.
Imports System.Data.Linq.Mapping

''' <summary>
''' Both counters start at 1 in every new instance, so a caller that sets neither still sends 1 for
''' each.
''' </summary>
Public Class Login_Json
    Public Property Expenses As Integer = 1
    Public Property Receipt As Integer = 1
End Class
''' <summary>
''' Immutable holder that bundles a stream with its MIME type and content id; all three are fixed in
''' the constructor and exposed read-only.
''' </summary>
Public Class AttachementInfo
    ''' <summary>
    ''' The stream reference is stored as given and never read, rewound or disposed here, so the
    ''' caller keeps ownership and must keep it open while this object is in use.
    ''' </summary>
    Private stream_Renamed As System.IO.Stream
    Private mimeType_Renamed As String
    Private contentId_Renamed As String

    ''' <summary>
    ''' No argument is checked, so Nothing for any of the three is stored and later returned
    ''' unchanged.
    ''' </summary>
    Public Sub New(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal contentId As String)
        stream_Renamed = stream
        mimeType_Renamed = mimeType
        contentId_Renamed = contentId
    End Sub
    Public ReadOnly Property Stream() As System.IO.Stream
        Get
            Return stream_Renamed
        End Get
    End Property
    Public ReadOnly Property MimeType() As String
        Get
            Return mimeType_Renamed
        End Get
    End Property
    Public ReadOnly Property ContentId() As String
        Get
            Return contentId_Renamed
        End Get
    End Property
End Class

''' <summary>
''' LINQ to SQL context whose table properties give typed access to the mapped entity classes; the
''' attribute sets the database name used by the mapping.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="DrateNex Office")>
Public Class NewsDBMLDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared so the attribute mapping for all entity classes is built once and reused by every
    ''' context made with the one-argument or default constructors.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    ''' <summary>
    ''' Opens against the connection string stored in the application's settings, with the shared
    ''' attribute mapping.
    ''' </summary>
    Public Sub New()
        MyBase.New(Global.MitaTix.My.MySettings.Default.MitaTixConnectionString, mappingSource)
    End Sub
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    ''' <summary>
    ''' Wraps an existing connection object instead of a connection string; the shared attribute
    ''' mapping is still used.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    ''' <summary>
    ''' The parameter here shadows the shared field, so the caller's mapping source replaces the
    ''' attribute mapping for this instance only.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each table property asks GetTable for the entity type; the returned Table is a query root,
    ''' and no rows are fetched until a query over it is enumerated.
    ''' </summary>
    Public ReadOnly Property SMS_Studios() As System.Data.Linq.Table(Of SMS_Studio)
        Get
            Return Me.GetTable(Of SMS_Studio)()
        End Get
    End Property
    Public ReadOnly Property tblInventories() As System.Data.Linq.Table(Of tblInventory)
        Get
            Return Me.GetTable(Of tblInventory)()
        End Get
    End Property
    Public ReadOnly Property tblinventoryledgers() As System.Data.Linq.Table(Of tblinventoryledger)
        Get
            Return Me.GetTable(Of tblinventoryledger)()
        End Get
    End Property
    Public ReadOnly Property Itemslinqtables() As System.Data.Linq.Table(Of Itemslinqtable)
        Get
            Return Me.GetTable(Of Itemslinqtable)()
        End Get
    End Property
    Public ReadOnly Property MasterSettings() As System.Data.Linq.Table(Of MasterSetting)
        Get
            Return Me.GetTable(Of MasterSetting)()
        End Get
    End Property

End Class

''' <summary>
''' Entity for the bracketed table name that contains a space; it maps an identity key, a binary
''' payload column and a nullable company code.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[SMS Studio]")>  _
Public Class SMS_Studio
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    
    Private _id As Integer
    
    Private _SMS_Expenses As System.Data.Linq.Binary
    
    Private _Company_Code As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so no argument object is allocated per change; handlers therefore cannot tell from it which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The database assigns this identity value on insert, and AutoSync.OnInsert copies it back
    ''' into _id after the insert is submitted, so new rows should leave id at its default of 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' Events fire only when the value really differs; assigning 5 when _id is already 5
            ' changes nothing and raises nothing.
            If ((Me._id = value)  _
                        = false) Then
                ' PropertyChanging must come before the field is written, so a listener such as
                ' the context's change tracker still sees the old value; PropertyChanged follows
                ' once the new value is in place.
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never leaves this VarBinary(MAX) column out of the optimistic concurrency
    ''' comparison, so updates and deletes do not compare the whole binary payload against the
    ''' stored one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[SMS Expenses]", Storage:="_SMS_Expenses", DbType:="VarBinary(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property SMS_Expenses() As System.Data.Linq.Binary
        Get
            Return Me._SMS_Expenses
        End Get
        Set
            ' The shared Object.Equals is used because either side may be Nothing; it returns True
            ' for two Nothing values and False when just one side is Nothing, without throwing.
            If (Object.Equals(Me._SMS_Expenses, value) = false) Then
                Me.SendPropertyChanging
                Me._SMS_Expenses = value
                Me.SendPropertyChanged("SMS_Expenses")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable column: Nothing here maps to a database NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Company Code]", Storage:="_Company_Code", DbType:="Int")>  _
    Public Property Company_Code() As System.Nullable(Of Integer)
        Get
            Return Me._Company_Code
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing versus any number as
            ' unequal; with _Company_Code = 3, setting 3 raises nothing, while setting Nothing or
            ' 4 raises both events.
            If (Me._Company_Code.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Company_Code = value
                Me.SendPropertyChanged("Company_Code")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raises the event only when at least one handler is attached; being Overridable, a derived
    ''' class can intercept every pre-change notification for this entity.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A new argument object carries the property's name, unlike the shared empty one used for
    ''' PropertyChanging, so handlers know exactly which value changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Entity for dbo.tblInventory; besides the identity key it maps nullable item, company,
''' credit/debit and quantity columns and a text notes column.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblInventory")>  _
Public Class tblInventory
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    
    Private _id As Integer
    
    Private _Item As System.Nullable(Of Integer)
    
    Private _Company_Code As System.Nullable(Of Integer)
    
    Private _CreditDebit As System.Nullable(Of Integer)
    
    Private _Notes As String
    
    Private _Warn_Quantity As System.Nullable(Of Integer)
    
    Private _ReOrder_Quantity As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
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
    
    ''' <summary>
    ''' Nullable integer column mapped under the same name; Nothing stores NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Item", DbType:="Int")>  _
    Public Property Item() As System.Nullable(Of Integer)
        Get
            Return Me._Item
        End Get
        Set
            If (Me._Item.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Item = value
                Me.SendPropertyChanged("Item")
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
    
    ''' <summary>
    ''' Stored as a nullable integer; this class gives no meaning to its values and passes any
    ''' integer or Nothing through.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreditDebit", DbType:="Int")>  _
    Public Property CreditDebit() As System.Nullable(Of Integer)
        Get
            Return Me._CreditDebit
        End Get
        Set
            If (Me._CreditDebit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreditDebit = value
                Me.SendPropertyChanged("CreditDebit")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The shared String.Equals is ordinal and case-sensitive and accepts Nothing: "abc" to "ABC"
    ''' raises both events, while Nothing to Nothing raises none.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Notes", DbType:="VarChar(MAX)")>  _
    Public Property Notes() As String
        Get
            Return Me._Notes
        End Get
        Set
            If (String.Equals(Me._Notes, value) = false) Then
                Me.SendPropertyChanging
                Me._Notes = value
                Me.SendPropertyChanged("Notes")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column name contains a space, and no DbType is given, so the mapping takes the column
    ''' type from the Nullable(Of Integer) property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="Warn Quantity", Storage:="_Warn_Quantity")>  _
    Public Property Warn_Quantity() As System.Nullable(Of Integer)
        Get
            Return Me._Warn_Quantity
        End Get
        Set
            If (Me._Warn_Quantity.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Warn_Quantity = value
                Me.SendPropertyChanged("Warn_Quantity")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same nullable-integer change pattern as Warn_Quantity, mapped to its own column name with a
    ''' space.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ReOrder Quantity", Storage:="_ReOrder_Quantity")>  _
    Public Property ReOrder_Quantity() As System.Nullable(Of Integer)
        Get
            Return Me._ReOrder_Quantity
        End Get
        Set
            If (Me._ReOrder_Quantity.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ReOrder_Quantity = value
                Me.SendPropertyChanged("ReOrder_Quantity")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Identical event plumbing to the other entity classes; each class keeps its own copy, so
    ''' changes to one do not affect the others.
    ''' </summary>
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

''' <summary>
''' Entity for dbo.tblinventoryledger; each row carries an item reference, three nullable integer
''' counts, a date and three text fields, and the class performs no arithmetic between the counts.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblinventoryledger")>  _
Public Class tblinventoryledger
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _id As Integer
    Private _Item As System.Nullable(Of Integer)
    Private _Sold As System.Nullable(Of Integer)
    Private _Purchased As System.Nullable(Of Integer)
    Private _Available As System.Nullable(Of Integer)
    ''' <summary>
    ''' Nullable Date mapped to a SQL Date column.
    ''' </summary>
    Private _Date As System.Nullable(Of Date)
    Private _Type As String
    Private _Doc_No As String
    Private _Note As String
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    Public Sub New()
        MyBase.New()
    End Sub
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            If ((Me._id = value) = False) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Item", DbType:="Int")>
    Public Property Item() As System.Nullable(Of Integer)
        Get
            Return Me._Item
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Item.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Item = value
                Me.SendPropertyChanged("Item")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sold", DbType:="Int")>
    Public Property Sold() As System.Nullable(Of Integer)
        Get
            Return Me._Sold
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Sold.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sold = value
                Me.SendPropertyChanged("Sold")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Purchased", DbType:="Int")>
    Public Property Purchased() As System.Nullable(Of Integer)
        Get
            Return Me._Purchased
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Purchased.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Purchased = value
                Me.SendPropertyChanged("Purchased")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Available", DbType:="Int")>
    Public Property Available() As System.Nullable(Of Integer)
        Get
            Return Me._Available
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Available.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Available = value
                Me.SendPropertyChanged("Available")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Brackets let the property use the name Date, which is a Visual Basic keyword; the event
    ''' still reports the plain name "Date".
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="Date", Storage:="_Date", DbType:="Date")>
    Public Property [Date]() As System.Nullable(Of Date)
        Get
            Return Me._Date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Date = value
                Me.SendPropertyChanged("Date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Limited to 50 characters by the mapped column type; this class does not check the length
    ''' before submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Type", DbType:="VarChar(50)")>
    Public Property Type() As String
        Get
            Return Me._Type
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Type, value) = False) Then
                Me.SendPropertyChanging()
                Me._Type = value
                Me.SendPropertyChanged("Type")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The bracketed column name contains a space and is limited to 100 characters by its mapped
    ''' type.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Doc No]", Storage:="_Doc_No", DbType:="VarChar(100)")>
    Public Property Doc_No() As String
        Get
            Return Me._Doc_No
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Doc_No, value) = False) Then
                Me.SendPropertyChanging()
                Me._Doc_No = value
                Me.SendPropertyChanged("Doc_No")
            End If
        End Set
    End Property
    ''' <summary>
    ''' CanBeNull:=False marks the column as not nullable, so Note should hold a string rather than
    ''' Nothing before the row is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Note]", Storage:="_Note", DbType:="varchar(50)", CanBeNull:=False)>
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Note, value) = False) Then
                Me.SendPropertyChanging()
                Me._Note = value
                Me.SendPropertyChanged("Note")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same guarded raise as the other entities: no handler attached means no event and no
    ''' allocation.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps to dbo.Item even though the class name differs; with no constructor declared, the implicit
''' default one is used when rows are loaded.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Item")>  _
Public Class Itemslinqtable
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Private _Company_Code As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Identity key read back after insert, as in the other identity-keyed entities.
    ''' </summary>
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
    
    ''' <summary>
    ''' Same bracketed company-code column as SMS_Studio and tblInventory, using the same nullable
    ''' change check.
    ''' </summary>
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

''' <summary>
''' Entity for dbo.MasterSettings holding a key and a short text value.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MasterSettings")>  _
Public Class MasterSetting
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Private _ProductVerson As String
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Unlike the other entities, this key is neither an identity column nor generated by the
    ''' database, so callers must assign a distinct id before inserting a row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
    
    ''' <summary>
    ''' Text column limited to 50 characters by its mapped type; the property name is kept exactly
    ''' as spelled in the mapping.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductVerson", DbType:="VarChar(50)")>  _
    Public Property ProductVerson() As String
        Get
            Return Me._ProductVerson
        End Get
        Set
            If (String.Equals(Me._ProductVerson, value) = false) Then
                Me.SendPropertyChanging
                Me._ProductVerson = value
                Me.SendPropertyChanged("ProductVerson")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called by each setter after its field is updated, so handlers that read the property during
    ''' the event see the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
