Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MCBuyDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class MCBuyDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablePurchase As PurchaseDataTable
    
    Private tablePOItems As POItemsDataTable
    
    Private tableAttachments As AttachmentsDataTable
    
    Private tableSpecial As SpecialDataTable
    
    Private tablePOQuick As POQuickDataTable
    
    Private tableShipTo As ShipToDataTable
    
    Private tableBlanketPO As BlanketPODataTable
    
    Private tablePOSetup As POSetupDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Purchase() As PurchaseDataTable
        Get
            Return Me.tablePurchase
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property POItems() As POItemsDataTable
        Get
            Return Me.tablePOItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Attachments() As AttachmentsDataTable
        Get
            Return Me.tableAttachments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Special() As SpecialDataTable
        Get
            Return Me.tableSpecial
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property POQuick() As POQuickDataTable
        Get
            Return Me.tablePOQuick
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ShipTo() As ShipToDataTable
        Get
            Return Me.tableShipTo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BlanketPO() As BlanketPODataTable
        Get
            Return Me.tableBlanketPO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property POSetup() As POSetupDataTable
        Get
            Return Me.tablePOSetup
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As MCBuyDataSet = CType(MyBase.Clone,MCBuyDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.tablePurchase = CType(MyBase.Tables("Purchase"),PurchaseDataTable)
        Me.tablePOItems = CType(MyBase.Tables("POItems"),POItemsDataTable)
        Me.tableAttachments = CType(MyBase.Tables("Attachments"),AttachmentsDataTable)
        Me.tableSpecial = CType(MyBase.Tables("Special"),SpecialDataTable)
        Me.tablePOQuick = CType(MyBase.Tables("POQuick"),POQuickDataTable)
        Me.tableShipTo = CType(MyBase.Tables("ShipTo"),ShipToDataTable)
        Me.tableBlanketPO = CType(MyBase.Tables("BlanketPO"),BlanketPODataTable)
        Me.tablePOSetup = CType(MyBase.Tables("POSetup"),POSetupDataTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "MCBuyDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/MCBuyDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePurchase = New PurchaseDataTable()
        MyBase.Tables.Add(Me.tablePurchase)
        Me.tablePOItems = New POItemsDataTable()
        MyBase.Tables.Add(Me.tablePOItems)
        Me.tableAttachments = New AttachmentsDataTable()
        MyBase.Tables.Add(Me.tableAttachments)
        Me.tableSpecial = New SpecialDataTable()
        MyBase.Tables.Add(Me.tableSpecial)
        Me.tablePOQuick = New POQuickDataTable()
        MyBase.Tables.Add(Me.tablePOQuick)
        Me.tableShipTo = New ShipToDataTable()
        MyBase.Tables.Add(Me.tableShipTo)
        Me.tableBlanketPO = New BlanketPODataTable()
        MyBase.Tables.Add(Me.tableBlanketPO)
        Me.tablePOSetup = New POSetupDataTable()
        MyBase.Tables.Add(Me.tablePOSetup)
    End Sub
    
    '''<summary>
    '''Adds the columns given as "Name:Type, ..." to a table; the first column is its primary key.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Shared Sub InitColumns(ByVal table As Global.System.Data.DataTable, ByVal columns As String)
        For Each column As String In columns.Split(","c)
            Dim parts() As String = column.Split(":"c)
            Dim columnType As Global.System.Type = GetType(String)
            Select Case parts(1).Trim
                Case "Guid" : columnType = GetType(Global.System.Guid)
                Case "Date" : columnType = GetType(Date)
                Case "Boolean" : columnType = GetType(Boolean)
                Case "Double" : columnType = GetType(Double)
                Case "Integer" : columnType = GetType(Integer)
                Case "Short" : columnType = GetType(Short)
                Case "Byte()" : columnType = GetType(Byte())
            End Select
            table.Columns.Add(New Global.System.Data.DataColumn(parts(0).Trim, columnType, Nothing, Global.System.Data.MappingType.Element))
        Next
        table.PrimaryKey = New Global.System.Data.DataColumn() {table.Columns(0)}
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PurchaseDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Purchase"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PurchaseDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MCBuyDataSet.InitColumns(Me, "UniqueID:Guid, Date:Date, DateRequired:Date, DatePromised:Date, DateOrdered:Date"& _ 
                    ", PONum:String, POPrinted:Boolean, ReqPrinted:Boolean, CostTaxes:Double, CostFre"& _ 
                    "ight:Double, CostOther:Double, CostTotal:Double, IsBlanket:Boolean, IsTaxable:Bo"& _ 
                    "olean, BlanketID:Guid, RequesterID:Guid, Buyer:Guid, Classification:String, Conf"& _ 
                    "irnation:String, VendorReference:String, Status:Integer, DocType:Integer, Approv"& _ 
                    "al1:Guid, Approval2:Guid, Approval3:Guid, InvoiceNo:String, UseEmail:Boolean, Se"& _ 
                    "ntEmail:Boolean, MailTo:String, VendorID:Guid, ShipTo:String, Notes:String, Comm"& _ 
                    "ents:String, Terms:String, FOB:String, User1:String, User2:String, User3:String,"& _ 
                    " User4:String, ReqNotes:String, Project:String, Priority:Integer, DateCompleted:"& _ 
                    "Date, Carrier:String, CostCenter:String, DatePaid:Date, PaymentMethod:String, Re"& _ 
                    "corded:Boolean, AssetID:Guid, AssetName:String, Department:String, UsedOn:String"& _ 
                    ", TaskUID:Guid, TaskRef:String, oldID:Integer, POPntNotes:Boolean, ReqPntNotes:B"& _ 
                    "oolean, PrintConditions:Boolean")
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class POItemsDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "POItems"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POItemsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MCBuyDataSet.InitColumns(Me, "ItemID:Guid, PO_ID:Guid, PartID:Guid, Date:Date, ItemNo:Integer, Description:Str"& _ 
                    "ing, PartNo:String, UnitType:String, Account:String, Qty:Double, QtyReceived:Int"& _ 
                    "eger, Completed:Boolean, UnitPrice:Double, InvoiceNo:String, DateReceived:Date")
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class AttachmentsDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Attachments"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AttachmentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MCBuyDataSet.InitColumns(Me, "AttachID:Guid, ParentID:Guid, Module:Integer, Link:String, AttType:Integer, Desc"& _ 
                    "ription:String")
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class SpecialDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Special"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SpecialDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MCBuyDataSet.InitColumns(Me, "UniqueID:Guid, ParentUID:Guid, ModuleNo:Integer, Type:Integer, GroupName:String,"& _ 
                    " Title1:String, Title2:String, Title3:String, Title4:String, Title5:String, Titl"& _ 
                    "e6:String, Title7:String, Title8:String, Title9:String, Title10:String, Field1:S"& _ 
                    "tring, Field2:String, Field3:String, Field4:String, Field5:String, Field6:String"& _ 
                    ", Field7:String, Field8:String, Field9:String, Field10:String, PrintList:Boolean")
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class POQuickDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "POQuick"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POQuickDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MCBuyDataSet.InitColumns(Me, "AssignID:Guid, QItem:String, ItemType:Short")
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ShipToDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ShipTo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ShipToDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MCBuyDataSet.InitColumns(Me, "UniqueID:Guid, Description:String, Address:String, DType:Integer")
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BlanketPODataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BlanketPO"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BlanketPODataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MCBuyDataSet.InitColumns(Me, "BlanketID:Guid, PONum:String, DateOpen:Date, DateClosed:Date, Supplier:String, V"& _ 
                    "endorID:Guid, Amount:Double, Balance:Double, Status:Integer, Notes:String")
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class POSetupDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "POSetup"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POSetupDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MCBuyDataSet.InitColumns(Me, "SetupID:Guid, NextPO:Integer, UsePOPrefix:Boolean, UseISO:Boolean, ISOReqs:Strin"& _ 
                    "g, ISOPOs:String, PrintLandscape:Boolean, TaxRate:Double, UseApproval:Boolean, S"& _ 
                    "hipTo:String, POComments:String, ReqComments:String, ApprovalText:String, UseEma"& _ 
                    "il:Boolean, EmailTo:String, PrintAcctInfo:Boolean, PrintUnits:Boolean, PrintPart"& _ 
                    "ID:Boolean, UseTaxes:Boolean, WarnPrintDuplicates:Boolean, User1:String, User2:S"& _ 
                    "tring, User3:String, User4:String, POOptions:String, PODocStyle:Integer, POBackC"& _ 
                    "olor:Integer, POOrientation:Integer, POPrintLine1:Boolean, POPrintLine2:Boolean,"& _ 
                    " POPrintLine3:Boolean, POBorderVendor:Boolean, POBorderItems:Boolean, POBorderIn"& _ 
                    "foLines:Boolean, POUseColor:Boolean, ReqBackColor:Integer, ReqOrientation:Intege"& _ 
                    "r, ReqPrintUser:Boolean, ReqUseBorders:Boolean, ReqUseColor:Boolean, QuoteUseCol"& _ 
                    "or:Boolean, QuoteColor:Integer")
        End Sub
    End Class
    
End Class
