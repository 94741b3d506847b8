Namespace Cylaza.Sysatro.CAS.Domain
    Public Class BillRefundBLL

        ''' <summary>
        ''' The database's current date as dd/MM/yyyy.
        ''' </summary>
        Public Function GetDate() As String
            ' Each call opens a new connection from the CAS connection string, and the Using
            ' blocks close it even when the query throws.
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
                connection.Open()
                Using command As New NpgsqlCommand("select to_char(current_date, 'DD/MM/YYYY')", connection)
                    ' The date comes from the database server's clock, not the web server's.
                    Return CStr(command.ExecuteScalar())
                End Using
            End Using
        End Function

    End Class
End Namespace
