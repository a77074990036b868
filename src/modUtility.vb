Imports System.IO
Imports System.Net.Mail

Module modUtility

    '- Temp folder without a trailing separator (callers append "\PODoc.pdf")
    Public Function TempPath() As String
        Return Path.GetTempPath().TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
    End Function

    '- Folder of the program without a trailing separator (callers append "\HelpFiles\...")
    Public Function AppPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
    End Function

    '- A path written with "\" as the local file system spells it
    Public Function LocalPath(ByVal FileName As String) As String
        If Path.DirectorySeparatorChar = "/"c And Not FileName.Contains("://") Then Return FileName.Replace("\"c, "/"c)
        Return FileName
    End Function

    '- Opens a file or web address with the program the system associates with it
    Public Sub LaunchApp(ByVal FilePath As String)
        Dim sPath As String = LocalPath(Trim(FilePath))
        Try
            If sPath = "" Then Exit Sub
            If Not sPath.Contains("://") And Not File.Exists(sPath) And Not Directory.Exists(sPath) Then
                MessageBox.Show("The file could not be found:" & vbNewLine & sPath, "Open File", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Path.DirectorySeparatorChar = "/"c Then
                Process.Start(New ProcessStartInfo("xdg-open", """" & sPath.Replace("""", "\""") & """") With {.UseShellExecute = False})
            Else
                Process.Start(New ProcessStartInfo(sPath) With {.UseShellExecute = True})
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbNewLine & sPath, "Open File", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '- Clipboard on the control that has the focus: 1 = cut, 2 = copy
    Public Sub ClipEdit(ByVal oControl As Control, ByVal Action As Integer)
        Try
            ' Go down to the innermost focused control (editors hosted in containers).
            While TypeOf oControl Is ContainerControl AndAlso Not CType(oControl, ContainerControl).ActiveControl Is Nothing
                oControl = CType(oControl, ContainerControl).ActiveControl
            End While
            If oControl Is Nothing Then Exit Sub
            If TypeOf oControl Is TextBoxBase Then
                Dim tb As TextBoxBase = oControl
                If Action = 1 Then tb.Cut() Else tb.Copy()
            ElseIf TypeOf oControl Is ComboBox Then
                Dim cb As ComboBox = oControl
                If cb.SelectedText <> "" Then Clipboard.SetText(cb.SelectedText)
                If Action = 1 And cb.SelectedText <> "" Then cb.SelectedText = ""
            Else
                ' Other editors: the selected text if they have one, else the whole text
                Dim sText As String = ""
                Try
                    sText = CObj(oControl).SelectedText
                Catch
                    sText = oControl.Text
                End Try
                If sText <> "" Then Clipboard.SetText(sText)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Clipboard", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '- Sends a mail by SMTP (host and port from the config file's mailSettings); True when sent
    Public Function SendEmailMessage(ByVal MsgFrom As String, ByVal MsgTo As String, ByVal MsgText As String, ByVal MsgSubject As String, ByVal Attachment As String) As Boolean
        Try
            Using oMsg As New MailMessage, oSmtp As New SmtpClient
                If Trim(MsgFrom) <> "" Then oMsg.From = New MailAddress(Trim(MsgFrom))
                For Each sAddr As String In Split(Replace(MsgTo, ",", ";"), ";")
                    If Trim(sAddr) <> "" Then oMsg.To.Add(Trim(sAddr))
                Next
                oMsg.Subject = Replace(Replace(MsgSubject, vbCr, " "), vbLf, " ")
                oMsg.Body = MsgText
                If Trim(Attachment) <> "" Then oMsg.Attachments.Add(New Attachment(LocalPath(Trim(Attachment))))
                Try
                    oSmtp.Send(oMsg)
                Finally
                    oMsg.Attachments.Dispose() ' under Mono, disposing the message leaves its attachments' files open
                End Try
            End Using
            Return True
        Catch ex As Exception
            Debug.WriteLine("SendEmailMessage: " & ex.Message)
            Return False
        End Try
    End Function

End Module
