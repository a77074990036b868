Imports System.Data.SqlClient

''' <summary>
''' Walks the user through a new purchase document in three steps (type; vendor and requester;
''' dates and priority) and saves the Purchase row on Finish. Returns OK with Tag = the new
''' row's UniqueID.
''' </summary>
Public Class frmNewPOWizard

    ''' <summary>
    ''' Index of the visible panel, from 0 to 2. Only ShowStep writes it, and Back and Next move it
    ''' by one inside that range.
    ''' </summary>
    Private iStep As Integer
    ''' <summary>
    ''' Key for the row to be saved. Guid.Empty here means LoadandConnect has not run yet, which
    ''' both the Load handler and btnFinish_Click test.
    ''' </summary>
    Private NewUID As Guid

    ''' <summary>
    ''' Starts the wizard over with its default answers. Only new documents are made here; a
    ''' DocGuid other than Guid.Empty becomes the new row's UniqueID.
    ''' </summary>
    Public Sub LoadandConnect(ByVal NewDocument As Boolean, ByVal DocGuid As Guid)
        If DocGuid = Guid.Empty Then NewUID = Guid.NewGuid Else NewUID = DocGuid
        radioDocType.SelectedIndex = 0
        txtVendor.Tag = Nothing
        txtVendor.Text = ""
        txtRequester.Tag = Nothing
        txtRequester.Text = ""
        dateCreated.EditValue = Today
        ' A required date left empty is stored as NULL by btnFinish_Click.
        dateRequired.EditValue = Nothing
        cboPriority.SelectedIndex = 2
        ' Tag is cleared so that a caller reading it after a cancelled run does not see the key
        ' from an earlier save.
        Me.Tag = Nothing
        ShowStep(0)
    End Sub

    Private Sub frmNewPOWizard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The reset runs only when the caller has not already called LoadandConnect, so a DocGuid
        ' passed by the caller is kept.
        If NewUID = Guid.Empty Then LoadandConnect(True, Guid.Empty)
    End Sub

    Private Sub ShowStep(ByVal StepNo As Integer)
        iStep = StepNo
        pnlType.Visible = (StepNo = 0)
        pnlVendor.Visible = (StepNo = 1)
        pnlDates.Visible = (StepNo = 2)
        ' Next and Finish are never enabled together. Finish is enabled only on the last step, so
        ' a save can start only from step 3.
        btnBack.Enabled = (StepNo > 0)
        btnNext.Enabled = (StepNo < 2)
        btnFinish.Enabled = (StepNo = 2)
        Select Case StepNo
            Case 0 : lblStep.Text = "Step 1 of 3: Document Type"
            Case 1 : lblStep.Text = "Step 2 of 3: Vendor and Requester"
            Case Else : lblStep.Text = "Step 3 of 3: Dates and Priority"
        End Select
        ' Pressing Enter moves forward on steps 1 and 2 and saves on step 3.
        If StepNo = 2 Then Me.AcceptButton = btnFinish Else Me.AcceptButton = btnNext
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        If iStep > 0 Then ShowStep(iStep - 1)
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If iStep < 2 Then ShowStep(iStep + 1)
    End Sub

    Private Sub txtVendor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtVendor.ButtonClick
        Dim oLookup As New sstMainLookups.clsLookups()
        ' A result of 1 means a vendor was picked. Any other result keeps the previous choice in
        ' Tag and Text.
        If oLookup.ShowVendors(POData.MainConnect(), False, False) = 1 Then
            ' btnFinish_Click saves the Guid kept in Tag, not the name shown in the box.
            txtVendor.Tag = oLookup.recUID
            txtVendor.Text = Trim(VendorName(oLookup.recUID))
        End If
    End Sub

    Private Sub txtRequester_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtRequester.ButtonClick
        Dim oLookup As New sstMainLookups.clsLookups()
        If oLookup.ShowEmployees(POData.MainConnect(), False, False, "") = 1 Then
            txtRequester.Tag = oLookup.recUID
            txtRequester.Text = oLookup.recName
        End If
    End Sub

    Private Sub btnFinish_Click(sender As Object, e As EventArgs) Handles btnFinish.Click
        ' When Rt_New is false, nothing is saved and the wizard stays open.
        If Not Rt_New Then
            NotAllowed()
            Exit Sub
        End If
        ' This keeps the insert from ever using Guid.Empty as its key.
        If NewUID = Guid.Empty Then NewUID = Guid.NewGuid

        ' A vendor or requester that was never chosen goes to the database as NULL. The type check
        ' on Tag decides this, not the text in the box.
        Dim VendorID As Object = DBNull.Value, VendorRef As Object = DBNull.Value, Requester As Object = DBNull.Value
        If TypeOf txtVendor.Tag Is Guid Then
            VendorID = txtVendor.Tag
            VendorRef = Trim(VendorReference(txtVendor.Tag))
        End If
        If TypeOf txtRequester.Tag Is Guid Then Requester = txtRequester.Tag
        Dim DocDate As Date = Today
        ' Any time of day is dropped. A value that cannot be read as a date falls back to today.
        If IsDate(dateCreated.EditValue) Then DocDate = CDate(dateCreated.EditValue).Date
        Dim DateReq As Object = DBNull.Value
        If IsDate(dateRequired.EditValue) Then DateReq = CDate(dateRequired.EditValue).Date
        ' When nothing is selected, SelectedIndex is -1, which becomes 0.
        Dim DocType As Integer = Math.Max(radioDocType.SelectedIndex, 0)
        Dim Priority As Integer = cboPriority.SelectedIndex
        ' For example, when no priority is selected, the index is -1 and POPriority.Normal is
        ' stored instead.
        If Priority < 0 Then Priority = POPriority.Normal

        Me.Cursor = Cursors.WaitCursor
        ' The final DBNull means this row is not a blanket release, so CreatePurchase stores
        ' IsBlanket as false.
        Dim PONum As String = CreatePurchase(NewUID, DocType, DocDate, DateReq, VendorID, VendorRef, Requester, Priority, DBNull.Value)
        Me.Cursor = Cursors.Default
        ' When the result is "", the error has already been shown, and the form stays on step 3
        ' with DialogResult unchanged so the user can try again.
        If PONum <> "" Then
            ' The opener selects the new row by this key.
            Me.Tag = NewUID
            Me.DialogResult = DialogResult.OK
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Saves a new Purchase row with the defaults AddNewRecord gives (Status 0, e-mail on,
    ''' nothing printed or sent, not taxable) and a number from NewPOID that UniquePO accepts
    ''' (at most four tries). A BlanketID other than DBNull makes it a release of that blanket
    ''' order. Returns the number, or "" when nothing was saved.
    ''' </summary>
    Friend Shared Function CreatePurchase(ByVal UID As Guid, ByVal DocType As Integer, ByVal DocDate As Date, ByVal DateRequired As Object, _
                                          ByVal VendorID As Object, ByVal VendorRef As Object, ByVal RequesterID As Object, _
                                          ByVal Priority As Integer, ByVal BlanketID As Object) As String
        Dim theID As String = ""
        Dim N As Integer
        ' Exit For leaves N at 4 or below. When all four tries fail, the loop ends with N = 5,
        ' which the check below tests.
        For N = 1 To 4
            theID = NewPOID(False)
            ' A result of "Error" from NewPOID is retried, the same as a number that UniquePO
            ' rejects.
            If theID <> "Error" AndAlso UniquePO(theID, UID, False) Then Exit For
        Next
        If N > 4 Then
            MessageBox.Show("A unique purchase number could not be made. Check the next number in the purchasing setup.", "New Purchase Document", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return ""
        End If

        Dim SQL As String = "INSERT INTO Purchase (UniqueID, [Date], DateRequired, PONum, DocType, Status, Priority, VendorID, " & _
            "VendorReference, RequesterID, UseEmail, SentEmail, POPrinted, ReqPrinted, IsBlanket, IsTaxable, BlanketID) " & _
            "VALUES (@UniqueID, @Date, @DateRequired, @PONum, @DocType, 0, @Priority, @VendorID, " & _
            "@VendorReference, @RequesterID, 1, 0, 0, 0, @IsBlanket, 0, @BlanketID)"
        Dim Con As New SqlConnection(POData.POConnect())
        Dim Cmd As New SqlCommand(SQL, Con)
        With Cmd.Parameters
            .Add("@UniqueID", SqlDbType.UniqueIdentifier).Value = UID
            .Add("@Date", SqlDbType.DateTime).Value = DocDate
            ' DateRequired, VendorID, VendorRef, RequesterID and BlanketID can each be
            ' DBNull.Value, which is sent as SQL NULL.
            .Add("@DateRequired", SqlDbType.DateTime).Value = DateRequired
            .Add("@PONum", SqlDbType.NVarChar).Value = theID
            .Add("@DocType", SqlDbType.Int).Value = DocType
            .Add("@Priority", SqlDbType.Int).Value = Priority
            .Add("@VendorID", SqlDbType.UniqueIdentifier).Value = VendorID
            .Add("@VendorReference", SqlDbType.NVarChar).Value = VendorRef
            .Add("@RequesterID", SqlDbType.UniqueIdentifier).Value = RequesterID
            ' IsBlanket is derived from BlanketID, so the two columns always agree.
            .Add("@IsBlanket", SqlDbType.Bit).Value = Not IsDBNull(BlanketID)
            .Add("@BlanketID", SqlDbType.UniqueIdentifier).Value = BlanketID
        End With
        Try
            Con.Open()
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "New Purchase Document", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' With theID cleared, the function returns "", which callers such as btnFinish_Click
            ' treat as nothing saved.
            theID = ""
        Finally
            ' Finally closes the connection both after a successful insert and after a failed one.
            Con.Close()
        End Try
        Return theID
    End Function
End Class
