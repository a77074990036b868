' Stand-in for the suite's SSTMail library: a mail composer and a silent sender. Mail goes out by SMTP
' through System.Net.Mail; host, port and sender come from the program's config file
' (<system.net><mailSettings><smtp from=...><network host=... port=.../>).
Imports System.Net.Mail

Namespace SSTMail

    Public Class clsMail

        ''' <summary>Opens the mail window filled with the given values; the user edits and sends. Returns 1 when sent.</summary>
        Public Function ShowComposer(ByVal conn As String, ByVal mailTo As String, ByVal subject As String, ByVal body As String, ByVal attachment As String) As Integer
            Using f As New frmComposer
                f.txtTo.Text = mailTo
                f.txtSubject.Text = subject
                f.txtBody.Text = body
                If Trim(attachment) <> "" Then f.lstAttach.Items.Add(attachment)
                Return If(f.ShowDialog() = DialogResult.OK, 1, 0)
            End Using
        End Function

        ''' <summary>Sends without a window. Returns 1 when the SMTP server took the message, 0 otherwise.</summary>
        Public Function sendMail(ByVal conn As String, ByVal sendTo As String, ByVal subject As String, ByVal body As String, ByVal attachment As String, ByVal copyTo As String) As Integer
            Try
                Send(sendTo, copyTo, subject, body, If(Trim(attachment) = "", New String() {}, New String() {attachment}))
                Return 1
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Send Mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0
            End Try
        End Function

        ''' <summary>Addresses may be separated by ";" or ",". The sender is the config file's smtp from.</summary>
        Public Shared Sub Send(ByVal sendTo As String, ByVal copyTo As String, ByVal subject As String, ByVal body As String, ByVal attachments As IEnumerable(Of String))
            Using msg As New MailMessage, smtp As New SmtpClient
                For Each a In Split(Replace(sendTo, ",", ";"), ";")
                    If Trim(a) <> "" Then msg.To.Add(Trim(a))
                Next
                For Each a In Split(Replace(If(copyTo, ""), ",", ";"), ";")
                    If Trim(a) <> "" Then msg.CC.Add(Trim(a))
                Next
                If msg.To.Count = 0 Then Throw New ArgumentException("Enter at least one recipient.")
                If msg.From Is Nothing Then
                    Dim cfg = TryCast(Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp"), Net.Configuration.SmtpSection)
                    If cfg IsNot Nothing AndAlso Trim(cfg.From) <> "" Then msg.From = New MailAddress(cfg.From)
                End If
                msg.Subject = subject
                msg.Body = body
                For Each f In attachments
                    If IO.Path.DirectorySeparatorChar = "/"c Then f = f.Replace("\"c, "/"c)
                    msg.Attachments.Add(New Attachment(f))
                Next
                Try
                    smtp.Send(msg)
                Finally
                    msg.Attachments.Dispose() ' under Mono, disposing the message leaves its attachments' files open
                End Try
            End Using
        End Sub
    End Class

    Friend Class frmComposer
        Inherits Form
        Friend txtTo As New TextBox, txtCc As New TextBox, txtSubject As New TextBox
        Friend txtBody As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True}
        Friend lstAttach As New ListBox

        Public Sub New()
            Text = "New Message"
            Size = New Size(640, 520)
            StartPosition = FormStartPosition.CenterScreen
            Dim y As Integer = 10
            For Each pair In New Object() {"To:", txtTo, "Cc:", txtCc, "Subject:", txtSubject}
                If TypeOf pair Is String Then
                    Controls.Add(New Label With {.Text = pair, .Location = New Point(10, y + 3), .AutoSize = True})
                Else
                    pair.SetBounds(80, y, 530, 22) : pair.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                    Controls.Add(pair) : y += 30
                End If
            Next
            txtBody.SetBounds(10, y, 600, 270)
            txtBody.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top Or AnchorStyles.Bottom
            Controls.Add(txtBody)
            Controls.Add(New Label With {.Text = "Attachments:", .Location = New Point(10, 390), .AutoSize = True, .Anchor = AnchorStyles.Left Or AnchorStyles.Bottom})
            lstAttach.SetBounds(100, 388, 340, 50)
            lstAttach.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
            Controls.Add(lstAttach)
            AddButton("Attach...", 450, 388, AddressOf AttachClick)
            AddButton("Remove", 530, 388, Sub() If lstAttach.SelectedIndex >= 0 Then lstAttach.Items.RemoveAt(lstAttach.SelectedIndex))
            AddButton("Send", 450, 445, AddressOf SendClick)
            AcceptButton = Nothing
            CancelButton = AddButton("Cancel", 530, 445, Sub() DialogResult = DialogResult.Cancel)
        End Sub

        Private Function AddButton(ByVal caption As String, ByVal x As Integer, ByVal y As Integer, ByVal click As EventHandler) As Button
            Dim b As New Button With {.Text = caption, .Location = New Point(x, y), .Size = New Size(75, 25), .Anchor = AnchorStyles.Right Or AnchorStyles.Bottom}
            AddHandler b.Click, click
            Controls.Add(b)
            Return b
        End Function

        Private Sub AttachClick(ByVal sender As Object, ByVal e As EventArgs)
            Using dlg As New OpenFileDialog
                If dlg.ShowDialog(Me) = DialogResult.OK Then lstAttach.Items.Add(dlg.FileName)
            End Using
        End Sub

        Private Sub SendClick(ByVal sender As Object, ByVal e As EventArgs)
            Me.Cursor = Cursors.WaitCursor
            Try
                clsMail.Send(txtTo.Text, txtCc.Text, txtSubject.Text, txtBody.Text, lstAttach.Items.Cast(Of String)())
                DialogResult = DialogResult.OK
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Send Mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Me.Cursor = Cursors.Default
        End Sub
    End Class

End Namespace
