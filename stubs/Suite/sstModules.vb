' Stand-in for the suite library sstModules: a user's rights in a module, read from the main
' database's Users table. Users.SLevels holds one entry per module, "<module>=<flags>", separated
' by ";" or new lines (e.g. "mod_Purchase=11111111111111111111"); a flag is "1" (allowed) or "0".
Imports System.Configuration
Imports System.Data.SqlClient

Namespace sstModules

    Public Class clsModules

        Public Enum ModuleNo
            mod_Purchase
        End Enum

        ''' <summary>The user's flag string for the module (20 characters, "0" for a module not listed).
        ''' An unknown user raises an error. conn: the main database; "" takes the module's configured one.</summary>
        Public Function GetModuleRights(ByVal userGuid As String, ByVal modNo As ModuleNo, ByVal conn As String) As String
            If Trim(conn) = "" Then
                Dim cs As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("ElleRia.My.MySettings.EvvaRixConnectionString")
                If cs Is Nothing Then Throw New ConfigurationErrorsException("The main database connection is not configured.")
                conn = cs.ConnectionString
            End If
            Dim uid As Guid
            If Not Guid.TryParse(Trim(userGuid), uid) Then Throw New ArgumentException("Unknown user: " & userGuid)

            Dim levels As Object
            Using cn As New SqlConnection(conn), cmd As New SqlCommand("SELECT SLevels FROM Users WHERE UserID = @UserID", cn)
                cmd.Parameters.AddWithValue("@UserID", uid)
                cn.Open()
                levels = cmd.ExecuteScalar()
            End Using
            If levels Is Nothing Then Throw New ApplicationException("Unknown user: " & userGuid & ". The user has no account in the main database.")

            For Each entry As String In levels.ToString.Split(New Char() {";"c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                Dim p As Integer = entry.IndexOf("="c)
                If p > 0 AndAlso String.Equals(entry.Substring(0, p).Trim, modNo.ToString, StringComparison.OrdinalIgnoreCase) Then
                    Return entry.Substring(p + 1).Trim.PadRight(20, "0"c)
                End If
            Next
            Return StrDup(20, "0")
        End Function

    End Class

End Namespace
