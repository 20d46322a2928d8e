Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MitaTixDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class MitaTixDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableState As StateDataTable
    
    Private tableBusiness As BusinessDataTable
    
    Private tableSale_Invoice As Sale_InvoiceDataTable
    
    Private tableItem As ItemDataTable
    
    Private tablePurchase_Invoice_Item_List As Purchase_Invoice_Item_ListDataTable
    
    Private tableReceipt As ReceiptDataTable
    
    Private tableBanks As BanksDataTable
    
    Private tableBusiness_Balance As Business_BalanceDataTable
    
    Private tableBusiness_Balance_Ledger As Business_Balance_LedgerDataTable
    
    Private tableLogin As LoginDataTable
    
    Private tabletblBusinessGroup As tblBusinessGroupDataTable
    
    Private tabletblInventory As tblInventoryDataTable
    
    Private tabletblinventoryledger As tblinventoryledgerDataTable
    
    Private tableItem_Group As Item_GroupDataTable
    
    Private tableCompany As CompanyDataTable
    
    Private tableBank_Balance_Ledger As Bank_Balance_LedgerDataTable
    
    Private tableBank_Balance As Bank_BalanceDataTable
    
    Private tabletblremember As tblrememberDataTable
    
    Private tableBrand As BrandDataTable
    
    Private tableProduct_Type As Product_TypeDataTable
    
    Private tableTag As TagDataTable
    
    Private tableVariant_Type As Variant_TypeDataTable
    
    Private tabletblOffer As tblOfferDataTable
    
    Private tableMeasurement As MeasurementDataTable
    
    Private tableHSN As HSNDataTable
    
    Private tableSale_Invoice_Item_List As Sale_Invoice_Item_ListDataTable
    
    Private tablePurchase_Invoice As Purchase_InvoiceDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("State")) Is Nothing) Then
                MyBase.Tables.Add(New StateDataTable(ds.Tables("State")))
            End If
            If (Not (ds.Tables("Business")) Is Nothing) Then
                MyBase.Tables.Add(New BusinessDataTable(ds.Tables("Business")))
            End If
            If (Not (ds.Tables("Sale Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New Sale_InvoiceDataTable(ds.Tables("Sale Invoice")))
            End If
            If (Not (ds.Tables("Item")) Is Nothing) Then
                MyBase.Tables.Add(New ItemDataTable(ds.Tables("Item")))
            End If
            If (Not (ds.Tables("Purchase Invoice Item List")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_Invoice_Item_ListDataTable(ds.Tables("Purchase Invoice Item List")))
            End If
            If (Not (ds.Tables("Receipt")) Is Nothing) Then
                MyBase.Tables.Add(New ReceiptDataTable(ds.Tables("Receipt")))
            End If
            If (Not (ds.Tables("Banks")) Is Nothing) Then
                MyBase.Tables.Add(New BanksDataTable(ds.Tables("Banks")))
            End If
            If (Not (ds.Tables("Business Balance")) Is Nothing) Then
                MyBase.Tables.Add(New Business_BalanceDataTable(ds.Tables("Business Balance")))
            End If
            If (Not (ds.Tables("Business Balance Ledger")) Is Nothing) Then
                MyBase.Tables.Add(New Business_Balance_LedgerDataTable(ds.Tables("Business Balance Ledger")))
            End If
            If (Not (ds.Tables("Login")) Is Nothing) Then
                MyBase.Tables.Add(New LoginDataTable(ds.Tables("Login")))
            End If
            If (Not (ds.Tables("tblBusinessGroup")) Is Nothing) Then
                MyBase.Tables.Add(New tblBusinessGroupDataTable(ds.Tables("tblBusinessGroup")))
            End If
            If (Not (ds.Tables("tblInventory")) Is Nothing) Then
                MyBase.Tables.Add(New tblInventoryDataTable(ds.Tables("tblInventory")))
            End If
            If (Not (ds.Tables("tblinventoryledger")) Is Nothing) Then
                MyBase.Tables.Add(New tblinventoryledgerDataTable(ds.Tables("tblinventoryledger")))
            End If
            If (Not (ds.Tables("Item Group")) Is Nothing) Then
                MyBase.Tables.Add(New Item_GroupDataTable(ds.Tables("Item Group")))
            End If
            If (Not (ds.Tables("Company")) Is Nothing) Then
                MyBase.Tables.Add(New CompanyDataTable(ds.Tables("Company")))
            End If
            If (Not (ds.Tables("Bank Balance Ledger")) Is Nothing) Then
                MyBase.Tables.Add(New Bank_Balance_LedgerDataTable(ds.Tables("Bank Balance Ledger")))
            End If
            If (Not (ds.Tables("Bank Balance")) Is Nothing) Then
                MyBase.Tables.Add(New Bank_BalanceDataTable(ds.Tables("Bank Balance")))
            End If
            If (Not (ds.Tables("tblremember")) Is Nothing) Then
                MyBase.Tables.Add(New tblrememberDataTable(ds.Tables("tblremember")))
            End If
            If (Not (ds.Tables("Brand")) Is Nothing) Then
                MyBase.Tables.Add(New BrandDataTable(ds.Tables("Brand")))
            End If
            If (Not (ds.Tables("Product Type")) Is Nothing) Then
                MyBase.Tables.Add(New Product_TypeDataTable(ds.Tables("Product Type")))
            End If
            If (Not (ds.Tables("Tag")) Is Nothing) Then
                MyBase.Tables.Add(New TagDataTable(ds.Tables("Tag")))
            End If
            If (Not (ds.Tables("Variant Type")) Is Nothing) Then
                MyBase.Tables.Add(New Variant_TypeDataTable(ds.Tables("Variant Type")))
            End If
            If (Not (ds.Tables("tblOffer")) Is Nothing) Then
                MyBase.Tables.Add(New tblOfferDataTable(ds.Tables("tblOffer")))
            End If
            If (Not (ds.Tables("Measurement")) Is Nothing) Then
                MyBase.Tables.Add(New MeasurementDataTable(ds.Tables("Measurement")))
            End If
            If (Not (ds.Tables("HSN")) Is Nothing) Then
                MyBase.Tables.Add(New HSNDataTable(ds.Tables("HSN")))
            End If
            If (Not (ds.Tables("Sale Invoice Item List")) Is Nothing) Then
                MyBase.Tables.Add(New Sale_Invoice_Item_ListDataTable(ds.Tables("Sale Invoice Item List")))
            End If
            If (Not (ds.Tables("Purchase Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_InvoiceDataTable(ds.Tables("Purchase Invoice")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property State() As StateDataTable
        Get
            Return Me.tableState
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Business() As BusinessDataTable
        Get
            Return Me.tableBusiness
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Sale_Invoice() As Sale_InvoiceDataTable
        Get
            Return Me.tableSale_Invoice
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Item() As ItemDataTable
        Get
            Return Me.tableItem
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Purchase_Invoice_Item_List() As Purchase_Invoice_Item_ListDataTable
        Get
            Return Me.tablePurchase_Invoice_Item_List
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Receipt() As ReceiptDataTable
        Get
            Return Me.tableReceipt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Banks() As BanksDataTable
        Get
            Return Me.tableBanks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Business_Balance() As Business_BalanceDataTable
        Get
            Return Me.tableBusiness_Balance
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Business_Balance_Ledger() As Business_Balance_LedgerDataTable
        Get
            Return Me.tableBusiness_Balance_Ledger
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Login() As LoginDataTable
        Get
            Return Me.tableLogin
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblBusinessGroup() As tblBusinessGroupDataTable
        Get
            Return Me.tabletblBusinessGroup
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblInventory() As tblInventoryDataTable
        Get
            Return Me.tabletblInventory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblinventoryledger() As tblinventoryledgerDataTable
        Get
            Return Me.tabletblinventoryledger
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Item_Group() As Item_GroupDataTable
        Get
            Return Me.tableItem_Group
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Company() As CompanyDataTable
        Get
            Return Me.tableCompany
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Bank_Balance_Ledger() As Bank_Balance_LedgerDataTable
        Get
            Return Me.tableBank_Balance_Ledger
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Bank_Balance() As Bank_BalanceDataTable
        Get
            Return Me.tableBank_Balance
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblremember() As tblrememberDataTable
        Get
            Return Me.tabletblremember
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Brand() As BrandDataTable
        Get
            Return Me.tableBrand
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Product_Type() As Product_TypeDataTable
        Get
            Return Me.tableProduct_Type
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tag() As TagDataTable
        Get
            Return Me.tableTag
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Variant_Type() As Variant_TypeDataTable
        Get
            Return Me.tableVariant_Type
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblOffer() As tblOfferDataTable
        Get
            Return Me.tabletblOffer
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Measurement() As MeasurementDataTable
        Get
            Return Me.tableMeasurement
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HSN() As HSNDataTable
        Get
            Return Me.tableHSN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Sale_Invoice_Item_List() As Sale_Invoice_Item_ListDataTable
        Get
            Return Me.tableSale_Invoice_Item_List
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Purchase_Invoice() As Purchase_InvoiceDataTable
        Get
            Return Me.tablePurchase_Invoice
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As MitaTixDataSet = CType(MyBase.Clone,MitaTixDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("State")) Is Nothing) Then
                MyBase.Tables.Add(New StateDataTable(ds.Tables("State")))
            End If
            If (Not (ds.Tables("Business")) Is Nothing) Then
                MyBase.Tables.Add(New BusinessDataTable(ds.Tables("Business")))
            End If
            If (Not (ds.Tables("Sale Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New Sale_InvoiceDataTable(ds.Tables("Sale Invoice")))
            End If
            If (Not (ds.Tables("Item")) Is Nothing) Then
                MyBase.Tables.Add(New ItemDataTable(ds.Tables("Item")))
            End If
            If (Not (ds.Tables("Purchase Invoice Item List")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_Invoice_Item_ListDataTable(ds.Tables("Purchase Invoice Item List")))
            End If
            If (Not (ds.Tables("Receipt")) Is Nothing) Then
                MyBase.Tables.Add(New ReceiptDataTable(ds.Tables("Receipt")))
            End If
            If (Not (ds.Tables("Banks")) Is Nothing) Then
                MyBase.Tables.Add(New BanksDataTable(ds.Tables("Banks")))
            End If
            If (Not (ds.Tables("Business Balance")) Is Nothing) Then
                MyBase.Tables.Add(New Business_BalanceDataTable(ds.Tables("Business Balance")))
            End If
            If (Not (ds.Tables("Business Balance Ledger")) Is Nothing) Then
                MyBase.Tables.Add(New Business_Balance_LedgerDataTable(ds.Tables("Business Balance Ledger")))
            End If
            If (Not (ds.Tables("Login")) Is Nothing) Then
                MyBase.Tables.Add(New LoginDataTable(ds.Tables("Login")))
            End If
            If (Not (ds.Tables("tblBusinessGroup")) Is Nothing) Then
                MyBase.Tables.Add(New tblBusinessGroupDataTable(ds.Tables("tblBusinessGroup")))
            End If
            If (Not (ds.Tables("tblInventory")) Is Nothing) Then
                MyBase.Tables.Add(New tblInventoryDataTable(ds.Tables("tblInventory")))
            End If
            If (Not (ds.Tables("tblinventoryledger")) Is Nothing) Then
                MyBase.Tables.Add(New tblinventoryledgerDataTable(ds.Tables("tblinventoryledger")))
            End If
            If (Not (ds.Tables("Item Group")) Is Nothing) Then
                MyBase.Tables.Add(New Item_GroupDataTable(ds.Tables("Item Group")))
            End If
            If (Not (ds.Tables("Company")) Is Nothing) Then
                MyBase.Tables.Add(New CompanyDataTable(ds.Tables("Company")))
            End If
            If (Not (ds.Tables("Bank Balance Ledger")) Is Nothing) Then
                MyBase.Tables.Add(New Bank_Balance_LedgerDataTable(ds.Tables("Bank Balance Ledger")))
            End If
            If (Not (ds.Tables("Bank Balance")) Is Nothing) Then
                MyBase.Tables.Add(New Bank_BalanceDataTable(ds.Tables("Bank Balance")))
            End If
            If (Not (ds.Tables("tblremember")) Is Nothing) Then
                MyBase.Tables.Add(New tblrememberDataTable(ds.Tables("tblremember")))
            End If
            If (Not (ds.Tables("Brand")) Is Nothing) Then
                MyBase.Tables.Add(New BrandDataTable(ds.Tables("Brand")))
            End If
            If (Not (ds.Tables("Product Type")) Is Nothing) Then
                MyBase.Tables.Add(New Product_TypeDataTable(ds.Tables("Product Type")))
            End If
            If (Not (ds.Tables("Tag")) Is Nothing) Then
                MyBase.Tables.Add(New TagDataTable(ds.Tables("Tag")))
            End If
            If (Not (ds.Tables("Variant Type")) Is Nothing) Then
                MyBase.Tables.Add(New Variant_TypeDataTable(ds.Tables("Variant Type")))
            End If
            If (Not (ds.Tables("tblOffer")) Is Nothing) Then
                MyBase.Tables.Add(New tblOfferDataTable(ds.Tables("tblOffer")))
            End If
            If (Not (ds.Tables("Measurement")) Is Nothing) Then
                MyBase.Tables.Add(New MeasurementDataTable(ds.Tables("Measurement")))
            End If
            If (Not (ds.Tables("HSN")) Is Nothing) Then
                MyBase.Tables.Add(New HSNDataTable(ds.Tables("HSN")))
            End If
            If (Not (ds.Tables("Sale Invoice Item List")) Is Nothing) Then
                MyBase.Tables.Add(New Sale_Invoice_Item_ListDataTable(ds.Tables("Sale Invoice Item List")))
            End If
            If (Not (ds.Tables("Purchase Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_InvoiceDataTable(ds.Tables("Purchase Invoice")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableState = CType(MyBase.Tables("State"),StateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableState) Is Nothing) Then
                Me.tableState.InitVars
            End If
        End If
        Me.tableBusiness = CType(MyBase.Tables("Business"),BusinessDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBusiness) Is Nothing) Then
                Me.tableBusiness.InitVars
            End If
        End If
        Me.tableSale_Invoice = CType(MyBase.Tables("Sale Invoice"),Sale_InvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSale_Invoice) Is Nothing) Then
                Me.tableSale_Invoice.InitVars
            End If
        End If
        Me.tableItem = CType(MyBase.Tables("Item"),ItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItem) Is Nothing) Then
                Me.tableItem.InitVars
            End If
        End If
        Me.tablePurchase_Invoice_Item_List = CType(MyBase.Tables("Purchase Invoice Item List"),Purchase_Invoice_Item_ListDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePurchase_Invoice_Item_List) Is Nothing) Then
                Me.tablePurchase_Invoice_Item_List.InitVars
            End If
        End If
        Me.tableReceipt = CType(MyBase.Tables("Receipt"),ReceiptDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReceipt) Is Nothing) Then
                Me.tableReceipt.InitVars
            End If
        End If
        Me.tableBanks = CType(MyBase.Tables("Banks"),BanksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBanks) Is Nothing) Then
                Me.tableBanks.InitVars
            End If
        End If
        Me.tableBusiness_Balance = CType(MyBase.Tables("Business Balance"),Business_BalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBusiness_Balance) Is Nothing) Then
                Me.tableBusiness_Balance.InitVars
            End If
        End If
        Me.tableBusiness_Balance_Ledger = CType(MyBase.Tables("Business Balance Ledger"),Business_Balance_LedgerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBusiness_Balance_Ledger) Is Nothing) Then
                Me.tableBusiness_Balance_Ledger.InitVars
            End If
        End If
        Me.tableLogin = CType(MyBase.Tables("Login"),LoginDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLogin) Is Nothing) Then
                Me.tableLogin.InitVars
            End If
        End If
        Me.tabletblBusinessGroup = CType(MyBase.Tables("tblBusinessGroup"),tblBusinessGroupDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblBusinessGroup) Is Nothing) Then
                Me.tabletblBusinessGroup.InitVars
            End If
        End If
        Me.tabletblInventory = CType(MyBase.Tables("tblInventory"),tblInventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblInventory) Is Nothing) Then
                Me.tabletblInventory.InitVars
            End If
        End If
        Me.tabletblinventoryledger = CType(MyBase.Tables("tblinventoryledger"),tblinventoryledgerDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblinventoryledger) Is Nothing) Then
                Me.tabletblinventoryledger.InitVars
            End If
        End If
        Me.tableItem_Group = CType(MyBase.Tables("Item Group"),Item_GroupDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItem_Group) Is Nothing) Then
                Me.tableItem_Group.InitVars
            End If
        End If
        Me.tableCompany = CType(MyBase.Tables("Company"),CompanyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompany) Is Nothing) Then
                Me.tableCompany.InitVars
            End If
        End If
        Me.tableBank_Balance_Ledger = CType(MyBase.Tables("Bank Balance Ledger"),Bank_Balance_LedgerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBank_Balance_Ledger) Is Nothing) Then
                Me.tableBank_Balance_Ledger.InitVars
            End If
        End If
        Me.tableBank_Balance = CType(MyBase.Tables("Bank Balance"),Bank_BalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBank_Balance) Is Nothing) Then
                Me.tableBank_Balance.InitVars
            End If
        End If
        Me.tabletblremember = CType(MyBase.Tables("tblremember"),tblrememberDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblremember) Is Nothing) Then
                Me.tabletblremember.InitVars
            End If
        End If
        Me.tableBrand = CType(MyBase.Tables("Brand"),BrandDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBrand) Is Nothing) Then
                Me.tableBrand.InitVars
            End If
        End If
        Me.tableProduct_Type = CType(MyBase.Tables("Product Type"),Product_TypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduct_Type) Is Nothing) Then
                Me.tableProduct_Type.InitVars
            End If
        End If
        Me.tableTag = CType(MyBase.Tables("Tag"),TagDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTag) Is Nothing) Then
                Me.tableTag.InitVars
            End If
        End If
        Me.tableVariant_Type = CType(MyBase.Tables("Variant Type"),Variant_TypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVariant_Type) Is Nothing) Then
                Me.tableVariant_Type.InitVars
            End If
        End If
        Me.tabletblOffer = CType(MyBase.Tables("tblOffer"),tblOfferDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblOffer) Is Nothing) Then
                Me.tabletblOffer.InitVars
            End If
        End If
        Me.tableMeasurement = CType(MyBase.Tables("Measurement"),MeasurementDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMeasurement) Is Nothing) Then
                Me.tableMeasurement.InitVars
            End If
        End If
        Me.tableHSN = CType(MyBase.Tables("HSN"),HSNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHSN) Is Nothing) Then
                Me.tableHSN.InitVars
            End If
        End If
        Me.tableSale_Invoice_Item_List = CType(MyBase.Tables("Sale Invoice Item List"),Sale_Invoice_Item_ListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSale_Invoice_Item_List) Is Nothing) Then
                Me.tableSale_Invoice_Item_List.InitVars
            End If
        End If
        Me.tablePurchase_Invoice = CType(MyBase.Tables("Purchase Invoice"),Purchase_InvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePurchase_Invoice) Is Nothing) Then
                Me.tablePurchase_Invoice.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "MitaTixDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/MitaTixDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableState = New StateDataTable()
        MyBase.Tables.Add(Me.tableState)
        Me.tableBusiness = New BusinessDataTable()
        MyBase.Tables.Add(Me.tableBusiness)
        Me.tableSale_Invoice = New Sale_InvoiceDataTable()
        MyBase.Tables.Add(Me.tableSale_Invoice)
        Me.tableItem = New ItemDataTable()
        MyBase.Tables.Add(Me.tableItem)
        Me.tablePurchase_Invoice_Item_List = New Purchase_Invoice_Item_ListDataTable()
        MyBase.Tables.Add(Me.tablePurchase_Invoice_Item_List)
        Me.tableReceipt = New ReceiptDataTable()
        MyBase.Tables.Add(Me.tableReceipt)
        Me.tableBanks = New BanksDataTable()
        MyBase.Tables.Add(Me.tableBanks)
        Me.tableBusiness_Balance = New Business_BalanceDataTable()
        MyBase.Tables.Add(Me.tableBusiness_Balance)
        Me.tableBusiness_Balance_Ledger = New Business_Balance_LedgerDataTable()
        MyBase.Tables.Add(Me.tableBusiness_Balance_Ledger)
        Me.tableLogin = New LoginDataTable()
        MyBase.Tables.Add(Me.tableLogin)
        Me.tabletblBusinessGroup = New tblBusinessGroupDataTable()
        MyBase.Tables.Add(Me.tabletblBusinessGroup)
        Me.tabletblInventory = New tblInventoryDataTable()
        MyBase.Tables.Add(Me.tabletblInventory)
        Me.tabletblinventoryledger = New tblinventoryledgerDataTable()
        MyBase.Tables.Add(Me.tabletblinventoryledger)
        Me.tableItem_Group = New Item_GroupDataTable()
        MyBase.Tables.Add(Me.tableItem_Group)
        Me.tableCompany = New CompanyDataTable()
        MyBase.Tables.Add(Me.tableCompany)
        Me.tableBank_Balance_Ledger = New Bank_Balance_LedgerDataTable()
        MyBase.Tables.Add(Me.tableBank_Balance_Ledger)
        Me.tableBank_Balance = New Bank_BalanceDataTable()
        MyBase.Tables.Add(Me.tableBank_Balance)
        Me.tabletblremember = New tblrememberDataTable()
        MyBase.Tables.Add(Me.tabletblremember)
        Me.tableBrand = New BrandDataTable()
        MyBase.Tables.Add(Me.tableBrand)
        Me.tableProduct_Type = New Product_TypeDataTable()
        MyBase.Tables.Add(Me.tableProduct_Type)
        Me.tableTag = New TagDataTable()
        MyBase.Tables.Add(Me.tableTag)
        Me.tableVariant_Type = New Variant_TypeDataTable()
        MyBase.Tables.Add(Me.tableVariant_Type)
        Me.tabletblOffer = New tblOfferDataTable()
        MyBase.Tables.Add(Me.tabletblOffer)
        Me.tableMeasurement = New MeasurementDataTable()
        MyBase.Tables.Add(Me.tableMeasurement)
        Me.tableHSN = New HSNDataTable()
        MyBase.Tables.Add(Me.tableHSN)
        Me.tableSale_Invoice_Item_List = New Sale_Invoice_Item_ListDataTable()
        MyBase.Tables.Add(Me.tableSale_Invoice_Item_List)
        Me.tablePurchase_Invoice = New Purchase_InvoiceDataTable()
        MyBase.Tables.Add(Me.tablePurchase_Invoice)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As MitaTixDataSet = New MitaTixDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
End Class
