Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Net.Configuration

Public Module POData
    Public connMain As String = My.Settings.EvvaRixConnectionString '- Main (EvvaRix) database, set again by GetMCSet

    '- Loads the connection strings and the mail sender from the settings
    Public Sub GetMCSet()
        connMain = MainConnect()
        Try
            Dim smtp As SmtpSection = CType(ConfigurationManager.GetSection("system.net/mailSettings/smtp"), SmtpSection)
            If Not smtp Is Nothing AndAlso Not smtp.From Is Nothing Then MailFrom = smtp.From
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Load Settings", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    '- Main (EvvaRix) database: contacts, employees, inventory, settings
    Public Function MainConnect() As String
        Return My.Settings.EvvaRixConnectionString
    End Function

    '- Purchasing (MCBuy) database: purchase docs, items, setup, pick lists
    Public Function POConnect() As String
        Return My.Settings.MCBuyConnectionString
    End Function

    '- An open reader on the purchasing database; closing the reader closes its connection
    Public Function PODataReader(ByVal strSQL As String) As SqlDataReader
        Dim POConnection As New SqlConnection(POConnect)
        Dim POCommand As New SqlCommand(strSQL, POConnection)
        Try
            POConnection.Open()
            Return POCommand.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            POConnection.Close()
            Throw
        End Try
    End Function

    '- Deletes a purchase doc with its items, attachments and user fields
    Public Sub DeleteRecord(ByVal POGuid As Guid)
        Dim POConnection As New SqlConnection(POConnect)
        Dim strSQL() As String = {"DELETE FROM POItems WHERE PO_ID = @UniqueID_del", _
                                  "DELETE FROM Attachments WHERE ParentID = @UniqueID_del", _
                                  "DELETE FROM Special WHERE ParentUID = @UniqueID_del", _
                                  "DELETE FROM Purchase WHERE UniqueID = @UniqueID_del"}
        Try
            POConnection.Open()
            For Each sSql As String In strSQL
                Dim DelCommand As New SqlCommand(sSql, POConnection)
                DelCommand.Parameters.Add("@UniqueID_del", SqlDbType.UniqueIdentifier).Value = POGuid
                DelCommand.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            POConnection.Close()
        End Try
    End Sub

    '- Deletes one attachment record (the linked file stays)
    Public Sub DeleteAttachment(ByVal AttachGuid As Guid)
        Dim POConnection As New SqlConnection(POConnect)
        Dim DelCommand As New SqlCommand("DELETE FROM Attachments WHERE AttachID = @AttachID_del", POConnection)
        DelCommand.Parameters.Add("@AttachID_del", SqlDbType.UniqueIdentifier).Value = AttachGuid
        Try
            POConnection.Open()
            DelCommand.ExecuteNonQuery()
        Finally
            POConnection.Close()
        End Try
    End Sub
End Module
