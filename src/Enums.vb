''' <summary>
''' Document types as Purchase.DocType holds them: 0 requisition, 1 purchase order.
''' </summary>
Public Enum PurchaseTypes As Short
    Requisition = 0
    PurchaseOrder = 1
End Enum

Public Enum POTypes As Short
    Requisition = 0
End Enum

''' <summary>
''' Purchase.Status of a new requisition: 0, on hold.
''' </summary>
Public Enum POStatus As Short
    Requisition = 0
End Enum

Public Enum POPriority As Short
    Normal = 2
End Enum
