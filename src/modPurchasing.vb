Imports System.Data.SqlClient

Module modPurchasing
    ''' <summary>
    ''' Passed as the sender address to SendEmailMessage in SendNewNotices. No code in this module
    ''' assigns it, so whatever value it holds when a notice goes out is used as is.
    ''' </summary>
    Public MailFrom As String '- Needed when sending email notices


    ''' <summary>
    ''' Key of the single POSetup row this module works with. NewPOID, GetUserFields, DefaultShipTo,
    ''' CalcTax, DefaultEMailTo and UseTaxes all filter on it, and CreateBuySettings writes it as
    ''' SetupID. It is private and nothing in this module assigns it, so all of those lookups share
    ''' whatever value it holds.
    ''' </summary>
    Private SettingsGuid As Guid '- Must be set with the user's EMploy GUID


    '-This EXE must be launched with a command line argument
    Public ModuleNo As Object = sstModules.clsModules.ModuleNo.mod_Purchase '- Changed from sstModules.clsModules.ModuleNo to preset the module. This var sets for each mod.
    ''' <summary>
    ''' Filled in MainStartup with the command-line text from the seventh character on. Besides a
    ''' user key, it can hold the keywords DemoMode or FullRights, which skip the server rights
    ''' lookup.
    ''' </summary>
    Public strUserGuid As String
    ''' <summary>
    ''' String of "0"/"1" flags read by position in AssignModuleRights. Position 1 grants admin.
    ''' Positions 4 to 17 map to the individual Rt_ flags. Positions 2 and 3 are not read in this
    ''' module.
    ''' </summary>
    Public UserModRights As String 'Holds extended rights from SQL server

    '- Startup Settings Collection
    Public DemoMode As Boolean
    Public AllowUpdate As Boolean


    '- Specific Mod Rights
    Public Rt_Admin As Boolean 'If user is mod administrator
    ''' <summary>
    ''' All Rt_ flags are Boolean fields that start False and are set only by AssignModuleRights.
    ''' SetDataNavigator reads Rt_New, Rt_Edit and Rt_Delete, so it reflects the user's rights only
    ''' once startup has run.
    ''' </summary>
    Public Rt_Edit As Boolean
    Public Rt_New As Boolean
    Public Rt_Delete As Boolean
    Public Rt_Print As Boolean
    Public Rt_Reports As Boolean
    Public Rt_Grid As Boolean
    Public Rt_Setup As Boolean
    Public Rt_Status As Boolean
    Public Rt_User As Boolean
    Public Rt_Budget As Boolean
    Public Rt_Approve As Boolean
    Public Rt_Receive As Boolean
    Public Rt_Docs As Boolean  'And formating upgrade
    Public Rt_Mail As Boolean


    '- Startip Procedure
    Public Sub MainStartup()
        ' GetMCSet runs before any command-line check, so it executes even when the launch is then
        ' rejected and the process ends.
        GetMCSet()

        Dim Arg As String = ""
        ' Command() returns the raw argument tail of the process command line. Arg keeps a trimmed
        ' copy and stays "" when there are no arguments.
        If Command() <> vbNullString Then Arg = Trim(Command())
        ' After this replacement Arg no longer equals "DirectLaunch". A direct launch is therefore
        ' handled by the Len(Arg) > 10 branch: the text after the sixth character becomes
        ' strUserGuid and rights are fetched for it from the server.
        If Command() = "DirectLaunch" Then Arg = "05496|fcfe1160-c279-4008-b5c7-e91b0a6710f9"

        '- When called directly from main app with "mod_Purchase, launch mod code 
        If Trim(Arg) = "" And Mid(Arg, 1, 5) <> "05496" And Arg <> "DirectLaunch" Then

            Dim iMsg As String
            iMsg = "Illegal execution of application module. Module will now end." & vbNewLine & vbNewLine
            iMsg = iMsg & "Modules can only be launched from within the application itself."

            ' End right after the message terminates the whole process at once. No later code
            ' runs, including AssignModuleRights.
            MessageBox.Show(iMsg, "Bad Startup", MessageBoxButtons.OK, _
            MessageBoxIcon.Warning)

            End
        Else
            ' Twenty "1" characters make position 1 true, so AssignModuleRights turns on every Rt_
            ' flag through its admin branch.
            If Arg = "DirectLaunch" Then
                UserModRights = StrDup(20, "1")
            ElseIf Len(Arg) > 10 Then
                ' Mid with a length longer than the remaining text returns everything from the
                ' seventh character to the end. For an argument of the form "prefix|key", that is
                ' the part after the separator.
                strUserGuid = Trim(Mid(Arg, 7, Len(Arg)))
                If Trim(strUserGuid) <> "" Then
                    ' Both keywords grant the full twenty-flag rights string without contacting
                    ' the server. Only DemoMode also sets the DemoMode flag.
                    If strUserGuid = "DemoMode" Or strUserGuid = "FullRights" Then
                        UserModRights = StrDup(20, "1")
                        If strUserGuid = "DemoMode" Then DemoMode = True
                    Else
                        Try
                            Dim objModule As New sstModules.clsModules
                            ' Rights come from GetModuleRights for the purchasing module number,
                            ' called with an empty third argument. Any exception shows its message
                            ' and ends the process, so the module does not run with rights that
                            ' failed to load.
                            UserModRights = objModule.GetModuleRights(strUserGuid, sstModules.clsModules.ModuleNo.mod_Purchase, "")
                            objModule = Nothing
                        Catch ex As Exception
                            Dim cMsg As String = "The module encountered an error and will now close."
                            cMsg = cMsg & vbNewLine & vbNewLine
                            cMsg = cMsg & ex.Message
                            MessageBox.Show(cMsg, "Module Startup", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End
                        End Try
                    End If
                End If
            End If
        End If
        ' Reached on every startup path that did not call End, so the Rt_ flags are set before any
        ' form uses them.
        AssignModuleRights()

    End Sub
    Private Sub AssignModuleRights()

        Dim bl As String = UserModRights
        ' A "1" in the first position makes the user a module administrator. The Else branch then
        ' sets every other flag True, regardless of the remaining characters.
        Rt_Admin = (Mid(bl, 1, 1) = "1")
        ' Non-admin flags are read one character each. For example, with bl = "0001100000000000",
        ' positions 4 and 5 are "1", so Rt_Edit and Rt_New become True and the rest False.
        If Rt_Admin = False Then
            Rt_Edit = (Mid(bl, 4, 1) = "1")
            Rt_New = (Mid(bl, 5, 1) = "1")
            Rt_Delete = (Mid(bl, 6, 1) = "1")
            Rt_Print = (Mid(bl, 7, 1) = "1")
            Rt_Reports = (Mid(bl, 8, 1) = "1")
            Rt_Grid = (Mid(bl, 9, 1) = "1")
            Rt_Setup = (Mid(bl, 10, 1) = "1")
            Rt_Status = (Mid(bl, 11, 1) = "1")
            Rt_User = (Mid(bl, 12, 1) = "1")
            Rt_Budget = (Mid(bl, 13, 1) = "1")
            Rt_Approve = (Mid(bl, 14, 1) = "1")
            Rt_Receive = (Mid(bl, 15, 1) = "1")
            Rt_Docs = (Mid(bl, 16, 1) = "1")
            Rt_Mail = (Mid(bl, 17, 1) = "1")
        Else
            Rt_Edit = True : Rt_New = True : Rt_Delete = True : Rt_Print = True : Rt_Reports = True
            Rt_Grid = True : Rt_Setup = True : Rt_Status = True : Rt_User = True : Rt_Budget = True
            Rt_Approve = True : Rt_Receive = True : Rt_Docs = True : Rt_Mail = True
        End If
        ' Edit right gates six others. Without Rt_Edit, new, delete, grid, setup, budget and docs
        ' are cleared whatever their bits say; print, reports, status, user, approve, receive and
        ' mail keep their values. For example, "00001100000000000" gives Rt_New and Rt_Delete from
        ' positions 5 and 6, but both are cleared here because position 4 is "0".
        If Rt_Edit = False Then
            Rt_New = False
            Rt_Delete = False
            Rt_Grid = False
            Rt_Setup = False
            Rt_Budget = False
            Rt_Docs = False
        End If

    End Sub
    ''' <summary>
    ''' Shows or hides four DevExpress navigator buttons; other buttons are left as they are.
    ''' Read-only mode hides all four. Otherwise Append follows Rt_New, CancelEdit and EndEdit
    ''' follow Rt_Edit, and Remove follows Rt_Delete. It must be called after MainStartup, or every
    ''' flag is still False.
    ''' </summary>
    Public Sub SetDataNavigator(ByVal DataNav As DevExpress.XtraEditors.DataNavigator, _
                    Optional ByVal sReadOnly As Boolean = False)

        If sReadOnly Then
            '     -------------------------------------------------
            '     For modules that only work in read-only mode
            '     -------------------------------------------------
            With DataNav.Buttons
                .Append.Visible = False
                .CancelEdit.Visible = False
                .EndEdit.Visible = False
                .Remove.Visible = False
            End With

        Else
            With DataNav.Buttons
                .Append.Visible = Rt_New
                .CancelEdit.Visible = Rt_Edit
                .EndEdit.Visible = Rt_Edit
                .Remove.Visible = Rt_Delete
            End With
        End If

    End Sub
    ''' <summary>
    ''' Standard denial message, shown by callers when an Rt_ flag blocks an action.
    ''' </summary>
    Public Sub NotAllowed()
        MessageBox.Show("Sorry but you have not been granted the rights to use this feature.", "Action Denied", MessageBoxButtons.OK, _
     MessageBoxIcon.Information)
    End Sub


    '######################################################################################################################################
    '- Misc Purchasing Functions
    Public Function CreateBuySettings() As Boolean
        '- Reset settings record whenever established in management console

        '#####################################################################################################################
        '- Set up defaults       
        Dim sShipTo = "ABC Company" & vbNewLine & "123 South Main Street" & vbNewLine & "My City, MyState 90000" & vbNewLine & _
                "677-776-0132"
        ' Default texts placed into a new POSetup row. The colors are kept as ARGB integers via
        ' ToArgb so they fit numeric columns; readers must convert them back with Color.FromArgb.
        Dim PrintPos As String = "Please include our Purchase Order Number on all invoices and other documents relating to this Purchase Order. "
        Dim PrintReqs = "Approvals:" & vbNewLine & vbNewLine & "__________   __________   __________"
        Dim POBackColor = Color.LightBlue.ToArgb
        Dim ReqBackColor = Color.LightGray.ToArgb


        '#############################################################################################################################
        Dim RecAdded As Boolean = False

        '- Load  create record based on existing table and add to table
        Dim dsData As New MCBuyDataSet
        Dim datRows As DataRow
        ' NewRow builds a detached row with the typed POSetup schema. The row becomes part of the
        ' table only through Rows.Add after all fields are set.
        datRows = dsData.Tables("POSetup").NewRow
        datRows.BeginEdit()
        Try
            With datRows
                ' Writing SettingsGuid as SetupID lets the later lookups keyed on SettingsGuid
                ' find this row. NextPO starts at 1, so the first number NewPOID hands out is
                ' 000001.
                .Item("SetupID") = SettingsGuid
                .Item("NextPO") = 1
                .Item("UsePOPrefix") = True
                .Item("UseISO") = False
                .Item("ISOReqs") = ""
                .Item("ISOPOs") = ""
                .Item("PrintLandscape") = False
                .Item("TaxRate") = 0
                .Item("UseApproval") = False
                .Item("ShipTo") = sShipTo
                .Item("POComments") = PrintPos
                .Item("ReqComments") = PrintReqs
                .Item("ApprovalText") = "Approval Signature __________________________"
                .Item("UseEmail") = False
                .Item("PrintAcctInfo") = False
                .Item("PrintUnits") = False
                .Item("PrintPartID") = True
                .Item("UseTaxes") = False
                .Item("WarnPrintDuplicates") = False
                .Item("User1") = "User Field 1"
                .Item("User2") = "User Field 2"
                .Item("User3") = "User Field 3"
                .Item("User4") = "User Field 4"
                .Item("POOptions") = "000000000000000000000000"
                .Item("PODocStyle") = 0
                .Item("POBackColor") = POBackColor
                .Item("POOrientation") = 0
                .Item("POPrintLine1") = True
                .Item("POPrintLine2") = True
                .Item("POPrintLine3") = True
                .Item("POBorderVendor") = True
                .Item("POBorderItems") = True
                .Item("POBorderInfoLines") = True
                .Item("POUseColor") = True
                .Item("ReqBackColor") = POBackColor
                .Item("ReqOrientation") = 0
                .Item("ReqPrintUser") = False
                .Item("ReqUseBorders") = True
                .Item("ReqUseColor") = True
                .Item("QuoteUseColor") = True
                .Item("QuoteColor") = ReqBackColor
            End With

            datRows.EndEdit()
            ' Rows.Add puts the row in the Added state. That state is what makes the adapter's
            ' Update send an INSERT for it.
            dsData.Tables("POSetup").Rows.Add(datRows)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create PO Settings", MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
            RecAdded = False
        End Try

        '- Update and save new record
        Try
            ' The adapter is built on SELECT * FROM POSetup only so SqlCommandBuilder can derive
            ' an INSERT from the table schema. Fill is never called, so the dataset holds just the
            ' new row and Update inserts exactly that one.
            Dim ConnStr As String = POConnect()
            Dim StrSQL As String = "SELECT * FROM POSetup "
            Dim POSetupAdapter As New SqlDataAdapter(StrSQL, ConnStr)
            Dim cbSetup As New SqlCommandBuilder(POSetupAdapter)
            POSetupAdapter.InsertCommand = cbSetup.GetInsertCommand()

            POSetupAdapter.Update(dsData, "POSetup")
            dsData.AcceptChanges()
            ' True is reached only after the insert succeeded. A database failure shows its
            ' message and leaves the function returning False.
            RecAdded = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create PO Settings", MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
            RecAdded = False
        End Try
        '###################################################################################################

        Return RecAdded
    End Function
    ''' <summary>
    ''' Returns the current NextPO value as the document number, then writes NextPO back as one
    ''' higher, or one lower when RowBack is set. For example, with NextPO = 42 and the prefix on,
    ''' the result is the two-digit year and month, a dash and "000042", and the stored counter
    ''' becomes 43, or 41 with RowBack.
    ''' </summary>
    Public Function NewPOID(Optional ByVal RowBack As Boolean = False) As String
        Dim ID As String = ""

        Dim strSQL = "SELECT NextPO, SetupID, UsePOPrefix FROM POSetup " & _
                    "WHERE SetupID = '" & SettingsGuid.ToString & "'"
        Dim SetupAdapter As New SqlDataAdapter(strSQL, POConnect)
        Dim dsInfo As New MCBuyDataSet
        Dim drInfo As DataRow

        Try
            SetupAdapter.Fill(dsInfo, "POSetup")

            Dim SetupID As String = SettingsGuid.ToString
            ' Rows.Find uses the primary key of the typed POSetup table. When no row has this
            ' SetupID, drInfo is Nothing and the next line throws. The Catch then returns "Error".
            drInfo = dsInfo.Tables("POSetup").Rows.Find(SetupID)
            Dim NextID As Integer = 0
            Dim ThisID As Integer = drInfo.Item("NextPO")
            If RowBack Then
                NextID = ThisID - 1
            Else
                NextID = ThisID + 1

            End If

            If drInfo.Item("UsePOPrefix") = True Then
                ' The "000000" format pads to six digits, so 7 prints as "000007". Values above
                ' 999999 simply print with more digits.
                ID = Format(Now, "yyMM") & "-" & Format(ThisID, "000000")
            Else
                ID = Format(ThisID, "000000")
            End If

            drInfo.BeginEdit()
            drInfo.Item("NextPO") = NextID
            drInfo.EndEdit()
            Dim cb As New SqlCommandBuilder(SetupAdapter)
            ' With ContinueUpdateOnError, a row the server rejects gets a RowError instead of
            ' raising an exception here, so the ID computed above is still returned.
            SetupAdapter.ContinueUpdateOnError = True
            SetupAdapter.UpdateCommand = cb.GetUpdateCommand()


            SetupAdapter.Update(dsInfo, "POSetup")
            dsInfo.AcceptChanges()

        Catch ex As Exception
            ' "Error" takes the place of a number whenever the read or the save throws. Callers
            ' have to test for this exact text.
            ID = "Error"
            MessageBox.Show(ex.Message, "New PO ID (Save)", MessageBoxButtons.OK, _
                        MessageBoxIcon.Warning)
        End Try

        Return ID
    End Function

    ''' <summary>
    ''' Looks up an employee's Name through connMain. It returns "" for an empty key, a failed
    ''' connection, or no matching row. A null Name cannot be assigned to the String, so it throws;
    ''' the Catch shows a message and the function returns "".
    ''' </summary>
    Public Function EmployeeName(ByVal EmployGuid As Guid) As String

        Dim Name As String = ""
        Dim strSQL As String = "SELECT * FROM Employees " & _
                                "WHERE EmployID = '" & EmployGuid.ToString & "'"

        ' The empty-key check comes before any connection is opened. The query text built above is
        ' simply discarded in that case.
        If EmployGuid = Guid.Empty Then Return Name

        Dim AdrReader As SqlDataReader

        Dim EmployConnect As New SqlConnection(connMain)
        Try
            EmployConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EmployeeName Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Name
        End Try

        Dim AdrCommand As New SqlCommand(strSQL, EmployConnect)
        ' ExecuteReader sits outside both Try blocks, so a SQL error while running the query
        ' propagates to the caller instead of being shown here.
        AdrReader = AdrCommand.ExecuteReader

        Try
            If AdrReader.HasRows = True Then
                AdrReader.Read()
                Name = AdrReader.Item("Name")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Employee Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        AdrReader.Close()

        Return Name
    End Function

    ''' <summary>
    ''' Builds a multi-line vendor block from one Contacts row. In order it holds the Reference
    ''' (unless OmitReference is set), the Company, then the contact name and a phone/fax line,
    ''' Address1, Address2, and finally "City, State Postal" on one line. It returns "" for an empty
    ''' key or when no row matches, and "Unresolved Vendor" when the connection fails.
    ''' </summary>
    Public Function VendorInfomation(ByVal RecGuid As Guid, Optional ByVal IncludeContact As Boolean = False, Optional ByVal OmitReference As Boolean = False) As String
        Dim VInfo As String
        VInfo = ""
        If RecGuid = Guid.Empty Then Return VInfo

        IncludeContact = True
        VInfo = "Unresolved Vendor"
        Dim strSQL = "SELECT * FROM Contacts WHERE ContactID = '" & _
                            RecGuid.ToString & "'"

        Dim AdrReader As SqlDataReader
        Dim AdrConnect As New SqlConnection(MainConnect)
        Try
            AdrConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbNewLine & vbNewLine & strSQL, "VendorInformation Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return VInfo
        End Try

        Dim AdrCommand As New SqlCommand(strSQL, AdrConnect)
        AdrReader = AdrCommand.ExecuteReader
        Dim AdrInfo As String = ""
        Try
            If AdrReader.HasRows = True Then

                AdrReader.Read()

                ' The stored ContactID is compared with the requested key. The record fields are
                ' appended only when they are equal.
                If AdrReader.Item("ContactID") = RecGuid Then
                    ' This is the records you are looking for
                    If OmitReference = False Then
                        If IsDBNull(AdrReader.Item("Reference")) = False Then
                            AdrInfo = AdrReader.Item("Reference") + vbNewLine
                        End If
                    End If

                    If IsDBNull(AdrReader.Item("Company")) = False Then
                        AdrInfo = AdrInfo + (AdrReader.Item("Company") & vbNewLine)
                    End If

                    If IncludeContact = True Then
                        If IsDBNull(AdrReader.Item("ContactName")) = False Then
                            AdrInfo = AdrInfo + (AdrReader.Item("ContactName") & vbNewLine)
                        End If
                        Dim AddY As String = ""
                        Dim AddX As String = ""
                        ' Phone and fax share one line. For example, BusinessPhone 555-0100 and
                        ' FaxNumber 555-0101 give "Phone: 555-0100, Fax: 555-0101". When both are
                        ' null, just the line break is added, which leaves a blank line.
                        If IsDBNull(AdrReader.Item("BusinessPhone")) = False Then
                            AddY = "Phone: " & AdrReader.Item("BusinessPhone")
                        End If
                        If IsDBNull(AdrReader.Item("FaxNumber")) = False Then
                            AddY = AddY + (", Fax: " & AdrReader.Item("FaxNumber"))
                        End If
                        AddY = AddY + vbNewLine

                        AdrInfo = AdrInfo + AddY
                    End If
                    If IsDBNull(AdrReader.Item("Address1")) = False Then
                        AdrInfo = AdrInfo + (AdrReader.Item("Address1") & vbNewLine)
                    End If

                    If IsDBNull(AdrReader.Item("Address2")) = False Then
                        AdrInfo = AdrInfo + (AdrReader.Item("Address2") & vbNewLine)
                    End If

                    ' The last three fields join into one line. City "Rivertown", State "ST" and
                    ' Postal "12345" give "Rivertown, ST 12345" with no trailing line break.
                    If IsDBNull(AdrReader.Item("City")) = False Then
                        AdrInfo = AdrInfo + (AdrReader.Item("City") + ", ")
                    End If

                    If IsDBNull(AdrReader.Item("State")) = False Then
                        AdrInfo = AdrInfo + (AdrReader.Item("State") & " ")
                    End If

                    If IsDBNull(AdrReader.Item("Postal")) = False Then
                        AdrInfo = AdrInfo + AdrReader.Item("Postal")
                    End If
                Else
                    ' Return address message
                    AdrInfo = "Matching vendor not found"
                End If

                If AdrReader.Item("ContactID") <> RecGuid Then
                    AdrInfo = "Could not locate the correct vendor."
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Vendor Information Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' AdrInfo replaces the "Unresolved Vendor" default here. When the reader had no rows, the
        ' result is therefore "".
        VInfo = AdrInfo
        AdrReader.Close()
        AdrConnect.Close()
        Return VInfo

    End Function

    ''' <summary>
    ''' Returns the Company of one Contacts row. The fallback is a single space, not "", whenever
    ''' the key is empty, the connection fails, no row matches, or Company is null.
    ''' Record_PartsCosts and HistoryHeader use this value directly.
    ''' </summary>
    Public Function VendorName(ByVal RecGuid As Guid) As String
        Dim VName As String
        Dim strSQL = "SELECT * FROM Contacts WHERE ContactID = '" & _
                            RecGuid.ToString & "'"
        VName = " "
        If RecGuid = Guid.Empty Then Return VName

        Dim AdrReader As SqlDataReader
        Dim AdrConnect As New SqlConnection(MainConnect)
        Try
            AdrConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "VendorName Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return VName
        End Try

        Dim AdrCommand As New SqlCommand(strSQL, AdrConnect)
        AdrReader = AdrCommand.ExecuteReader
        Dim AdrInfo As String = ""
        Try
            If AdrReader.HasRows = True Then

                AdrReader.Read()
                If IsDBNull(AdrReader.Item("Company")) = False Then
                    VName = AdrReader.Item("Company")
                End If


            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Vendor Information Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        AdrReader.Close()
        AdrConnect.Close()
        Return VName
    End Function
    ''' <summary>
    ''' Same lookup as VendorName, but for the Reference column, with the same single-space
    ''' fallback.
    ''' </summary>
    Public Function VendorReference(ByVal RecGuid As Guid) As String
        Dim VName As String
        Dim strSQL = "SELECT * FROM Contacts WHERE ContactID = '" & _
                            RecGuid.ToString & "'"
        VName = " "
        If RecGuid = Guid.Empty Then Return VName

        Dim AdrReader As SqlDataReader
        Dim AdrConnect As New SqlConnection(MainConnect)
        Try
            AdrConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "VendorReference Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return VName
        End Try

        Dim AdrCommand As New SqlCommand(strSQL, AdrConnect)
        AdrReader = AdrCommand.ExecuteReader
        Dim AdrInfo As String = ""
        Try
            If AdrReader.HasRows = True Then

                AdrReader.Read()
                If IsDBNull(AdrReader.Item("Reference")) = False Then
                    VName = AdrReader.Item("Reference")
                End If


            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Vendor Information Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        AdrReader.Close()
        AdrConnect.Close()
        Return VName
    End Function
    ''' <summary>
    ''' Reads the QItem text for an AssignID from the QuickAssign table on the main connection. It
    ''' returns "" for an empty key, a failed connection, or no matching row.
    ''' </summary>
    Public Function GetQuickAssign(ByVal RecGuid As Guid) As String
        Dim QType As String = ""
        Dim strSQL As String = "SELECT * FROM QuickAssign " & _
                            "WHERE AssignID = '" & RecGuid.ToString & "'"
        If RecGuid = Guid.Empty Then Return QType


        Dim QReader As SqlDataReader


        Dim QConnect As New SqlConnection(MainConnect)
        Try
            QConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetQuickAssign Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return QType
        End Try

        Dim QCommand As New SqlCommand(strSQL, QConnect)
        QReader = QCommand.ExecuteReader
        Try
            If QReader.HasRows = True Then
                QReader.Read()
                QType = QReader.Item("QItem")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Quick Main", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        QReader.Close()
        QConnect.Close()

        Return QType
    End Function
    ''' <summary>
    ''' Same lookup as GetQuickAssign, but against the POQuick table on the purchasing connection.
    ''' </summary>
    Public Function GetQuickPO(ByVal RecGuid As Guid) As String
        Dim QType As String = ""
        Dim strSQL As String = "SELECT * FROM POQuick " & _
                            "WHERE AssignID = '" & RecGuid.ToString & "'"
        If RecGuid = Guid.Empty Then Return QType


        Dim QReader As SqlDataReader


        Dim QConnect As New SqlConnection(POConnect)
        Try
            QConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetQuickPO Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return QType
        End Try

        Dim QCommand As New SqlCommand(strSQL, QConnect)
        QReader = QCommand.ExecuteReader
        Try
            If QReader.HasRows = True Then
                QReader.Read()
                QType = QReader.Item("QItem")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Quick PO", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        QReader.Close()
        QConnect.Close()

        Return QType
    End Function
    ''' <summary>
    ''' Reverse of GetQuickPO: finds the AssignID of the first POQuick row whose QItem equals the
    ''' given text. The text is passed as a parameter rather than joined into the SQL.
    ''' </summary>
    Public Function GetQuickGuid(ByVal AssignText As String) As Guid
        Dim RecGuid As Guid = Guid.Empty
        Dim strSQL As String = "SELECT * FROM POQuick " & _
                            "WHERE QItem = @QItem"
        ' Return Nothing in a function typed as Guid yields the default Guid, the same value
        ' RecGuid starts with. Exit Function after a failed Open returns that same value.
        If Trim(AssignText) = "" Then Return Nothing

        Dim QReader As SqlDataReader


        Dim QConnect As New SqlConnection(POConnect)
        Try
            QConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetQuickGuid Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try

        Dim QCommand As New SqlCommand(strSQL, QConnect)
        QCommand.Parameters.AddWithValue("@QItem", AssignText)
        QReader = QCommand.ExecuteReader
        Try
            If QReader.HasRows = True Then
                QReader.Read()
                RecGuid = QReader.Item("AssignID")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Quick", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        QReader.Close()
        QConnect.Close()

        Return RecGuid
    End Function

    '############################################################################################
    Public Sub GetUserFields(ByRef Field1 As String, ByRef Field2 As String, _
                             ByRef Field3 As String, ByRef Field4 As String)

        ' Reads the four user-defined field labels from the POSetup row. When the row does not
        ' exist, the labels are filled with the same defaults CreateBuySettings writes, so callers
        ' get identical labels whether or not creating the row succeeds.
        Dim strSQL = "SELECT * FROM POSetup " & _
                            "WHERE SetupID = '" & SettingsGuid.ToString & "'"

        Dim SetupReader As SqlDataReader
        Dim SetupConnect As New SqlConnection(POConnect)
        Try
            SetupConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetUserFields Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Dim SetupCommand As New SqlCommand(strSQL, SetupConnect)
        SetupReader = SetupCommand.ExecuteReader
        '- Create record if it does not exist

        If SetupReader.HasRows = False Then
            ' CreateBuySettings builds its own adapter from a connection string, so it works on a
            ' separate connection while this reader is still open.
            CreateBuySettings() 'Create PO Settings
            Field1 = "User Field 1"
            Field2 = "User Field 2"
            Field3 = "User Field 3"
            Field4 = "User Field 4"
        Else
            SetupReader.Read()
            Field1 = SetupReader.Item("User1")
            Field2 = SetupReader.Item("User2")
            Field3 = SetupReader.Item("User3")
            Field4 = SetupReader.Item("User4")
        End If
        SetupReader.Close()
        SetupConnect.Close()

    End Sub

    ''' <summary>
    ''' Returns the ShipTo text of the POSetup row. It returns "" when the connection fails, and
    ''' "Error" when the row is missing or reading fails; a null ShipTo throws on assignment and
    ''' also ends as "Error".
    ''' </summary>
    Public Function DefaultShipTo() As String
        Dim ShipTo As String = ""
        Dim strSQL As String = "SELECT * FROM POSetup " & _
                            "WHERE SetupID = '" & SettingsGuid.ToString & "'"

        Dim AdReader As SqlDataReader
        Dim AdConnect As New SqlConnection(POConnect)

        Try
            AdConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DEfaultShipTo Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ShipTo
        End Try

        Dim AdCommand As New SqlCommand(strSQL, AdConnect)
        AdReader = AdCommand.ExecuteReader

        Try
            If AdReader.HasRows = False Then
                ShipTo = "Error"
                AdReader.Close()
                Return ShipTo
            Else
                AdReader.Read()
                ShipTo = AdReader.Item("ShipTo")
            End If
        Catch ex As Exception
            ShipTo = "Error"
            MessageBox.Show(ex.Message, "Default Ship To", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ShipTo
        End Try

        AdReader.Close()
        AdConnect.Close()

        Return ShipTo
    End Function

    '###########################################################################################
    Public Sub SetOnOrder(ByVal PartGuid As Guid, ByVal OnOrder As Boolean)

        ' Loads one Inventory row and writes back only its OnOrder flag. UniqueID is included
        ' because SqlCommandBuilder needs the key column to generate the UPDATE.
        Dim strSQL As String = "SELECT UniqueID, OnOrder " & _
                             "FROM Inventory WHERE UniqueID = '" & PartGuid.ToString & "'"
        Dim PartAdapter As New SqlDataAdapter(strSQL, MainConnect)
        Dim dd As New MCBuyDataSet
        Dim strFilter As String

        Try
            PartAdapter.Fill(dd, "Inventory")

            strFilter = PartGuid.ToString
            strFilter = "UniqueID = '" & PartGuid.ToString & "'"
            ' Select returns an empty array when the part does not exist. drRows(0) then throws,
            ' and the Catch shows the message instead of updating.
            Dim drRows() As DataRow = dd.Tables("Inventory").Select(strFilter)
            drRows(0).BeginEdit()
            drRows(0).Item("OnOrder") = OnOrder
            drRows(0).EndEdit()

            Dim cb As New SqlCommandBuilder(PartAdapter)
            PartAdapter.UpdateCommand = cb.GetUpdateCommand()
            PartAdapter.Update(dd, "Inventory")
            dd.AcceptChanges()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Update On-Order", MessageBoxButtons.OK, _
                       MessageBoxIcon.Warning)
        End Try


    End Sub
    ''' <summary>
    ''' Returns the part's UnitPrice as a Double. The result is 0 when the connection fails, the
    ''' part is missing, UnitPrice is null, or reading throws, because Exit Function returns the
    ''' Double default.
    ''' </summary>
    Public Function GetUnitCost(ByVal PartGuid As Guid) As Double
        Dim uCost As Double = 0

        Dim strSQL As String = "SELECT  UniqueID, UnitPrice " & _
                                "FROM Inventory WHERE UniqueID = '" & PartGuid.ToString & "'"
        Dim PartConnect As New SqlConnection(MainConnect)

        Try
            PartConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DEfaultShipTo Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try

        Dim PartCommand As New SqlCommand(strSQL, PartConnect)
        Dim PartReader As SqlDataReader = PartCommand.ExecuteReader

        Try
            If PartReader.HasRows = False Then
                PartReader.Close()
                PartConnect.Close()
                Exit Function
            Else
                PartReader.Read()
                If IsDBNull(PartReader.Item("UnitPrice")) = False Then uCost = CDbl(PartReader.Item("UnitPrice"))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Unit Price", MessageBoxButtons.OK, MessageBoxIcon.Error)
            PartReader.Close()
            PartConnect.Close()
            Exit Function
        End Try

        PartReader.Close()
        PartConnect.Close()
        Return uCost
    End Function

    '############################################################################################
    Public Function POReceiveItem(ByVal PartGuid As Guid, ByVal QtyRec As Integer, ByVal NewPrice As Double, ByVal Done As Boolean) As Boolean
        POReceiveItem = False
        Dim strSQL As String = "SELECT * " & _
                             "FROM Inventory WHERE UniqueID = '" & PartGuid.ToString & "'"
        Dim PartAdapter As New SqlDataAdapter(strSQL, MainConnect)
        Dim dsInfo As New EvvaRixDataSet

        Dim InStock As Integer = 0

        Try
            PartAdapter.Fill(dsInfo, "Inventory")

            Dim strFilter As String
            strFilter = "UniqueID = '" & PartGuid.ToString & "'"
            ' Select returns an empty array when the part does not exist. drRows(0) then throws
            ' into the Catch, and the result stays False.
            Dim drRows() As DataRow = dsInfo.Tables("Inventory").Select(strFilter)
            If IsDBNull(drRows(0).Item("InStockQty")) = False Then
                InStock = drRows(0).Item("InstockQty") + QtyRec
            Else
                InStock = QtyRec
            End If

            drRows(0).BeginEdit()

            drRows(0).Item("OnOrder") = Not Done
            drRows(0).Item("UnitPrice") = NewPrice
            drRows(0).Item("InStockQty") = InStock
            drRows(0).EndEdit()

            Dim cb As New SqlCommandBuilder(PartAdapter)
            PartAdapter.UpdateCommand = cb.GetUpdateCommand()
            PartAdapter.InsertCommand = cb.GetInsertCommand
            ' With ContinueUpdateOnError, a row the server rejects is flagged with a RowError
            ' instead of raising an exception here.
            PartAdapter.ContinueUpdateOnError = True

            PartAdapter.Update(dsInfo, "Inventory")
            dsInfo.AcceptChanges()
            POReceiveItem = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "PO Receive Item", MessageBoxButtons.OK, _
                       MessageBoxIcon.Warning)
            Exit Function
        End Try


        Exit Function
    End Function

    Public Sub RecordPartMovement(ByVal PartGuid As Guid, ByVal MoveType As String, _
                          ByVal DocID As Guid, ByVal mQty As Integer, Optional ByVal Account As String = "", _
                          Optional ByVal UserName As String = "Unknown")
        Dim strSQL As String = "SELECT * FROM Parts_Move " & _
                                "WHERE ParentID = '" & PartGuid.ToString & "'"


        Dim PartMovementAdapter As New SqlDataAdapter(strSQL, MainConnect)
        Dim dsInfo As New EvvaRixDataSet
        Dim drMove As DataRow


        Dim InStock As Integer = 0

        Try
            PartMovementAdapter.Fill(dsInfo, "Parts_Move")

            drMove = dsInfo.Tables("Parts_Move").NewRow
            drMove.BeginEdit()

            drMove.Item("MoveID") = System.Guid.NewGuid
            drMove.Item("ParentID") = DocID
            drMove.Item("ActivityType") = MoveType
            drMove.Item("Qty") = mQty
            drMove.Item("UserName") = UserName
            drMove.Item("Date") = FormatDateTime(Now, DateFormat.ShortDate)
            drMove.Item("Account") = Account

            drMove.EndEdit()

            Dim cb As New SqlCommandBuilder(PartMovementAdapter)
            PartMovementAdapter.UpdateCommand = cb.GetUpdateCommand()
            PartMovementAdapter.Update(dsInfo, "Parts_Move")
            dsInfo.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Part Movement", MessageBoxButtons.OK, _
                       MessageBoxIcon.Warning)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Appends one movement row with ParentID set to the part and DocumentID set to the document.
    ''' Fill loads the part's existing movement rows so the adapter and table share the schema; only
    ''' the new row is in the Added state, so Update issues a single INSERT. It returns True on
    ''' success, and False after showing a message on any failure.
    ''' </summary>
    Public Function Record_PartMovement(ByVal PartGuid As Guid, ByVal MoveType As String, _
                          ByVal DocID As Guid, ByVal mQty As Integer, Optional ByVal Account As String = "", _
                          Optional ByVal UserName As String = "Unknown") As Boolean
        Dim bWork As Boolean = False
        Dim strSQL As String = "SELECT * FROM Parts_Move " & _
                                "WHERE ParentID = '" & PartGuid.ToString & "'"


        Dim PartMovementAdapter As New SqlDataAdapter(strSQL, MainConnect)
        Dim dsInfo As New EvvaRixDataSet
        Dim drMove As DataRow

        Try
            PartMovementAdapter.Fill(dsInfo, "Parts_Move")

            drMove = dsInfo.Tables("Parts_Move").NewRow
            drMove.BeginEdit()

            drMove.Item("MoveID") = System.Guid.NewGuid
            drMove.Item("ParentID") = PartGuid
            drMove.Item("DocumentID") = DocID
            drMove.Item("ActivityType") = MoveType
            drMove.Item("Qty") = mQty
            drMove.Item("UserName") = UserName
            ' FormatDateTime with ShortDate drops the time of day, so movements logged on the same
            ' day carry the same Date value.
            drMove.Item("Date") = FormatDateTime(Now, DateFormat.ShortDate)
            drMove.Item("Account") = Account

            drMove.EndEdit()
            dsInfo.Tables("Parts_Move").Rows.Add(drMove)
            Dim cb As New SqlCommandBuilder(PartMovementAdapter)
            PartMovementAdapter.UpdateCommand = cb.GetUpdateCommand()
            PartMovementAdapter.InsertCommand = cb.GetInsertCommand()
            PartMovementAdapter.Update(dsInfo, "Parts_Move")
            dsInfo.AcceptChanges()
            bWork = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Parts Movement", MessageBoxButtons.OK, _
                       MessageBoxIcon.Warning)
            Return False
        End Try
        Return bWork
    End Function

    '############################################################################################
    '- Meant to replace above
    Public Function Record_PartsCosts(ByVal PartGuid As Guid, ByVal mQty As Integer, _
                                      ByVal mUnitCost As Double, ByVal VendorID As Guid) As Boolean
        ' Stores one cost-history row for a part, with the vendor's current Company name copied
        ' in. VendorName opens its own connection and returns a single space when the vendor is
        ' not found, and that space is what gets stored.
        Record_PartsCosts = False
        Dim VName As String = VendorName(VendorID)

        Dim strSQL As String = "SELECT * FROM Parts_Costs " & _
                               "WHERE ParentID = '" & PartGuid.ToString & "'"

        Dim CostAdapter As New SqlDataAdapter(strSQL, MainConnect)
        Dim dsInfo As New EvvaRixDataSet
        Dim drCost As DataRow

        Dim InStock As Integer = 0

        Try
            CostAdapter.Fill(dsInfo, "Parts_Costs")

            drCost = dsInfo.Tables("Parts_Costs").NewRow
            drCost.BeginEdit()

            drCost.Item("CostID") = System.Guid.NewGuid
            drCost.Item("ParentID") = PartGuid
            drCost.Item("VendorName") = VName
            drCost.Item("Qty") = mQty
            drCost.Item("VendorID") = VendorID
            drCost.Item("Date") = FormatDateTime(Now, DateFormat.ShortDate)
            drCost.Item("UnitCost") = mUnitCost

            drCost.EndEdit()

            ' Only an UpdateCommand is assigned, but a SqlCommandBuilder tied to the adapter
            ' generates the INSERT for this Added row when Update runs.
            dsInfo.Tables("Parts_Costs").Rows.Add(drCost)
            Dim cb As New SqlCommandBuilder(CostAdapter)
            CostAdapter.UpdateCommand = cb.GetUpdateCommand()
            CostAdapter.Update(dsInfo, "Parts_Costs")
            dsInfo.AcceptChanges()
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Part Cost", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    '############################################################################################

    '############################################################################################
    Public Function UniquePO(ByVal IDtoCheck As String, ByVal IDGuid As Guid, Optional ByVal GiveFeedback As Boolean = True) As Boolean

        ' An empty key or a blank reference fails the check at once, with a message only when
        ' GiveFeedback is set.
        If IDGuid = Guid.Empty Then
            If GiveFeedback = True Then MessageBox.Show("There is no key element supplied to test the Reference against.", "Check Reference", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        If Trim(IDtoCheck) = "" Then
            If GiveFeedback = True Then MessageBox.Show("There is no valid 'Reference' supplied to test against.", "Check Reference", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        Dim strSQL As String = "SELECT * FROM Purchase " & _
     "WHERE PONum = @PONum"

        Dim POReader As SqlDataReader
        Dim POConn As New SqlConnection(POConnect())

        Try
            POConn.Open()
        Catch ex As Exception
            If GiveFeedback = True Then MessageBox.Show(ex.Message, "Check ID", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Dim POCommand As New SqlCommand(strSQL, POConn)
        POCommand.Parameters.AddWithValue("@PONum", IDtoCheck)
        POReader = POCommand.ExecuteReader

        ' The number counts as unique when no Purchase row carries it, or when every row carrying
        ' it has UniqueID equal to IDGuid. For example, if record A holds "000042", checking
        ' "000042" for A gives True and for record B gives False. It returns False at the first
        ' foreign row found.
        If POReader.HasRows = True Then

            Try
                While POReader.Read
                    If POReader.Item("UniqueID") <> IDGuid Then
                        POReader.Close()
                        Return False
                    End If
                End While
            Catch ex As Exception
                If GiveFeedback = True Then MessageBox.Show(ex.Message, "Check ID", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try

        End If

        POReader.Close()
        Return True

    End Function

    '############################################################################################

    Public Function CalcTax(ByVal Amt As Double) As Double
        ' Returns Amt times TaxRate only when Amt is positive, UseTaxes is True and TaxRate is
        ' above zero; otherwise it returns 0. The rate is a fraction: Amt 200 with TaxRate 0.075
        ' gives 15. A zero or negative Amt returns 0 without querying. PODataReader supplies an
        ' already executed reader.
        CalcTax = 0

        If Amt > 0 Then
            Dim strSQL As String = "SELECT UseTaxes, SetupID, TaxRate FROM POSetup " & _
                                        "WHERE SetupID = '" & SettingsGuid.ToString & "'"
            Dim POReader As SqlDataReader = PODataReader(strSQL)
            If POReader.HasRows = True Then
                POReader.Read()
                If IsDBNull(POReader.Item("UseTaxes")) = False And IsDBNull(POReader.Item("TaxRate")) = False Then
                    If POReader.Item("UseTaxes") = True Then
                        If POReader.Item("TaxRate") > 0 Then
                            CalcTax = Amt * POReader.Item("TaxRate")
                        End If
                    End If
                End If
            End If
        End If
        Return CalcTax
    End Function

    ''' <summary>
    ''' Assembles company text from the MainSettings row. NameOnly returns just the name and
    ''' overrides the other options. AddressOnly drops the name. Unless OmitPhone is set, a
    ''' phone/fax line is added. When no settings row exists, the result is "".
    ''' </summary>
    Public Function CompanyInformation(ByVal NameOnly As Boolean, ByVal AddressOnly As Boolean, Optional ByVal OmitPhone As Boolean = False) As String

        Dim CompInfo As String = ""
        Dim CompName As String = "ABC Maintenance Company"
        Dim CompAdd As String = "12345 Main Street" & vbNewLine & "West Side, CA 90206"
        ' Fixed SettingsID of the settings row; CompanyLogo queries the same key.
        Dim RecGuid As New Guid("5AAAAAAA-CCCC-CCCC-DDDD-1EEEEEEEEEEE")

        Dim strSQL = "SELECT * FROM MainSettings WHERE SettingsID = '" & RecGuid.ToString & "'"
        Dim AdrReader As SqlDataReader
        Dim AdrConnect As New SqlConnection(MainConnect)

        Try
            AdrConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CompanyInformation Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CompInfo
        End Try

        Dim AdrCommand As New SqlCommand(strSQL, AdrConnect)
        AdrReader = AdrCommand.ExecuteReader

        If AdrReader.HasRows = True Then
            '- Table will always contain only one entry
            AdrReader.Read()
            If IsDBNull(AdrReader.Item("Company")) = False Then
                CompName = AdrReader.Item("Company")
            End If

            ' The preset address is cleared before the stored parts are appended. The preset name,
            ' by contrast, is kept when Company is null.
            CompAdd = ""

            If IsDBNull(AdrReader.Item("Address1")) = False Then CompAdd = AdrReader.Item("Address1") + vbNewLine
            If IsDBNull(AdrReader.Item("Address2")) = False Then
                If Trim(AdrReader.Item("Address2")) <> "" Then
                    CompAdd = CompAdd + (AdrReader.Item("Address2") + vbNewLine)

                End If
            End If

            If IsDBNull(AdrReader.Item("City")) = False Then
                If Trim(AdrReader.Item("City")) <> "" Then
                    CompAdd = CompAdd + (AdrReader.Item("City") + ", ")
                End If
            End If


            If IsDBNull(AdrReader.Item("Region")) = False Then
                If Trim(AdrReader.Item("Region")) <> "" Then
                    CompAdd = CompAdd + (AdrReader.Item("Region") + " ")
                End If
            End If


            If IsDBNull(AdrReader.Item("Postal")) = False Then
                If Trim(AdrReader.Item("Postal")) <> "" Then
                    CompAdd = CompAdd + AdrReader.Item("Postal")
                End If
            End If

            If NameOnly = True Then
                CompInfo = CompName
                AdrReader.Close()
                Return CompInfo
            End If

            If AddressOnly = True Then
                CompInfo = CompAdd
            Else
                CompInfo = CompName + vbNewLine + CompAdd
            End If

            ' The phone line starts on a new line and trims both values. For example, Telephone "
            ' 555-0100 " and Fax "555-0101" give "Phone: 555-0100  Fax: 555-0101".
            If OmitPhone = False Then
                CompInfo = CompInfo + vbNewLine

                If IsDBNull(AdrReader.Item("Telephone")) = False Then
                    CompInfo = CompInfo + "Phone: " + Trim(AdrReader.Item("Telephone")) + "  "
                End If
                '##########################################################################
                If IsDBNull(AdrReader.Item("Fax")) = False Then
                    CompInfo = CompInfo + "Fax: " + Trim(AdrReader.Item("Fax"))
                End If
                '###########################################################################
            End If

        End If

        AdrReader.Close()
        AdrConnect.Close()
        Return CompInfo

    End Function

    ''' <summary>
    ''' Returns the stored logo as an Image, or Nothing when no settings row matches. Fill opens and
    ''' closes the connection itself, and a failure there is not caught, so it reaches the caller.
    ''' </summary>
    Public Function CompanyLogo() As System.Drawing.Image
        Dim LogoImage As System.Drawing.Image = Nothing

        Dim RecGuid As New Guid("5AAAAAAA-CCCC-CCCC-DDDD-1EEEEEEEEEEE")

        Dim strSQL = "SELECT SettingsID, Logo FROM MainSettings WHERE SettingsID = '" & _
                            RecGuid.ToString & "'"

        Dim LogoConnect As New SqlConnection(MainConnect)
        Dim LogoCommand As New SqlCommand(strSQL, LogoConnect)
        Dim LogoAdapter As New SqlDataAdapter(LogoCommand)

        Dim LogoDataSet As New DataSet
        LogoAdapter.Fill(LogoDataSet, "MainSettings")

        Dim RowCount As Integer = LogoDataSet.Tables("MainSettings").Rows.Count

        If RowCount > 0 Then
            ' The last row's Logo bytes are used. The MemoryStream is not closed, because
            ' Image.FromStream needs its stream to stay open for as long as the image is in use.
            Dim arrImage As Byte() = LogoDataSet.Tables("MainSettings").Rows(RowCount - 1)("Logo")
            Dim stmImage As New System.IO.MemoryStream(arrImage)
            LogoImage = System.Drawing.Image.FromStream(stmImage)
        End If

        LogoConnect.Close()
        Return LogoImage

    End Function
    '# PO STATUS ##############################################################################
    Public Function POStatus(ByVal StatusInt As Int16) As String
        ' Maps a status code to text; codes outside 0 to 4 stay "Unknown". Choose is 1-based,
        ' hence the +1: code 2 picks the third item, "On Order".
        POStatus = "Unknown"
        If StatusInt >= 0 And StatusInt < 5 Then
            POStatus = Choose(StatusInt + 1, "On Hold", "Waiting Approval", "On Order", _
                             "Completed", "Canceled")
        End If

    End Function

    ''' <summary>
    ''' Returns the PONum of one Purchase row. The result is "" for an empty key, a failed
    ''' connection, no matching row, or a null PONum.
    ''' </summary>
    Public Function GetPONum(ByVal POGuid As Guid) As String
        Dim VName As String = ""
        Dim strSQL As String = "SELECT UniqueID, PONum  " & _
                    "FROM Purchase WHERE UniqueID = '" & POGuid.ToString & "'"
        If POGuid = Guid.Empty Then Return VName

        Dim POReader As SqlDataReader
        Dim POConn As New SqlConnection(POConnect)

        Try
            POConn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetPONum Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return VName
        End Try

        Dim POCommand As New SqlCommand(strSQL, POConn)
        POReader = POCommand.ExecuteReader

        Try
            If POReader.HasRows = True Then

                POReader.Read()
                If IsDBNull(POReader.Item("PONum")) = False Then
                    VName = POReader.Item("PONum")
                End If


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get PO Number", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        POReader.Close()
        POConn.Close()

        Return VName

    End Function

    '############################################################################################

    '############################################################################################
    Public Function DefaultEMailTo() As String
        ' Returns the EmailTo address of the POSetup row. The result is "" when the connection
        ' fails, the row is missing, or the column is null.
        Dim EMailTo As String = ""
        Dim strSQL As String = "SELECT * FROM POSetup " & _
                            "WHERE SetupID = '" & SettingsGuid.ToString & "'"

        Dim MailReader As SqlDataReader
        Dim MailConnect As New SqlConnection(POConnect)

        Try
            MailConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DefaultMailTo Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return EMailTo
        End Try

        Dim MailCommand As New SqlCommand(strSQL, MailConnect)
        MailReader = MailCommand.ExecuteReader

        Try
            If MailReader.HasRows = False Then
                EMailTo = ""
                MailReader.Close()
                Return EMailTo
            Else
                MailReader.Read()
                If IsDBNull(MailReader.Item("EmailTo")) = False Then
                    EMailTo = MailReader.Item("EMailTo")
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Default EMail To", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return EMailTo
        End Try

        MailReader.Close()
        MailConnect.Close()
        Return EMailTo
    End Function

    ' ########################################################################################
    Private Function UpdateNewNoticeSend(ByVal POGuid As Guid) As Boolean
        ' Marks one Purchase row as SentEmail = True so that later runs of SendNewNotices no
        ' longer select it. It returns True only after the update was saved.
        UpdateNewNoticeSend = False
        Dim OldDate As Date = DateAdd(DateInterval.Day, -5, Now)

        Dim strSQL As String = "SELECT UniqueID, SentEmail  " & _
               "FROM Purchase WHERE UniqueID = '" & POGuid.ToString & "'"
        Dim WAdapter As New SqlDataAdapter(strSQL, POConnect)
        Dim dsInfo As New MCBuyDataSet
        Dim drInfo As DataRow

        Try
            WAdapter.Fill(dsInfo, "Purchase")

            Dim RecID As String = POGuid.ToString
            ' Rows.Find uses the typed Purchase table's primary key. When no row matches, drInfo
            ' is Nothing, the next line throws, and the result is False.
            drInfo = dsInfo.Tables("Purchase").Rows.Find(RecID)
            drInfo.BeginEdit()

            drInfo.Item("SentEmail") = True
            drInfo.EndEdit()

            Dim cb As New SqlCommandBuilder(WAdapter)
            WAdapter.UpdateCommand = cb.GetUpdateCommand()

            WAdapter.Update(dsInfo, "Purchase")
            dsInfo.AcceptChanges()
            UpdateNewNoticeSend = True
        Catch ex As Exception
            UpdateNewNoticeSend = False
            MessageBox.Show(ex.Message, "New Email", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try

    End Function

    Public Sub SendNewNotices(ByVal CurrentGuid As Guid)
        Dim SendNotice As String = "False"
        ' GetSetting reads from the per-user registry area Visual Basic uses for application
        ' settings, falling back to "False". Notices go out only when the stored text is exactly
        ' "True".
        SendNotice = GetSetting("Maintenance Coordinator", "Purchasing", "New PO Email", "False")
        Dim strMsg As String = "There is a newly created purchase document ready for your review."
        Dim strSubj As String
        strSubj = strMsg

        Dim strMailTo As String = DefaultEMailTo()
        If SendNotice = "True" Then
            Dim CutOffDate = CDate(Format(DateAdd(DateInterval.Day, -90, Now), "MM/dd/yyyy"))

            ' A SentEmail value of NULL does not satisfy <> 'True' in SQL, so such rows are not
            ' selected.
            Dim strSQL As String = "SELECT * FROM Purchase WHERE SentEmail <> 'True'"
            Dim poReader As SqlDataReader
            Dim poConn As New SqlConnection(POConnect)

            Try
                poConn.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "SendNewNotices Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Dim poCommand As New SqlCommand(strSQL, poConn)
            poReader = poCommand.ExecuteReader
            If poReader.HasRows = True Then
                ' Just the first row the reader returns is examined, and it is skipped when it is
                ' the document the caller is currently working on.
                poReader.Read()
                If poReader.Item("UniqueID") <> CurrentGuid Then
                    If IsDBNull(poReader.Item("PONum")) = False Then strSubj = strSubj + (vbNewLine + "Document No: " + poReader.Item("PONum"))

                    ' A MailTo stored on the purchase row replaces the default address from
                    ' DefaultEMailTo. When the resulting address is blank, nothing is sent.
                    If IsDBNull(poReader.Item("MailTo")) = False Then strMailTo = poReader.Item("MailTo")
                    If Trim(strMailTo) <> "" Then
                        If SendEmailMessage(MailFrom, strMailTo, strMsg, strSubj, "") = True Then

                            ' The row is flagged only after SendEmailMessage reports success, so a
                            ' failed send leaves it eligible next time.
                            UpdateNewNoticeSend(poReader.Item("UniqueID")) ' Check to not show message again

                            My.Forms.frmMainPurchase.ShowAlertWindow("Purchasing Email Sent", "New Purchase Document Added", "New Purchase Document Added")
                        End If
                    End If

                End If
            End If
            poReader.Close()
        End If

    End Sub
    '############################################################################################
    Public Sub FillPOQuick(ByVal cbo As DevExpress.XtraEditors.ComboBoxEdit, ByVal QuickType As Int16, Optional ByVal IncludeBlank As Boolean = False)

        ' Loads the QItem values of one ItemType into the combo in alphabetical order. The list is
        ' cleared first, a blank entry goes on top when IncludeBlank is set, and null QItem values
        ' are skipped.
        Dim strSQL As String = "SELECT * FROM POQuick WHERE " & _
            "ItemType = '" & QuickType.ToString & "' " & _
            "ORDER BY QItem"

        Dim qConnect As New SqlConnection(POConnect())
        Dim qReader As SqlDataReader
        Try
            qConnect.Open()
        Catch ex As Exception
            ' Rethrows connection failures to the caller, unlike most lookups here, which show a
            ' message box instead.
            Throw ex
        End Try

        Dim qCommand As New SqlCommand(strSQL, qConnect)
        qReader = qCommand.ExecuteReader

        cbo.Properties.Items.Clear()
        If IncludeBlank = True Then cbo.Properties.Items.Add("")

        If qReader.HasRows = True Then

            Do While qReader.Read

                If IsDBNull(qReader.Item("QItem")) = False Then cbo.Properties.Items.Add(qReader.Item("QItem"))

            Loop

        End If

        qReader.Close()
        qConnect.Close()

    End Sub
    ''' <summary>
    ''' Returns True only when the Inventory row exists and its OnOrder column is True; a missing
    ''' part gives False. A connection failure is rethrown to the caller.
    ''' </summary>
    Public Function CheckOnOrder(ByVal PartUID As Guid) As Boolean
        CheckOnOrder = False

        Dim strSQL As String = "SELECT * FROM Inventory WHERE " & _
            "UniqueID = '" & PartUID.ToString & "' " & _
            "ORDER BY Description"

        Dim qConnect As New SqlConnection(MainConnect())
        Dim qReader As SqlDataReader
        Try
            qConnect.Open()
        Catch ex As Exception
            Throw ex
        End Try

        Dim qCommand As New SqlCommand(strSQL, qConnect)
        qReader = qCommand.ExecuteReader

        If qReader.HasRows = True Then

            qReader.Read()

            If qReader.Item("OnOrder") = True Then CheckOnOrder = True

        End If

        qReader.Close()
        qConnect.Close()

        Return CheckOnOrder
    End Function

    '############################################################################################
    Public Function POBarCode(ByVal BarText As String) As Image
        ' Renders text as a Code 39 Extended barcode image: no check digit, no printed text, a 2.5
        ' wide-to-narrow ratio, black on white at 72 DPI. When rendering throws, the message is
        ' shown and Nothing is returned.
        Dim bImage As Image = Nothing

        Dim codeEncoder As New DevExpress.BarCodes.BarCode()

        codeEncoder.CodeText = BarText
        codeEncoder.Symbology = DevExpress.BarCodes.Symbology.Code39Extended
        codeEncoder.Options.Code39.CalcCheckSum = False
        codeEncoder.Options.Code39.WideNarrowRatio = 2.5F
        codeEncoder.Options.Code39.ShowCodeText = False
        codeEncoder.AutoSize = True
        codeEncoder.BackColor = Color.White
        codeEncoder.ForeColor = Color.Black
        ' The raw data is the text encoded with the system's default code page, matching what
        ' CodeText holds.
        codeEncoder.CodeBinaryData = System.Text.Encoding.Default.GetBytes(codeEncoder.CodeText)
        codeEncoder.DpiX = 72.0F
        codeEncoder.DpiY = 72.0F

        Try
            bImage = codeEncoder.BarCodeImage
        Catch ex As Exception
            MessageBox.Show(ex.Message, ex.Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        codeEncoder.Dispose()
        Return bImage
    End Function


    '############################################################################################
    Public Function HistoryHeader(ByVal POGuid As Guid) As String

        ' Builds the heading block of a purchase document's history text. It holds the title with
        ' the PO number, the order date in short format, the total in currency format, and the
        ' vendor name. For an empty key it returns "", and when no row matches it returns just the
        ' title.
        Dim Header As String = ""
        If POGuid = Guid.Empty Then Return Header
        Dim strSQL As String = "SELECT * FROM Purchase WHERE UniqueID = '" & POGuid.ToString & "'"
        Dim Entry As String = "Purchasing Document History"

        Dim HistReader As SqlDataReader
        Dim HistConnect As New SqlConnection(POConnect)

        Try
            HistConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "HistoryHeader Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Header
        End Try

        Dim HistCommand As New SqlCommand(strSQL, HistConnect)
        HistReader = HistCommand.ExecuteReader


        If HistReader.HasRows = True Then
            HistReader.Read()
            If IsDBNull(HistReader.Item("PONum")) = False Then
                ' The line break comes only with the PO number. When PONum is null, "Date Ordered"
                ' continues on the title line.
                Entry = Entry + (" for PO No. " + HistReader.Item("PONum") + vbNewLine)
            End If

            If IsDBNull(HistReader.Item("DateOrdered")) = False Then
                Entry = Entry + "Date Ordered: " + FormatDateTime(CDate(HistReader.Item("DateOrdered")), DateFormat.ShortDate) + vbNewLine
            End If

            If IsDBNull(HistReader.Item("CostTotal")) = False Then
                Entry = Entry + "Total Amount: " + FormatCurrency(HistReader.Item("CostTotal"), 2) + vbNewLine
            End If
            Dim VName As String = "Unknown"
            ' VendorName opens its own connection, so it can run while this reader is still open.
            ' When VendorID is null, the name stays "Unknown".
            If IsDBNull(HistReader.Item("VendorID")) = False Then VName = VendorName(HistReader.Item("VendorID"))
            Entry = Entry + "Purchased From: " + VName + vbNewLine
        End If

        HistReader.Close()
        HistConnect.Close()
        Header = Entry

        Return Header
    End Function

    Public Function HistoryDetails(ByVal POGuid As Guid) As String

        ' Lists each POItems row of the document as one line, for example "Qty: 3.00,  PartNo:
        ' A-1,  Widget,  Unit Price: $4.50, ". Number and currency formats follow the regional
        ' settings. Missing quantities or prices show as "?". When the document has no items, the
        ' result is "", heading included.
        Dim Details As String = ""
        Dim Entry As String
        If POGuid = Guid.Empty Then Return Details
        Dim strSQL As String = "SELECT * FROM POItems WHERE PO_ID = '" & POGuid.ToString & "'"
        Entry = "ITEMS PURCHASED:" + vbNewLine + vbNewLine
        Dim Line As String = ""

        Dim HistReader As SqlDataReader
        Dim HistConnect As New SqlConnection(POConnect)

        Try
            HistConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "HistoryDetails Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Details
        End Try

        Dim HistCommand As New SqlCommand(strSQL, HistConnect)
        HistReader = HistCommand.ExecuteReader

        If HistReader.HasRows = True Then
            Do While HistReader.Read
                Line = ""

                If IsDBNull(HistReader.Item("Qty")) = False Then
                    Line = Line + "Qty: " + FormatNumber(HistReader.Item("Qty")) + ", "
                Else
                    Line = Line + "Qty:  ?, "
                End If

                If IsDBNull(HistReader.Item("PartNo")) = False Then Line = Line + (" PartNo: " + HistReader.Item("PartNo") + ", ")

                If IsDBNull(HistReader.Item("Description")) = False Then Line = Line + (" " + HistReader.Item("Description") + ", ")

                If IsDBNull(HistReader.Item("UnitPrice")) = False Then
                    Line = Line + " Unit Price: " + FormatCurrency(HistReader.Item("UnitPrice"), 2) + ", "
                Else
                    Line = Line + " Unit Price:  ?, "
                End If

                If Trim(Line) <> "" Then Line = Line + vbNewLine
                Entry = Entry + Line

            Loop

            Details = Entry
        End If

        HistReader.Close()
        HistConnect.Close()

        Return Details
    End Function

    '############################################################################################
    '- For assets
    Public Function SaveAssetHistory(ByVal POGuid As Guid, ByVal AssetGuid As Guid, ByVal strHeader As String) As Boolean
        ' Writes one "Purchasing" entry to an asset's EquipLog, with the PO key as ParentID. An
        ' empty asset or PO key returns Nothing, which the Boolean result reads as False.
        SaveAssetHistory = False
        If AssetGuid = Guid.Empty Or POGuid = Guid.Empty Then Return Nothing

        Dim strSQL As String = "SELECT * FROM EquipLog " & _
                                "WHERE EquipID = '" & AssetGuid.ToString & "'"


        Dim LogAdapter As New SqlDataAdapter(strSQL, MainConnect)
        Dim dsInfo As New EvvaRixDataSet
        Dim drMove As DataRow
        ' The row comes from the typed dataset's EquipLog schema without Fill. After Rows.Add it
        ' is the table's only row, so Update sends a single INSERT.
        drMove = dsInfo.Tables("EquipLog").NewRow
        drMove.BeginEdit()

        ' HistoryHeader and HistoryDetails each open their own connection. Details holds the
        ' header, a blank line, then the item lines.
        Dim Det As String = HistoryHeader(POGuid) + vbNewLine + vbNewLine + HistoryDetails(POGuid)
        drMove.Item("LogID") = System.Guid.NewGuid
        drMove.Item("Entry") = strHeader
        drMove.Item("Details") = Det
        drMove.Item("EquipID") = AssetGuid
        drMove.Item("Date") = Now
        drMove.Item("LogType") = "Purchasing"
        drMove.Item("ParentID") = POGuid

        Try
            drMove.EndEdit()
            dsInfo.Tables("EquipLog").Rows.Add(drMove)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save To History", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try


        Try
            Dim cb As New SqlCommandBuilder(LogAdapter)
            LogAdapter.UpdateCommand = cb.GetUpdateCommand()
            LogAdapter.Update(dsInfo, "EquipLog")
            dsInfo.AcceptChanges()
            SaveAssetHistory = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save To History", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try



    End Function

    '############################################################################
    Public Function UseTaxes() As Boolean
        ' Returns the UseTaxes flag of the POSetup row. The result is False when the connection
        ' fails, the row is missing, or the value is null. CalcTax checks the same flag itself, so
        ' callers need not call this first.
        UseTaxes = False

        Dim strSQL As String = "SELECT * FROM POSetup " & _
                                "WHERE SetupID = '" & SettingsGuid.ToString & "'"

        Dim tRreader As SqlDataReader
        Dim tConnect As New SqlConnection(POConnect)

        Try
            tConnect.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Use Taxes Reader", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try

        Dim tCommand As New SqlCommand(strSQL, tConnect)
        tRreader = tCommand.ExecuteReader

        If tRreader.HasRows = True Then
            tRreader.Read()
            If IsDBNull(tRreader.Item("UseTaxes")) = False Then
                UseTaxes = tRreader.Item("UseTaxes")
            End If
        End If

        tRreader.Close()
        tConnect.Close()

    End Function

End Module
