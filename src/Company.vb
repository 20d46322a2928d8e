' Maps one row of the dbo.Company table to an object for LINQ to SQL, holding text, numeric, date
' and binary settings for a company. Each public property fronts a private field named in its
' Column Storage, so LINQ to SQL fills and reads those fields directly when it loads rows and
' builds commands, while application code goes through the setters. Every setter compares the new
' value with the field and, only when they differ, calls SendPropertyChanging, writes the field,
' then calls SendPropertyChanged with the property's name. Those two events let LINQ to SQL's
' change tracker and data-bound controls notice an edit before and after it happens.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

''' <summary>
''' The Name includes the dbo schema, so queries and updates target dbo.Company whatever the
''' connecting user's default schema is. No column is marked as a version column, so concurrency on
''' update rests on each column's UpdateCheck setting.
''' </summary>
<Table(Name:="dbo.Company")> _
Public Class Company
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance is reused by every Company object and every setter, so no new args
    ''' object is allocated per assignment. Its empty property name means PropertyChanging listeners
    ''' learn only that something on the entity is about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Holds 0 on a newly constructed object until an insert is submitted and the generated key is
    ''' read back.
    ''' </summary>
    Private _id As Integer
    
    Private _CompanyName As String
    
    Private _CompanyAddress As String
    
    Private _Company_GST_Tin As String
    
    Private _Pan_No As String
    
    Private _CompanyState As String
    
    Private _Phone As String
    
    Private _Prefix As String
    
    Private _Invoice_Length As System.Nullable(Of Integer)
    
    Private _Tearm_Condition As String
    
    Private _Notes As String
    
    Private _ExtraLine As String
    
    Private _Logo As System.Data.Linq.Binary
    
    Private _Total_Invoice As System.Nullable(Of Integer)
    
    Private _SMS_Format As System.Data.Linq.Binary
    
    Private _From As String
    
    Private _EmailPassword As String
    
    Private _EmailDisplayName As String
    
    Private _EmailHost As String
    
    Private _EF_Sale_Invoice As System.Data.Linq.Binary
    
    Private _EF_Sale_Invoice_Subject As String
    
    Private _EF_Purchase_Invoice As System.Data.Linq.Binary
    
    Private _EF_Purchase_Invoice_Subject As String
    
    Private _EF_Receipt As System.Data.Linq.Binary
    
    Private _EF_Receipt_Subject As String
    
    Private _EF_General As System.Data.Linq.Binary
    
    Private _EF_General_Subject As String
    
    Private _EF_Ledger As System.Data.Linq.Binary
    
    Private _EF_Ledger_Subject As String
    
    Private _SMSURL As String
    
    Private _SMSResponse As String
    
    Private _SF_Sale_Invoice As System.Data.Linq.Binary
    
    Private _SF_Purchase_Invoice As System.Data.Linq.Binary
    
    Private _SF_Receipt As System.Data.Linq.Binary
    
    Private _SF_General As System.Data.Linq.Binary
    
    Private _SF_Account_Balance_Credit As System.Data.Linq.Binary
    
    Private _SF_Account_Balance_Debit As System.Data.Linq.Binary
    
    Private _Last_Receipt As System.Nullable(Of Integer)
    
    Private _Receipt_Prefix As String
    
    Private _date As System.Nullable(Of Date)
    
    Private _Expense_Prefix As String
    
    Private _Last_Expense_id As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Leaves every field at its default: id is 0, and all strings, blobs, nullable numbers and the
    ''' date are Nothing. CompanyName and CompanyState map to NOT NULL columns, so both need values
    ''' before a new object is inserted, or the database rejects the row.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The database assigns the identity value, so IsDbGenerated keeps LINQ to SQL from sending _id
    ''' in the INSERT. AutoSync.OnInsert then reads the new key back into _id through Storage during
    ''' SubmitChanges, without running this setter. Changing the key of a row already tracked by a
    ''' DataContext is refused by LINQ to SQL.
    ''' </summary>
    <Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' The (a = b) = false form is a plain negation. Assigning the current value, for
            ' example 5 over 5, returns without raising either event.
            If ((Me._id = value)  _
                        = false) Then
                ' Raised before the write so a change tracker can capture the old value first. If
                ' these two lines were swapped, listeners would only ever see the new value.
                Me.SendPropertyChanging
                Me._id = value
                ' Raised after the write, so handlers that read id get the new value.
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' CanBeNull false mirrors the NOT NULL column. The setter itself accepts Nothing and performs
    ''' no length or null check.
    ''' </summary>
    <Column(Storage:="_CompanyName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property CompanyName() As String
        Get
            Return Me._CompanyName
        End Get
        Set
            ' The shared String.Equals compares ordinally and case-sensitively and treats two
            ' Nothing values as equal. So "abc" over "abc" is a no-op, while "ABC" over "abc"
            ' raises both events and is later written out.
            If (String.Equals(Me._CompanyName, value) = false) Then
                Me.SendPropertyChanging
                Me._CompanyName = value
                Me.SendPropertyChanged("CompanyName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' VarChar(MAX) has no practical length limit. For the VarChar(50) columns in this class, the
    ''' setter passes longer strings through unchanged, and the limit is enforced only by the
    ''' database when changes are submitted.
    ''' </summary>
    <Column(Storage:="_CompanyAddress", DbType:="VarChar(MAX)")>  _
    Public Property CompanyAddress() As String
        Get
            Return Me._CompanyAddress
        End Get
        Set
            If (String.Equals(Me._CompanyAddress, value) = false) Then
                Me.SendPropertyChanging
                Me._CompanyAddress = value
                Me.SendPropertyChanged("CompanyAddress")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Name gives the real column name, which contains a space and a hyphen and so must be
    ''' bracketed in SQL. The property name replaces those characters with underscores. Every other
    ''' property with a bracketed Name follows the same mapping.
    ''' </summary>
    <Column(Name:="[Company GST-Tin]", Storage:="_Company_GST_Tin", DbType:="VarChar(50)")>  _
    Public Property Company_GST_Tin() As String
        Get
            Return Me._Company_GST_Tin
        End Get
        Set
            If (String.Equals(Me._Company_GST_Tin, value) = false) Then
                Me.SendPropertyChanging
                Me._Company_GST_Tin = value
                Me.SendPropertyChanged("Company_GST_Tin")
            End If
        End Set
    End Property
    
    <Column(Name:="[Pan No]", Storage:="_Pan_No", DbType:="VarChar(50)")>  _
    Public Property Pan_No() As String
        Get
            Return Me._Pan_No
        End Get
        Set
            If (String.Equals(Me._Pan_No, value) = false) Then
                Me.SendPropertyChanging
                Me._Pan_No = value
                Me.SendPropertyChanged("Pan_No")
            End If
        End Set
    End Property
    
    <Column(Storage:="_CompanyState", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property CompanyState() As String
        Get
            Return Me._CompanyState
        End Get
        Set
            If (String.Equals(Me._CompanyState, value) = false) Then
                Me.SendPropertyChanging
                Me._CompanyState = value
                Me.SendPropertyChanged("CompanyState")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Phone", DbType:="VarChar(50)")>  _
    Public Property Phone() As String
        Get
            Return Me._Phone
        End Get
        Set
            If (String.Equals(Me._Phone, value) = false) Then
                Me.SendPropertyChanging
                Me._Phone = value
                Me.SendPropertyChanged("Phone")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Prefix", DbType:="VarChar(50)")>  _
    Public Property Prefix() As String
        Get
            Return Me._Prefix
        End Get
        Set
            If (String.Equals(Me._Prefix, value) = false) Then
                Me.SendPropertyChanging
                Me._Prefix = value
                Me.SendPropertyChanged("Prefix")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A nullable Int column, where Nothing stands for a database NULL and is distinct from 0.
    ''' </summary>
    <Column(Name:="[Invoice Length]", Storage:="_Invoice_Length", DbType:="Int")>  _
    Public Property Invoice_Length() As System.Nullable(Of Integer)
        Get
            Return Me._Invoice_Length
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing against any number as
            ' different. Setting 0 over Nothing therefore raises both events and writes 0 to the
            ' column on submit.
            If (Me._Invoice_Length.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Invoice_Length = value
                Me.SendPropertyChanged("Invoice_Length")
            End If
        End Set
    End Property
    
    <Column(Name:="[Tearm&Condition]", Storage:="_Tearm_Condition", DbType:="VarChar(MAX)")>  _
    Public Property Tearm_Condition() As String
        Get
            Return Me._Tearm_Condition
        End Get
        Set
            If (String.Equals(Me._Tearm_Condition, value) = false) Then
                Me.SendPropertyChanging
                Me._Tearm_Condition = value
                Me.SendPropertyChanged("Tearm_Condition")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Notes", DbType:="VarChar(MAX)")>  _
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
    
    <Column(Storage:="_ExtraLine", DbType:="VarChar(MAX)")>  _
    Public Property ExtraLine() As String
        Get
            Return Me._ExtraLine
        End Get
        Set
            If (String.Equals(Me._ExtraLine, value) = false) Then
                Me.SendPropertyChanging
                Me._ExtraLine = value
                Me.SendPropertyChanged("ExtraLine")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never leaves this blob out of the WHERE clause that LINQ to SQL builds for
    ''' optimistic concurrency on update and delete. Edits to this column alone never cause a change
    ''' conflict. Columns without this setting are compared against their originally loaded values,
    ''' and a mismatch makes SubmitChanges raise a conflict.
    ''' </summary>
    <Column(Storage:="_Logo", DbType:="Image", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Logo() As System.Data.Linq.Binary
        Get
            Return Me._Logo
        End Get
        Set
            ' The shared Object.Equals returns true for the same reference or for two Nothing
            ' values, and otherwise calls Binary.Equals, which compares the bytes. A new Binary
            ' with identical bytes raises no events, while replacing a blob with Nothing does.
            If (Object.Equals(Me._Logo, value) = false) Then
                Me.SendPropertyChanging
                Me._Logo = value
                Me.SendPropertyChanged("Logo")
            End If
        End Set
    End Property
    
    <Column(Name:="[Total Invoice]", Storage:="_Total_Invoice", DbType:="Int")>  _
    Public Property Total_Invoice() As System.Nullable(Of Integer)
        Get
            Return Me._Total_Invoice
        End Get
        Set
            If (Me._Total_Invoice.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Total_Invoice = value
                Me.SendPropertyChanged("Total_Invoice")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as VarBinary(MAX) rather than as text. The same no-concurrency-check rule as Logo
    ''' applies here and to every other Binary property in the class.
    ''' </summary>
    <Column(Name:="[SMS Format]", Storage:="_SMS_Format", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SMS_Format() As System.Data.Linq.Binary
        Get
            Return Me._SMS_Format
        End Get
        Set
            If (Object.Equals(Me._SMS_Format, value) = false) Then
                Me.SendPropertyChanging
                Me._SMS_Format = value
                Me.SendPropertyChanged("SMS_Format")
            End If
        End Set
    End Property
    
    <Column(Storage:="_From", DbType:="VarChar(MAX)")>  _
    Public Property From() As String
        Get
            Return Me._From
        End Get
        Set
            If (String.Equals(Me._From, value) = false) Then
                Me.SendPropertyChanging
                Me._From = value
                Me.SendPropertyChanged("From")
            End If
        End Set
    End Property
    
    <Column(Storage:="_EmailPassword", DbType:="VarChar(MAX)")>  _
    Public Property EmailPassword() As String
        Get
            Return Me._EmailPassword
        End Get
        Set
            If (String.Equals(Me._EmailPassword, value) = false) Then
                Me.SendPropertyChanging
                Me._EmailPassword = value
                Me.SendPropertyChanged("EmailPassword")
            End If
        End Set
    End Property
    
    <Column(Storage:="_EmailDisplayName", DbType:="VarChar(MAX)")>  _
    Public Property EmailDisplayName() As String
        Get
            Return Me._EmailDisplayName
        End Get
        Set
            If (String.Equals(Me._EmailDisplayName, value) = false) Then
                Me.SendPropertyChanging
                Me._EmailDisplayName = value
                Me.SendPropertyChanged("EmailDisplayName")
            End If
        End Set
    End Property
    
    <Column(Storage:="_EmailHost", DbType:="VarChar(MAX)")>  _
    Public Property EmailHost() As String
        Get
            Return Me._EmailHost
        End Get
        Set
            If (String.Equals(Me._EmailHost, value) = false) Then
                Me.SendPropertyChanging
                Me._EmailHost = value
                Me.SendPropertyChanged("EmailHost")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF Sale Invoice]", Storage:="_EF_Sale_Invoice", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property EF_Sale_Invoice() As System.Data.Linq.Binary
        Get
            Return Me._EF_Sale_Invoice
        End Get
        Set
            If (Object.Equals(Me._EF_Sale_Invoice, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_Sale_Invoice = value
                Me.SendPropertyChanged("EF_Sale_Invoice")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The subject columns are VarChar(50), far shorter than the VarChar(MAX) text columns. The
    ''' setter does not trim values that exceed this.
    ''' </summary>
    <Column(Name:="[EF Sale Invoice Subject]", Storage:="_EF_Sale_Invoice_Subject", DbType:="VarChar(50)")>  _
    Public Property EF_Sale_Invoice_Subject() As String
        Get
            Return Me._EF_Sale_Invoice_Subject
        End Get
        Set
            If (String.Equals(Me._EF_Sale_Invoice_Subject, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_Sale_Invoice_Subject = value
                Me.SendPropertyChanged("EF_Sale_Invoice_Subject")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF Purchase Invoice]", Storage:="_EF_Purchase_Invoice", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property EF_Purchase_Invoice() As System.Data.Linq.Binary
        Get
            Return Me._EF_Purchase_Invoice
        End Get
        Set
            If (Object.Equals(Me._EF_Purchase_Invoice, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_Purchase_Invoice = value
                Me.SendPropertyChanged("EF_Purchase_Invoice")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF Purchase Invoice Subject]", Storage:="_EF_Purchase_Invoice_Subject", DbType:="VarChar(50)")>  _
    Public Property EF_Purchase_Invoice_Subject() As String
        Get
            Return Me._EF_Purchase_Invoice_Subject
        End Get
        Set
            If (String.Equals(Me._EF_Purchase_Invoice_Subject, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_Purchase_Invoice_Subject = value
                Me.SendPropertyChanged("EF_Purchase_Invoice_Subject")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF Receipt]", Storage:="_EF_Receipt", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property EF_Receipt() As System.Data.Linq.Binary
        Get
            Return Me._EF_Receipt
        End Get
        Set
            If (Object.Equals(Me._EF_Receipt, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_Receipt = value
                Me.SendPropertyChanged("EF_Receipt")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF Receipt Subject]", Storage:="_EF_Receipt_Subject", DbType:="VarChar(50)")>  _
    Public Property EF_Receipt_Subject() As String
        Get
            Return Me._EF_Receipt_Subject
        End Get
        Set
            If (String.Equals(Me._EF_Receipt_Subject, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_Receipt_Subject = value
                Me.SendPropertyChanged("EF_Receipt_Subject")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF General]", Storage:="_EF_General", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property EF_General() As System.Data.Linq.Binary
        Get
            Return Me._EF_General
        End Get
        Set
            If (Object.Equals(Me._EF_General, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_General = value
                Me.SendPropertyChanged("EF_General")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF General Subject]", Storage:="_EF_General_Subject", DbType:="VarChar(50)")>  _
    Public Property EF_General_Subject() As String
        Get
            Return Me._EF_General_Subject
        End Get
        Set
            If (String.Equals(Me._EF_General_Subject, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_General_Subject = value
                Me.SendPropertyChanged("EF_General_Subject")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF Ledger]", Storage:="_EF_Ledger", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property EF_Ledger() As System.Data.Linq.Binary
        Get
            Return Me._EF_Ledger
        End Get
        Set
            If (Object.Equals(Me._EF_Ledger, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_Ledger = value
                Me.SendPropertyChanged("EF_Ledger")
            End If
        End Set
    End Property
    
    <Column(Name:="[EF Ledger Subject]", Storage:="_EF_Ledger_Subject", DbType:="VarChar(50)")>  _
    Public Property EF_Ledger_Subject() As String
        Get
            Return Me._EF_Ledger_Subject
        End Get
        Set
            If (String.Equals(Me._EF_Ledger_Subject, value) = false) Then
                Me.SendPropertyChanging
                Me._EF_Ledger_Subject = value
                Me.SendPropertyChanged("EF_Ledger_Subject")
            End If
        End Set
    End Property
    
    <Column(Storage:="_SMSURL", DbType:="VarChar(MAX)")>  _
    Public Property SMSURL() As String
        Get
            Return Me._SMSURL
        End Get
        Set
            If (String.Equals(Me._SMSURL, value) = false) Then
                Me.SendPropertyChanging
                Me._SMSURL = value
                Me.SendPropertyChanged("SMSURL")
            End If
        End Set
    End Property
    
    <Column(Storage:="_SMSResponse", DbType:="VarChar(50)")>  _
    Public Property SMSResponse() As String
        Get
            Return Me._SMSResponse
        End Get
        Set
            If (String.Equals(Me._SMSResponse, value) = false) Then
                Me.SendPropertyChanging
                Me._SMSResponse = value
                Me.SendPropertyChanged("SMSResponse")
            End If
        End Set
    End Property
    
    <Column(Name:="[SF Sale Invoice]", Storage:="_SF_Sale_Invoice", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SF_Sale_Invoice() As System.Data.Linq.Binary
        Get
            Return Me._SF_Sale_Invoice
        End Get
        Set
            If (Object.Equals(Me._SF_Sale_Invoice, value) = false) Then
                Me.SendPropertyChanging
                Me._SF_Sale_Invoice = value
                Me.SendPropertyChanged("SF_Sale_Invoice")
            End If
        End Set
    End Property
    
    <Column(Name:="[SF Purchase Invoice]", Storage:="_SF_Purchase_Invoice", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SF_Purchase_Invoice() As System.Data.Linq.Binary
        Get
            Return Me._SF_Purchase_Invoice
        End Get
        Set
            If (Object.Equals(Me._SF_Purchase_Invoice, value) = false) Then
                Me.SendPropertyChanging
                Me._SF_Purchase_Invoice = value
                Me.SendPropertyChanged("SF_Purchase_Invoice")
            End If
        End Set
    End Property
    
    <Column(Name:="[SF Receipt]", Storage:="_SF_Receipt", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SF_Receipt() As System.Data.Linq.Binary
        Get
            Return Me._SF_Receipt
        End Get
        Set
            If (Object.Equals(Me._SF_Receipt, value) = false) Then
                Me.SendPropertyChanging
                Me._SF_Receipt = value
                Me.SendPropertyChanged("SF_Receipt")
            End If
        End Set
    End Property
    
    <Column(Name:="[SF General]", Storage:="_SF_General", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SF_General() As System.Data.Linq.Binary
        Get
            Return Me._SF_General
        End Get
        Set
            If (Object.Equals(Me._SF_General, value) = false) Then
                Me.SendPropertyChanging
                Me._SF_General = value
                Me.SendPropertyChanged("SF_General")
            End If
        End Set
    End Property
    
    <Column(Name:="[SF Account Balance Credit]", Storage:="_SF_Account_Balance_Credit", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SF_Account_Balance_Credit() As System.Data.Linq.Binary
        Get
            Return Me._SF_Account_Balance_Credit
        End Get
        Set
            If (Object.Equals(Me._SF_Account_Balance_Credit, value) = false) Then
                Me.SendPropertyChanging
                Me._SF_Account_Balance_Credit = value
                Me.SendPropertyChanged("SF_Account_Balance_Credit")
            End If
        End Set
    End Property
    
    <Column(Name:="[SF Account Balance Debit]", Storage:="_SF_Account_Balance_Debit", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SF_Account_Balance_Debit() As System.Data.Linq.Binary
        Get
            Return Me._SF_Account_Balance_Debit
        End Get
        Set
            If (Object.Equals(Me._SF_Account_Balance_Debit, value) = false) Then
                Me.SendPropertyChanging
                Me._SF_Account_Balance_Debit = value
                Me.SendPropertyChanged("SF_Account_Balance_Debit")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Left at the default UpdateCheck, so it takes part in the concurrency check. If two
    ''' DataContexts both load 7 and each sets 8, the second SubmitChanges finds the row no longer
    ''' holds 7 in this column and raises a change conflict instead of writing 8 again.
    ''' </summary>
    <Column(Name:="[Last Receipt]", Storage:="_Last_Receipt", DbType:="Int")>  _
    Public Property Last_Receipt() As System.Nullable(Of Integer)
        Get
            Return Me._Last_Receipt
        End Get
        Set
            If (Me._Last_Receipt.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Last_Receipt = value
                Me.SendPropertyChanged("Last_Receipt")
            End If
        End Set
    End Property
    
    <Column(Name:="[Receipt Prefix]", Storage:="_Receipt_Prefix", DbType:="VarChar(50)")>  _
    Public Property Receipt_Prefix() As String
        Get
            Return Me._Receipt_Prefix
        End Get
        Set
            If (String.Equals(Me._Receipt_Prefix, value) = false) Then
                Me.SendPropertyChanging
                Me._Receipt_Prefix = value
                Me.SendPropertyChanged("Receipt_Prefix")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets let the property use the VB keyword Date as its name. The column type is SQL
    ''' Date, so only the calendar day survives a round trip: a value stored at 14:30 comes back at
    ''' midnight.
    ''' </summary>
    <Column(Name:="date", Storage:="_date", DbType:="Date")>  _
    Public Property [date]() As System.Nullable(Of Date)
        Get
            Return Me._date
        End Get
        Set
            ' Nullable(Of Date).Equals compares the full value including time. Assigning the same
            ' day with a different time still counts as a change and raises both events.
            If (Me._date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._date = value
                ' The name passed is the lower-case "date", matching the property as declared, so
                ' bindings keyed on that name refresh.
                Me.SendPropertyChanged("date")
            End If
        End Set
    End Property
    
    <Column(Name:="[Expense Prefix]", Storage:="_Expense_Prefix", DbType:="VarChar(50)")>  _
    Public Property Expense_Prefix() As String
        Get
            Return Me._Expense_Prefix
        End Get
        Set
            If (String.Equals(Me._Expense_Prefix, value) = false) Then
                Me.SendPropertyChanging
                Me._Expense_Prefix = value
                Me.SendPropertyChanged("Expense_Prefix")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing and 0 are distinct here, as in the other nullable counters. In VB, Last_Expense_id +
    ''' 1 yields Nothing when the value is Nothing, so code that adds to it must handle that case
    ''' first.
    ''' </summary>
    <Column(Name:="[Last Expense id]", Storage:="_Last_Expense_id", DbType:="Int")>  _
    Public Property Last_Expense_id() As System.Nullable(Of Integer)
        Get
            Return Me._Last_Expense_id
        End Get
        Set
            If (Me._Last_Expense_id.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Last_Expense_id = value
                Me.SendPropertyChanged("Last_Expense_id")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Protected Overridable, so a derived class can extend it. It checks VB's hidden backing field
    ''' for the event and raises only when a handler is subscribed, passing the shared empty args
    ''' rather than a property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike SendPropertyChanging, this builds new args carrying the property name, so listeners
    ''' can refresh just that property. Callers pass the property's exact name as a string, and a
    ''' misspelled name would leave bound controls showing the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' The sender is Me, so a handler attached to many Company objects can tell which one
            ' changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
