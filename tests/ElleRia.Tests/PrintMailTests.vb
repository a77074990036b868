Imports System.IO
Imports System.Text.RegularExpressions
Imports C1.C1Preview

''' <summary>Printing, export, mail, reports, new-document notices and help, through the main form's handlers.</summary>
Public Class PrintMailTests
    ''' <summary>
    ''' Six hex digits from a fresh Guid in "N" format. xUnit builds a new instance for each test,
    ''' so each test tags its rows, names, files and mail addresses with its own value and can find
    ''' them among other tests' data.
    ''' </summary>
    Private ReadOnly id As String = Guid.NewGuid.ToString("N").Substring(0, 6)

    ''' <summary>A document (Status 2, ordered 40 days ago, notice already sent) with two lines: Widget-id 3 x 12.5 and Gasket-id 2 x 4.</summary>
    Private Function NewPO(num As String, docType As Integer, Optional vendor As Object = Nothing) As Guid
        Dim po = Guid.NewGuid
        ' The parameters are positional: @p0 is the new key, @p5 the vendor, which stays null when
        ' none is given. Priority is fixed at 2, and both printed flags start at 0, so print tests
        ' begin from an unprinted document.
        Db.Exec(Db.Buy, "INSERT INTO Purchase (UniqueID, PONum, Status, DocType, Date, DateOrdered, VendorID, VendorReference, Priority, SentEmail, POPrinted, ReqPrinted) " &
                "VALUES (@p0, @p1, 2, @p2, @p3, @p4, @p5, @p6, 2, 1, 0, 0)", po, num, docType, Date.Today, Date.Today.AddDays(-40), vendor, "VREF-" & id)
        ' Both item rows share @p1 (the document key) and @p2 (today). The total is 3 x 12.5 + 2 x
        ' 4 = 37.5 + 8 = 45.50, which the pdf export test looks for as "$45.50".
        Db.Exec(Db.Buy, "INSERT INTO POItems (ItemID, PO_ID, ItemNo, Date, Description, PartNo, Account, Qty, QtyReceived, Completed, UnitPrice) " &
                "VALUES (@p0, @p1, 1, @p2, @p3, 'WG-1', '5000', 3, 0, 0, 12.5), (@p4, @p1, 2, @p2, @p5, 'GK-2', '5000', 2, 0, 0, 4)",
                Guid.NewGuid, po, Date.Today, "Widget-" & id, Guid.NewGuid, "Gasket-" & id)
        Return po
    End Function

    Private Shared Function NewVendor(name As String) As Guid
        Dim v = Guid.NewGuid
        Db.Exec(Db.Evva, "INSERT INTO Contacts (ContactID, Reference, Company, FaxNumber, ContactName, Address1, City) VALUES (@p0, @p1, @p1, '555-0199', 'Pat Doe', '9 Mill Road', 'Dayton')", v, name)
        Return v
    End Function

    Private Shared Function PageText(doc As C1PrintDocument) As String
        ' Walks pages in order and each page's items in order. It keeps only text items and joins
        ' them with line feeds, so assertions match substrings of the visible text, not layout.
        Return String.Join(vbLf, doc.Pages.SelectMany(Function(p) p.Items).Where(Function(i) i.Kind = PageItemKind.Text).Select(Function(i) i.Text))
    End Function

    ''' <summary>Queues the preview window after the windows already expected, runs act and returns the text of the previewed pages.</summary>
    Private Shared Function Previewed(ui As Ui, act As Action) As String
        ' Filled by the closure when the preview window arrives; it stays Nothing if no preview
        ' ever opens, which is why Done is asserted before returning.
        Dim text As String = Nothing
        ui.Expect(Of SSTPreview.frmPreview)(
            Sub(f)
                ' The document is read before Close, while the preview form still holds it.
                text = PageText(f.Document)
                f.Close()
            End Sub)
        act()
        ' On failure, the message joins ui.Seen with semicolons so the windows that did appear are
        ' visible.
        Assert.True(ui.Done, "windows seen: " & String.Join(";", ui.Seen))
        Return text
    End Function

    Private Shared Function Run(exe As String, args As String) As String
        ' With no shell, redirection works. Only standard output is captured; the exit code and
        ' standard error are ignored.
        Using p = Process.Start(New ProcessStartInfo(exe, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Reading to the end before WaitForExit keeps a child with large output from blocking
            ' on a full pipe, which would hang both processes.
            Dim s = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function

    Private Shared Function PdfText(file As String) As String
        ' The "-" argument makes pdftotext write to standard output. The path is quoted so names
        ' with spaces survive.
        Return Run("pdftotext", """" & file & """ -")
    End Function

    ''' <summary>Answers the Save As window like a user: file type, then the file name; returns the name it suggested.</summary>
    Private Shared Sub SaveAs(f As Form, file As String, typeName As String, ByRef suggested As String)
        ' The exact-type check drops subclasses of ComboBox, leaving only the plain boxes of the
        ' dialog.
        Dim combos = Ui.Descendants(f).OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).ToList()
        ' The non-editable list is the file type selector; the editable one is the file name box.
        Dim kind = combos.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList)
        ' FindIndex returns -1 when no entry contains typeName, and SelectedIndex -1 leaves no
        ' type selected.
        kind.SelectedIndex = kind.Items.Cast(Of Object).ToList().FindIndex(Function(o) o.ToString().Contains(typeName))
        Dim name = combos.First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
        ' Read before overwriting, so callers can check the name the program proposed.
        suggested = name.Text
        name.Text = file
        ' The Save button is matched by its exact caption.
        Ui.Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
    End Sub

    ''' <summary>A PO exported to pdf holds its number and lines; an RFQ exported to png is a picture of its page.</summary>
    <Fact>
    Public Sub ExportWritesPdfWithLinesAndPngOfThePage()
        Dim num = "EXP" & id
        NewPO(num, 1)
        ' Both outputs go to the temp folder under the document number and are deleted in Finally
        ' whether or not the asserts pass.
        Dim pdf = Path.Combine(Path.GetTempPath(), num & ".pdf"), png = Path.Combine(Path.GetTempPath(), num & ".png")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, num)
            ' Each tuple holds the button to click, the target file and the text looked for in the
            ' type list: the current document goes to pdf, the RFQ to png.
            For Each e In {Tuple.Create(frm.rbExportCurrent, pdf, "PDF"), Tuple.Create(frm.rbExportRFQ, png, "Png")}
                Dim suggested As String = ""
                Using ui As New Ui()
                    ui.Expect(Of Form)(Sub(f) SaveAs(f, e.Item2, e.Item3, suggested))
                    ui.Answer(DialogResult.OK)  ' the message that no program opens the file, where none is installed
                    e.Item1.PerformClick()
                    ' The export dialog must be the first window, before any message.
                    Assert.Equal("DialogForm: Export Purchase Document", ui.Seen(0))
                End Using
                ' For both exports the proposed file name is the bare document number.
                Assert.Equal(num, suggested)
            Next
            Dim text = PdfText(pdf)
            Assert.Contains("PURCHASE ORDER", text)
            Assert.Contains("No. " & num, text)
            Assert.Contains("Widget-" & id, text)
            Assert.Contains("Gasket-" & id, text)
            ' The document total of the two lines from NewPO.
            Assert.Contains("$45.50", text)
            Using img As New Bitmap(png)
                ' A letter page is 11 / 8.5, about 1.294 high per unit of width, inside this
                ' range.
                Assert.InRange(img.Height / img.Width, 1.25, 1.35)  ' one letter page
                ' Samples 200 points on a 20 x 10 grid. Columns step by a twentieth of the width,
                ' and rows step by a fortieth of the height, so the grid covers only the top
                ' quarter of the page. A point counts as dark when its brightness is below 0.5.
                Dim dark = Enumerable.Range(0, 200).Count(Function(i) img.GetPixel(img.Width * (i Mod 20) \ 20, img.Height * (i \ 20) \ 40).GetBrightness() < 0.5)
                ' At least one dark point shows something was drawn; at most 150 of 200 rules out
                ' a mostly black image.
                Assert.InRange(dark, 1, 150)
            End Using
        Finally
            frm.Close()
            File.Delete(pdf) : File.Delete(png)
        End Try
    End Sub

    ''' <summary>Preview shows the document; without a printer, print and quick print tell the user and leave it unprinted.</summary>
    <Fact>
    Public Sub PreviewShowsDocumentAndFailedPrintLeavesItUnprinted()
        Dim num = "PRV" & id
        ' DocType 0 yields a requisition; the other tests use DocType 1, whose output is titled
        ' PURCHASE ORDER.
        Dim po = NewPO(num, 0)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, num)
            Using ui As New Ui()
                Dim text = Previewed(ui, Sub() frm.rbPrintPreviewCurrent.PerformClick())
                Assert.Contains("PURCHASE REQUISITION", text)
                Assert.Contains("Widget-" & id, text)
            End Using
            Using ui As New Ui()
                ' Same document, previewed as an RFQ; the check uses the second line's
                ' description.
                Dim text = Previewed(ui, Sub() frm.rbPrintRFQ.PerformClick())
                Assert.Contains("REQUEST FOR QUOTATION", text)
                Assert.Contains("Gasket-" & id, text)
            End Using
            ' Quick print's message is answered OK, and the print window is then closed without
            ' printing.
            Using ui As New Ui()
                ui.Answer(DialogResult.OK)
                frm.rbQuickPrintCurrent.PerformClick()
                ui.Expect(Of Form)(Sub(f) f.Close())
                frm.rbPrintCurrent.PerformClick()
                Assert.True(ui.Done, String.Join(";", ui.Seen))
                ' Seen(0) comes from quick print and Seen(1) from print, in the order the buttons
                ' were clicked.
                Assert.Contains("Print Document", ui.Seen(0))
                Assert.EndsWith(": Print", ui.Seen(1))
            End Using
            ' The requisition flag stays 0 after both failed prints.
            Assert.False(CBool(Db.Scalar(Db.Buy, "SELECT ReqPrinted FROM Purchase WHERE UniqueID = @p0", po)))
            ' Once printed, with the setup's duplicate warning on, the question comes first and No prints nothing.
            Dim warn = Db.Scalar(Db.Buy, "SELECT WarnPrintDuplicates FROM POSetup")
            Db.Exec(Db.Buy, "UPDATE Purchase SET ReqPrinted = 1 WHERE UniqueID = @p0", po)
            Db.Exec(Db.Buy, "UPDATE POSetup SET WarnPrintDuplicates = 1")
            Try
                Using ui As New Ui()
                    ui.Answer(DialogResult.No)
                    frm.rbQuickPrintCurrent.PerformClick()
                    ' The duplicate question is the only window seen, so answering No stops before
                    ' any print attempt.
                    Assert.Equal({"MessageBoxForm: Print Purchase Document"}, ui.Seen)
                End Using
            Finally
                Db.Exec(Db.Buy, "UPDATE POSetup SET WarnPrintDuplicates = @p0", warn)
            End Try
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>The mail composer sends what the user typed.</summary>
    <Fact>
    Public Sub MailComposerSendsTypedMessage()
        Dim frm = OpenMain()
        Try
            Using sink As New SmtpSink(), ui As New Ui()
                ui.Expect(Of Form)(
                    Sub(f)
                        Dim boxes = Ui.Descendants(f).OfType(Of TextBox)().ToList()
                        ' Boxes are addressed by their order among the descendants: 0 gets the
                        ' recipient, 2 the subject, 3 the body, and 1 stays empty.
                        boxes(0).Text = "buyer@example.com" : boxes(2).Text = "Note " & id : boxes(3).Text = "Hello " & id
                        Ui.Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Send").PerformClick()
                    End Sub)
                frm.rbMailComposer.PerformClick()
                Assert.True(ui.Done, String.Join(";", ui.Seen))
                ' Exactly one message is expected from the single Send.
                Assert.True(sink.WaitFor(1))
                Assert.Contains("Subject: Note " & id, sink.Messages(0))
                Assert.Contains("Hello " & id, sink.Messages(0))
            End Using
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>The approval e-mail goes to the registry's Approval Email with the document number.</summary>
    <Fact>
    Public Sub ApprovalEmailGoesToRegistryAddress()
        Dim num = "APR" & id
        NewPO(num, 1)
        ' The address is written to the program's settings before the form opens and removed in
        ' Finally.
        SaveSetting("Maintenance Coordinator", "Purchasing", "Approval Email", "boss-" & id & "@example.com")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, num)
            Using sink As New SmtpSink()
                frm.rbSendApprovalEmail.PerformClick()
                Assert.True(sink.WaitFor(1))
                Assert.Contains("To: boss-" & id & "@example.com", sink.Messages(0))
                ' The body names the selected document's number.
                Assert.Contains("Document No: " & num, sink.Messages(0))
            End Using
        Finally
            frm.Close()
            DeleteSetting("Maintenance Coordinator", "Purchasing", "Approval Email")
        End Try
    End Sub

    ''' <summary>A new document saved, then a refresh on another document, sends one notice and marks it sent.</summary>
    <Fact>
    Public Sub NewDocumentNoticeIsSentOnceOnRefresh()
        Dim other = "NTC" & id
        NewPO(other, 1)
        ' Marks every unsent document as sent, so the document added below is the only one left
        ' waiting.
        Db.Exec(Db.Buy, "UPDATE Purchase SET SentEmail = 1 WHERE SentEmail = 0")  ' only this test's new document is waiting
        Dim frm = OpenMain()
        ' The setup row keyed by Guid.Empty holds the notice recipient; its old value is restored
        ' in Finally.
        Dim oldTo = Db.Scalar(Db.Buy, "SELECT EmailTo FROM POSetup WHERE SetupID = @p0", Guid.Empty)
        Db.Exec(Db.Buy, "UPDATE POSetup SET EmailTo = @p0 WHERE SetupID = @p1", "notice-" & id & "@example.com", Guid.Empty)
        SaveSetting("Maintenance Coordinator", "Purchasing", "New PO Email", "True")
        Try
            Using sink As New SmtpSink()
                Using ui As New Ui()
                    ' The window that Add New raises is answered No.
                    ui.Answer(DialogResult.No)
                    frm.rbDBAddNew.PerformClick()
                    Assert.True(ui.Done, String.Join(";", ui.Seen))
                End Using
                ' Key and number of the new row are read from the binding source's current row
                ' before posting moves anything.
                Dim newDoc = CType(CType(frm.bsPurchase.Current, DataRowView)("UniqueID"), Guid), newNum = CStr(CType(frm.bsPurchase.Current, DataRowView)("PONum"))
                frm.rbDBPostChanges.PerformClick()
                ' Posting alone sends nothing; the flag is still 0.
                Assert.False(CBool(Db.Scalar(Db.Buy, "SELECT SentEmail FROM Purchase WHERE UniqueID = @p0", newDoc)))
                SelectPO(frm, other)
                ' Refreshing while another document is selected triggers the notice for the
                ' waiting one.
                frm.rbRefresh.PerformClick()
                Assert.True(sink.WaitFor(1))
                ' A second refresh must not send again. The sleep and DoEvents give any extra
                ' message time to arrive before the count is checked.
                frm.rbRefresh.PerformClick()
                Threading.Thread.Sleep(500) : Application.DoEvents()
                Assert.Equal(1, sink.Messages.Count)
                Assert.Contains("notice-" & id & "@example.com", sink.Messages(0))
                Assert.Contains("Document No: " & newNum, sink.Messages(0))
                ' The flag is set once the notice has gone out, which is what stops the second
                ' send.
                Assert.True(CBool(Db.Scalar(Db.Buy, "SELECT SentEmail FROM Purchase WHERE UniqueID = @p0", newDoc)))
            End Using
        Finally
            frm.Close()
            DeleteSetting("Maintenance Coordinator", "Purchasing", "New PO Email")
            Db.Exec(Db.Buy, "UPDATE POSetup SET EmailTo = @p0 WHERE SetupID = @p1", oldTo, Guid.Empty)
        End Try
    End Sub

    ''' <summary>The envelope preview carries the picked vendor's address and the company's return address.</summary>
    <Fact>
    Public Sub EnvelopePreviewShowsVendorAndReturnAddress()
        Dim v = NewVendor("ENV-" & id)
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ' BeginInvoke posts the clicks to the message queue, so they run after this
                ' callback returns and the dialog is running.
                ui.Expect(Of frmPrintEnvelope)(
                    Sub(f) f.BeginInvoke(Sub()
                                             ' The vendor button raises the lookup queued next,
                                             ' which picks the new contact by its Guid key;
                                             ' Preview then opens the window that Previewed
                                             ' expects.
                                             f.btnSelectVendor.PerformClick()
                                             f.btnPreview.PerformClick()
                                             f.btnCancel.PerformClick()
                                         End Sub))
                ' Queued after the envelope dialog and before the preview window that Previewed
                ' adds.
                ui.Expect(Of SuiteDialogs.LookupForm)(
                    Sub(f)
                        f.SelectKey(v.ToString()) : f.PressOK()
                    End Sub)
                Dim text = Previewed(ui, Sub() frm.rbPrintEnvelope.PerformClick())
                Assert.Contains("ENV-" & id, text)
                Assert.Contains("9 Mill Road", text)
                Assert.Contains("Acme Plant Services", text)
                Assert.Contains("Springfield, IL 62701", text)  ' the whole return address
            End Using
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>The fax cover sheet is addressed to the current document's vendor and names the document.</summary>
    <Fact>
    Public Sub FaxCoverPreviewShowsCurrentVendor()
        Dim num = "FAX" & id
        ' The new vendor's key is stored on the document, so the cover sheet takes its name and
        ' fax number from it.
        NewPO(num, 1, NewVendor("FAXV-" & id))
        Dim frm = OpenMain()
        Try
            SelectPO(frm, num)
            Using ui As New Ui()
                ui.Expect(Of frmFaxCover)(
                    Sub(f) f.BeginInvoke(Sub()
                                             f.btnPreview.PerformClick()
                                             f.btnCancel.PerformClick()
                                         End Sub))
                Dim text = Previewed(ui, Sub() frm.rbFaxCoverSheet.PerformClick())
                Assert.Contains("FAX", text)
                Assert.Contains("FAXV-" & id, text)
                ' The fax number inserted by NewVendor.
                Assert.Contains("555-0199", text)
                Assert.Contains("Purchase Document " & num, text)
            End Using
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Runs a report item whose options are answered by answer, then a title, and returns the previewed text.</summary>
    Private Shared Function Report(Of T As Form)(item As DevExpress.XtraBars.BarButtonItem, answer As Action(Of T), title As String) As String
        Using ui As New Ui()
            ' Reports without an options dialog pass Nothing and queue no handler for it.
            If answer IsNot Nothing Then ui.Expect(answer)
            If title IsNot Nothing Then ui.Type(title)
            ' The preview is queued last, after the options dialog and the title.
            Return Previewed(ui, Sub() item.PerformClick())
        End Using
    End Function

    ''' <summary>Each report's preview lists the rows put in.</summary>
    <Fact>
    Public Sub ReportsListTheRowsPutIn()
        Dim v = NewVendor("RPT-" & id)
        Dim num = "RPT" & id, recent = "NEW" & id
        Dim po = NewPO(num, 1, v)
        ' A second document for the same vendor, moved to today's order date, so aging reports
        ' leave it out while the 40-day-old one qualifies.
        Db.Exec(Db.Buy, "UPDATE Purchase SET DateOrdered = @p0 WHERE UniqueID = @p1", Date.Today, NewPO(recent, 1, v))
        ' The first line is fully received (3 of 3) today, so the received report lists Widget but
        ' not Gasket.
        Db.Exec(Db.Buy, "UPDATE POItems SET QtyReceived = 3, DateReceived = @p0 WHERE PO_ID = @p1 AND ItemNo = 1", Date.Today, po)
        Dim frm = OpenMain()
        Try
            ' Checking all dates keeps the test independent of the order and item dates.
            Dim allDates As Action(Of frmPOWizard) = Sub(f)
                               f.ckAllDates.Checked = True
                               f.btnAccept.PerformClick()
                           End Sub
            ' Report wizard, grouped by vendor (index 1)
            Dim text = Report(Of frmPOWizard)(frm.rbReporWizard,
                Sub(f)
                    f.cboSortBy.SelectedIndex = 1
                    allDates(f)
                End Sub, "Wizard " & id)
            Assert.Contains("Wizard " & id, text)
            Assert.Contains(num, text)
            Assert.Contains("RPT-" & id, text)
            ' Back orders 30 days: only the document ordered 40 days ago
            text = Report(Of Form)(frm.rbRptAging30, Nothing, Nothing)
            Assert.Contains("Back Orders Report", text)
            Assert.Contains(num, text)
            Assert.DoesNotContain(recent, text)
            ' Purchased items and received items, the dialog's own range (today)
            Dim accept As Action(Of frmPOItemsRpt) = Sub(f) f.btnAccept.PerformClick()
            ' The type argument is inferred from accept as frmPOItemsRpt.
            text = Report(frm.rbPurchaseItemsReport, accept, Nothing)
            Assert.Contains("Purchased Items Report", text)
            Assert.Contains("Widget-" & id, text)
            Assert.Contains("Gasket-" & id, text)
            text = Report(frm.rbReceivingReport, accept, Nothing)
            Assert.Contains("Received Items Report", text)
            Assert.Contains("Widget-" & id, text)
            ' Gasket has nothing received yet, so it is absent.
            Assert.DoesNotContain("Gasket-" & id, text)
            ' Purchasing-receiving
            text = Report(Of frmPOWizard)(frm.rbRptBuyReceive, allDates, "BuyRcv " & id)
            Assert.Contains("BuyRcv " & id, text)
            Assert.Contains("Gasket-" & id, text)
            ' Vendor report: the picked vendor's documents
            Using ui As New Ui()
                ' Deferred clicks as in the envelope test: pick the vendor, then accept.
                ui.Expect(Of frmVendorsRpt)(
                    Sub(f) f.BeginInvoke(Sub()
                                             f.btnSelectVendor.PerformClick()
                                             f.btnAccept.PerformClick()
                                         End Sub))
                ui.Expect(Of SuiteDialogs.LookupForm)(
                    Sub(f)
                        f.SelectKey(v.ToString()) : f.PressOK()
                    End Sub)
                ' The title is queued after the lookup and before the preview.
                ui.Type("Vendor " & id)
                text = Previewed(ui, Sub() frm.rbVendorRpt.PerformClick())
            End Using
            Assert.Contains(num, text)
            ' Both documents belong to the picked vendor, whatever their order dates.
            Assert.Contains(recent, text)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Puts first on PATH a stand-in xdg-open that writes the path it is given to a log, runs act with a
    ''' function that waits for that path, then restores PATH.</summary>
    Private Sub WithOpener(act As Action(Of String, Func(Of String)))
        ' The folder name carries the test's id, and the log sits inside the folder, so one
        ' recursive delete removes both.
        Dim bin = Path.Combine(Path.GetTempPath(), "opener-" & id), log = Path.Combine(bin, "opened.txt")
        Directory.CreateDirectory(bin)
        ' A two-line shell script that writes its first argument into the log, overwriting any
        ' earlier content.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & log & """" & vbLf)
        ' Without the execute bit, the search of PATH would skip the script.
        Run("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """")
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' Colon is the POSIX PATH separator. Putting the folder first makes this script win over
        ' any installed xdg-open.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            act(bin, Function()
                         ' Polls for up to 10 seconds, pumping messages every 50 ms so the form
                         ' can run its handler. If the log never appears, ReadAllText throws
                         ' FileNotFoundException, which fails the test.
                         Dim until = Now.AddSeconds(10)
                         While Not File.Exists(log) And Now < until
                             Application.DoEvents() : Threading.Thread.Sleep(50)
                         End While
                         Return File.ReadAllText(log).Trim()
                     End Function)
        Finally
            ' Restored before the folder is deleted, whatever the outcome.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(bin, True)
        End Try
    End Sub

    ''' <summary>F1's handler finds the help file and hands it to the system's opener (xdg-open).</summary>
    <Fact>
    Public Sub HelpOpensTheHelpFile()
        WithOpener(Sub(bin, opened)
                       Dim frm = OpenMain()
                       Try
                           Using ui As New Ui()
                               ui.Answer(DialogResult.OK)  ' a "could not be found" message would be answered, and fail the test
                               frm.rbHelp.PerformClick()
                               ' Blocks until the script has logged the path it was given.
                               Dim file = opened()
                               ' No message appeared, so the help file was found.
                               Assert.Empty(ui.Seen)
                               Assert.EndsWith("HelpFiles/Purchasing and Receiving.pdf", file)
                               ' "%PDF" is the signature that begins every pdf file.
                               Assert.StartsWith("%PDF", IO.File.ReadAllText(file))
                           End Using
                       Finally
                           frm.Close()
                       End Try
                   End Sub)
    End Sub

    ''' <summary>Copy puts the focused editor's selection on the clipboard; cut also removes it.</summary>
    <Fact>
    Public Sub ClipboardCopyAndCutTheFocusedSelection()
        Dim frm = OpenMain()
        Try
            ' The plain TextBox inside the barcode find control is the editor used.
            Dim box = Ui.Descendants(frm.txtBarcodeFind).OfType(Of TextBox)().First()
            ' The form is activated and the box focused so the handlers find it as the focused
            ' editor.
            frm.Activate()
            box.Select()
            box.Text = "COPY" & id & "CUT"
            ' Selects "COPY" plus the 6-character id: 4 + 6 = 10 characters from 0.
            box.Select(0, 4 + id.Length)
            frm.rbClipCopy.PerformClick()
            Assert.Equal("COPY" & id, Clipboard.GetText())
            ' The last 3 characters, "CUT", start right after the first 10.
            box.Select(4 + id.Length, 3)
            frm.rbClipCut.PerformClick()
            Assert.Equal("CUT", Clipboard.GetText())
            ' Cut removed only the selection, leaving the copied part.
            Assert.Equal("COPY" & id, box.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>The exported file is handed to the system's opener (xdg-open), as F1 hands the help file.</summary>
    <Fact>
    Public Sub ExportOpensTheFileWithXdgOpen()
        Dim num = "XDG" & id
        NewPO(num, 1)
        WithOpener(Sub(bin, opened)
                       ' The pdf sits inside the opener folder and is removed with it.
                       Dim pdf = Path.Combine(bin, num & ".pdf")
                       Dim frm = OpenMain()
                       Try
                           SelectPO(frm, num)
                           Using ui As New Ui()
                               ui.Expect(Of Form)(Sub(f) SaveAs(f, pdf, "PDF", ""))
                               frm.rbExportCurrent.PerformClick()
                               ' The opener receives exactly the saved path.
                               Assert.Equal(pdf, opened())
                               ' Only the export dialog appeared, with no message about opening
                               ' the file.
                               Assert.Equal({"DialogForm: Export Purchase Document"}, ui.Seen)
                           End Using
                       Finally
                           frm.Close()
                       End Try
                   End Sub)
    End Sub

    ''' <summary>A comment typed on a document whose notice has gone out is saved.</summary>
    <Fact>
    Public Sub CommentOnNotifiedDocumentIsSaved()
        Dim num = "ZCM" & id
        Dim po = NewPO(num, 1)
        ' Everything else is marked sent; this document alone is left unsent, with its own MailTo
        ' address.
        Db.Exec(Db.Buy, "UPDATE Purchase SET SentEmail = 1 WHERE SentEmail = 0")
        Db.Exec(Db.Buy, "UPDATE Purchase SET SentEmail = 0, MailTo = @p1 WHERE UniqueID = @p0", po, "notice-" & id & "@example.com")
        SaveSetting("Maintenance Coordinator", "Purchasing", "New PO Email", "True")
        Dim frm As frmMainPurchase = Nothing
        Try
            Using sink As New SmtpSink(), ui As New Ui()
                ' The form is opened inside the sink's scope because opening it sends the waiting
                ' notice.
                frm = OpenMain()
                ' The notice goes out on opening, before any edit.
                Assert.True(sink.WaitFor(1))
                Assert.Contains("Document No: " & num, sink.Messages(0))
                SelectPO(frm, num)
                ui.Expect(Of frmComments)(Sub(f)
                                              f.txtComments.Text = "Comment " & id
                                              f.btnOK.PerformClick()
                                          End Sub)
                frm.rbPOComments.PerformClick()
                ' Posting after the comments dialog closes writes the comment to the database.
                frm.rbDBPostChanges.PerformClick()
                Assert.True(ui.Done, String.Join(";", ui.Seen))
            End Using
            ' The comment reached the row even though its notice had already gone out.
            Assert.Equal("Comment " & id, Db.Scalar(Db.Buy, "SELECT Comments FROM Purchase WHERE UniqueID = @p0", po))
        Finally
            If frm IsNot Nothing Then frm.Close()
            DeleteSetting("Maintenance Coordinator", "Purchasing", "New PO Email")
        End Try
    End Sub

    ''' <summary>Holds the finalizer thread until Gate is set, so no collection closes a file the program left open.</summary>
    Private Class FinalizerHold
        ''' <summary>
        ''' Gate holds the finalizer thread until it is set; Holding reports that the thread has
        ''' entered Finalize.
        ''' </summary>
        Public Shared ReadOnly Gate As New Threading.ManualResetEvent(False), Holding As New Threading.ManualResetEvent(False)
        ''' <summary>
        ''' The first instance finalized blocks the single finalizer thread, so no other finalizer
        ''' can run after it.
        ''' </summary>
        Protected Overrides Sub Finalize()
            Holding.Set()
            Gate.WaitOne()
        End Sub
    End Class

    ''' <summary>Mailing the PO opens the composer with the PDF attached; Send delivers it with the attachment,
    ''' also the second time, with no collection between the two.</summary>
    <Fact>
    Public Sub MailPurchaseOrderTwiceSendsPdfAttachmentBothTimes()
        Dim num = "MPO" & id
        NewPO(num, 1)
        Dim frm = OpenMain()
        Do
            ' Creates unreachable instances and collects again until one finalizer has started,
            ' checking every 200 ms.
            For i = 1 To 10 : Dim hold As New FinalizerHold : Next
            GC.Collect()
        Loop Until FinalizerHold.Holding.WaitOne(200)
        Try
            SelectPO(frm, num)
            Using sink As New SmtpSink(), ui As New Ui()
                For i = 1 To 2
                    ui.Expect(Of Form)(
                        Sub(f)
                            ' Only the composer is filled in and sent; any other window stays in
                            ' Seen and fails the equality check below.
                            If f.Text <> "New Message" Then Exit Sub  ' another window (an error) fails the test below
                            Ui.Descendants(f).OfType(Of TextBox)().First().Text = "vendor-" & id & "@example.com"
                            Ui.Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Send").PerformClick()
                        End Sub)
                    frm.rbMailPurchaseOrder.PerformClick()
                Next
                ' Released before pdftotext runs and again in Finally, so the thread is never left
                ' blocked.
                FinalizerHold.Gate.Set()  ' pdftotext below needs the finalizer thread
                ' Both clicks opened the composer and nothing else.
                Assert.Equal({"frmComposer: New Message", "frmComposer: New Message"}, ui.Seen)
                Assert.True(sink.WaitFor(2))
                Dim file = Path.Combine(Path.GetTempPath(), "mail-" & id & ".pdf")
                For Each msg In sink.Messages
                    Assert.Contains("vendor-" & id & "@example.com", msg)
                    Assert.Contains("Subject: New Purchase Order", msg)
                    ' Finds the part named PODoc.pdf, with or without quotes, skips its headers to
                    ' the first blank line, and captures the base64 body that follows.
                    Dim m = Regex.Match(msg, "name=""?PODoc\.pdf""?.*?\r?\n\r?\n(?<b>[A-Za-z0-9+/=\r\n]+)", RegexOptions.Singleline)
                    Assert.True(m.Success, msg)
                    ' Line breaks are stripped before decoding, and the bytes are written to one
                    ' file, reused for each message.
                    IO.File.WriteAllBytes(file, Convert.FromBase64String(Regex.Replace(m.Groups("b").Value, "\s", "")))
                    ' Each attachment is a readable pdf holding the first line's description.
                    Assert.Contains("Widget-" & id, PdfText(file))
                Next
                IO.File.Delete(file)
            End Using
        Finally
            FinalizerHold.Gate.Set()
            frm.Close()
        End Try
    End Sub
End Class
