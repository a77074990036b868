Option Strict Off
Option Explicit On

Namespace MCBuyDataSetTableAdapters
    
    Partial Public Class PurchaseTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overridable Overloads Function Update( _
                    ByVal _Date As Global.System.Nullable(Of Date),  _
                    ByVal DateRequired As Global.System.Nullable(Of Date),  _
                    ByVal DatePromised As Global.System.Nullable(Of Date),  _
                    ByVal DateOrdered As Global.System.Nullable(Of Date),  _
                    ByVal PONum As String,  _
                    ByVal POPrinted As Global.System.Nullable(Of Boolean),  _
                    ByVal ReqPrinted As Global.System.Nullable(Of Boolean),  _
                    ByVal CostTaxes As Global.System.Nullable(Of Double),  _
                    ByVal CostFreight As Global.System.Nullable(Of Double),  _
                    ByVal CostOther As Global.System.Nullable(Of Double),  _
                    ByVal CostTotal As Global.System.Nullable(Of Double),  _
                    ByVal IsBlanket As Global.System.Nullable(Of Boolean),  _
                    ByVal IsTaxable As Global.System.Nullable(Of Boolean),  _
                    ByVal BlanketID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal RequesterID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Buyer As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Classification As String,  _
                    ByVal Confirnation As String,  _
                    ByVal VendorReference As String,  _
                    ByVal Status As Global.System.Nullable(Of Integer),  _
                    ByVal DocType As Global.System.Nullable(Of Integer),  _
                    ByVal Approval1 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Approval2 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Approval3 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal InvoiceNo As String,  _
                    ByVal UseEmail As Global.System.Nullable(Of Boolean),  _
                    ByVal SentEmail As Global.System.Nullable(Of Boolean),  _
                    ByVal MailTo As String,  _
                    ByVal VendorID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ShipTo As String,  _
                    ByVal Notes As String,  _
                    ByVal Comments As String,  _
                    ByVal Terms As String,  _
                    ByVal FOB As String,  _
                    ByVal User1 As String,  _
                    ByVal User2 As String,  _
                    ByVal User3 As String,  _
                    ByVal User4 As String,  _
                    ByVal ReqNotes As String,  _
                    ByVal Project As String,  _
                    ByVal Priority As Global.System.Nullable(Of Integer),  _
                    ByVal DateCompleted As Global.System.Nullable(Of Date),  _
                    ByVal Carrier As String,  _
                    ByVal CostCenter As String,  _
                    ByVal DatePaid As Global.System.Nullable(Of Date),  _
                    ByVal PaymentMethod As String,  _
                    ByVal Recorded As Global.System.Nullable(Of Boolean),  _
                    ByVal AssetID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal AssetName As String,  _
                    ByVal Department As String,  _
                    ByVal UsedOn As String,  _
                    ByVal TaskUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal TaskRef As String,  _
                    ByVal oldID As Global.System.Nullable(Of Integer),  _
                    ByVal POPntNotes As Global.System.Nullable(Of Boolean),  _
                    ByVal ReqPntNotes As Global.System.Nullable(Of Boolean),  _
                    ByVal PrintConditions As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_UniqueID As Global.System.Guid,  _
                    ByVal Original_Date As Global.System.Nullable(Of Date),  _
                    ByVal Original_DateRequired As Global.System.Nullable(Of Date),  _
                    ByVal Original_DatePromised As Global.System.Nullable(Of Date),  _
                    ByVal Original_DateOrdered As Global.System.Nullable(Of Date),  _
                    ByVal Original_PONum As String,  _
                    ByVal Original_POPrinted As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ReqPrinted As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_CostTaxes As Global.System.Nullable(Of Double),  _
                    ByVal Original_CostFreight As Global.System.Nullable(Of Double),  _
                    ByVal Original_CostOther As Global.System.Nullable(Of Double),  _
                    ByVal Original_CostTotal As Global.System.Nullable(Of Double),  _
                    ByVal Original_IsBlanket As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_IsTaxable As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_BlanketID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_RequesterID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_Buyer As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_Classification As String,  _
                    ByVal Original_Confirnation As String,  _
                    ByVal Original_VendorReference As String,  _
                    ByVal Original_Status As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DocType As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Approval1 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_Approval2 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_Approval3 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_InvoiceNo As String,  _
                    ByVal Original_UseEmail As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_SentEmail As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_VendorID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_Terms As String,  _
                    ByVal Original_FOB As String,  _
                    ByVal Original_User1 As String,  _
                    ByVal Original_User2 As String,  _
                    ByVal Original_User3 As String,  _
                    ByVal Original_User4 As String,  _
                    ByVal Original_Project As String,  _
                    ByVal Original_Priority As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DateCompleted As Global.System.Nullable(Of Date),  _
                    ByVal Original_Carrier As String,  _
                    ByVal Original_CostCenter As String,  _
                    ByVal Original_DatePaid As Global.System.Nullable(Of Date),  _
                    ByVal Original_PaymentMethod As String,  _
                    ByVal Original_Recorded As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_AssetID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_AssetName As String,  _
                    ByVal Original_Department As String,  _
                    ByVal Original_UsedOn As String,  _
                    ByVal Original_TaskUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_TaskRef As String,  _
                    ByVal Original_oldID As Global.System.Nullable(Of Integer),  _
                    ByVal Original_POPntNotes As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ReqPntNotes As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_PrintConditions As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(Original_UniqueID, _Date, DateRequired, DatePromised, DateOrdered, PONum, POPrinted, ReqPrinted, CostTaxes, CostFreight, CostOther, CostTotal, IsBlanket, IsTaxable, BlanketID, RequesterID, Buyer, Classification, Confirnation, VendorReference, Status, DocType, Approval1, Approval2, Approval3, InvoiceNo, UseEmail, SentEmail, MailTo, VendorID, ShipTo, Notes,  _
                        Comments, Terms, FOB, User1, User2, User3, User4, ReqNotes, Project, Priority, DateCompleted, Carrier, CostCenter, DatePaid, PaymentMethod, Recorded, AssetID, AssetName, Department, UsedOn, TaskUID, TaskRef, oldID, POPntNotes, ReqPntNotes, PrintConditions, Original_UniqueID, Original_Date, Original_DateRequired, Original_DatePromised, Original_DateOrdered, Original_PONum, Original_POPrinted, Original_ReqPrinted, Original_CostTaxes, Original_CostFreight,  _
                        Original_CostOther, Original_CostTotal, Original_IsBlanket, Original_IsTaxable, Original_BlanketID, Original_RequesterID, Original_Buyer, Original_Classification, Original_Confirnation, Original_VendorReference, Original_Status, Original_DocType, Original_Approval1, Original_Approval2,  _
                        Original_Approval3, Original_InvoiceNo, Original_UseEmail, Original_SentEmail, Original_VendorID, Original_Terms,  _
                        Original_FOB, Original_User1, Original_User2, Original_User3, Original_User4, Original_Project, Original_Priority, Original_DateCompleted, Original_Carrier, Original_CostCenter, Original_DatePaid, Original_PaymentMethod,  _
                        Original_Recorded, Original_AssetID, Original_AssetName, Original_Department, Original_UsedOn, Original_TaskUID, Original_TaskRef, Original_oldID, Original_POPntNotes, Original_ReqPntNotes, Original_PrintConditions)
        End Function
    End Class
    
End Namespace
