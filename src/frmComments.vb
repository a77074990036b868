''' <summary>
''' Plain text editor for a document's comments or requisition notes. The opener puts the text in
''' txtComments before ShowDialog and, on OK (btnOK), reads it back from txtComments; Cancel leaves
''' the document as it was.
''' </summary>
Public Class frmComments

End Class
