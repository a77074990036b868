''' <summary>Reads and writes the two databases the way the tests check results: plain parameterized SQL.</summary>
Public Module Db
    ''' <summary>
    ''' The connection strings come from the program's own settings, so the checks read the same
    ''' databases the form uses.
    ''' </summary>
    Public Function Buy() As String
        Return ElleRia.My.MySettings.Default.MCBuyConnectionString
    End Function

    Public Function Evva() As String
        Return ElleRia.My.MySettings.Default.EvvaRixConnectionString
    End Function

    Public Function Exec(conn As String, sql As String, ParamArray values() As Object) As Integer
        Using cn As New SqlConnection(conn), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            cn.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query returns no rows.
    ''' </summary>
    Public Function Scalar(conn As String, sql As String, ParamArray values() As Object) As Object
        Using cn As New SqlConnection(conn), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
