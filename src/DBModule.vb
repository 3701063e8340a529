''' <summary>
''' Runs the SQL that MainForm puts together against the server named by the SalePackingDB
''' connection string in App.config.
''' </summary>
Module DBModule
    ''' <summary>
    ''' Every value of the last query, row after row in SELECT order. A NULL is an empty string.
    ''' </summary>
    Public sqlDataQuery() As String

    ''' <summary>
    ''' Runs a query into sqlDataQuery. It returns True when the query ran, False when it failed.
    ''' </summary>
    Public Function DBQueryReader(sql As String) As Boolean
        Try
            Dim values As New List(Of String)
            Using conn As New MySqlConnection(ConnectionString()), cmd As New MySqlCommand(sql, conn)
                conn.Open()
                Using reader As MySqlDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        For i = 0 To reader.FieldCount - 1
                            values.Add(Convert.ToString(reader(i)))
                        Next
                    End While
                End Using
            End Using
            sqlDataQuery = values.ToArray()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a statement. It returns True when the statement ran, False when it failed.
    ''' </summary>
    Public Function DBCommand(sql As String) As Boolean
        Try
            Using conn As New MySqlConnection(ConnectionString()), cmd As New MySqlCommand(sql, conn)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function ConnectionString() As String
        Return Configuration.ConfigurationManager.ConnectionStrings("SalePackingDB").ConnectionString
    End Function
End Module
