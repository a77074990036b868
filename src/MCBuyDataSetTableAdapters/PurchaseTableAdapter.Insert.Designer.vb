Namespace MCBuyDataSetTableAdapters
    
    Partial Public Class PurchaseTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal UniqueID As System.Guid,  _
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
                    ByVal BlanketID As Global.System.Nullable(Of System.Guid),  _
                    ByVal RequesterID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Buyer As Global.System.Nullable(Of System.Guid),  _
                    ByVal Classification As String,  _
                    ByVal Confirnation As String,  _
                    ByVal VendorReference As String,  _
                    ByVal Status As Global.System.Nullable(Of Integer),  _
                    ByVal DocType As Global.System.Nullable(Of Integer),  _
                    ByVal Approval1 As Global.System.Nullable(Of System.Guid),  _
                    ByVal Approval2 As Global.System.Nullable(Of System.Guid),  _
                    ByVal Approval3 As Global.System.Nullable(Of System.Guid),  _
                    ByVal InvoiceNo As String,  _
                    ByVal UseEmail As Global.System.Nullable(Of Boolean),  _
                    ByVal SentEmail As Global.System.Nullable(Of Boolean),  _
                    ByVal MailTo As String,  _
                    ByVal VendorID As Global.System.Nullable(Of System.Guid),  _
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
                    ByVal AssetID As Global.System.Nullable(Of System.Guid),  _
                    ByVal AssetName As String,  _
                    ByVal Department As String,  _
                    ByVal UsedOn As String,  _
                    ByVal TaskUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal TaskRef As String,  _
                    ByVal oldID As Global.System.Nullable(Of Integer),  _
                    ByVal POPntNotes As Global.System.Nullable(Of Boolean),  _
                    ByVal ReqPntNotes As Global.System.Nullable(Of Boolean),  _
                    ByVal PrintConditions As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(UniqueID,System.Guid)
            If (_Date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(_Date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (DateRequired.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(DateRequired.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (DatePromised.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(DatePromised.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (DateOrdered.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(DateOrdered.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (PONum Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(PONum,String)
            End If
            If (POPrinted.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(POPrinted.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ReqPrinted.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ReqPrinted.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (CostTaxes.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(CostTaxes.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (CostFreight.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(CostFreight.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (CostOther.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(CostOther.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (CostTotal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(CostTotal.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (IsBlanket.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(IsBlanket.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (IsTaxable.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(IsTaxable.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (BlanketID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(BlanketID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (RequesterID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(RequesterID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Buyer.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Buyer.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Classification Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Classification,String)
            End If
            If (Confirnation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Confirnation,String)
            End If
            If (VendorReference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(VendorReference,String)
            End If
            If (Status.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Status.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (DocType.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(DocType.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Approval1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Approval1.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Approval2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Approval2.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Approval3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Approval3.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (InvoiceNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(InvoiceNo,String)
            End If
            If (UseEmail.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(UseEmail.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (SentEmail.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(SentEmail.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (MailTo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(MailTo,String)
            End If
            If (VendorID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(VendorID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ShipTo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ShipTo,String)
            End If
            If (Notes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Notes,String)
            End If
            If (Comments Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Comments,String)
            End If
            If (Terms Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Terms,String)
            End If
            If (FOB Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(FOB,String)
            End If
            If (User1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(User1,String)
            End If
            If (User2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(User2,String)
            End If
            If (User3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(User3,String)
            End If
            If (User4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(User4,String)
            End If
            If (ReqNotes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(ReqNotes,String)
            End If
            If (Project Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Project,String)
            End If
            If (Priority.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Priority.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (DateCompleted.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(DateCompleted.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Carrier Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Carrier,String)
            End If
            If (CostCenter Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(CostCenter,String)
            End If
            If (DatePaid.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(DatePaid.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (PaymentMethod Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(PaymentMethod,String)
            End If
            If (Recorded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Recorded.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (AssetID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(AssetID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (AssetName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(AssetName,String)
            End If
            If (Department Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Department,String)
            End If
            If (UsedOn Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(UsedOn,String)
            End If
            If (TaskUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(TaskUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (TaskRef Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(TaskRef,String)
            End If
            If (oldID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(oldID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (POPntNotes.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(POPntNotes.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ReqPntNotes.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(ReqPntNotes.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (PrintConditions.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(PrintConditions.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
