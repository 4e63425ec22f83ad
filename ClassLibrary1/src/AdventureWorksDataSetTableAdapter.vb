Namespace AdventureWorksDataSetTableAdapters

    '''<summary>
    '''Fills AdventureWorksDataSetTable from the database named by the connection string
    '''AdventureWorksConnectionString in the host program's configuration (PostgreSQL, through Npgsql).
    '''</summary>
    Public Class AdventureWorksDataSetTableAdapter

        ''' <summary>
        ''' Column names are double-quoted so PostgreSQL keeps their mixed case, while the unquoted
        ''' table name is folded to lower case; ordering by AddressID gives the stable row order
        ''' that callers index by position.
        ''' </summary>
        Private Const SelectCommandText As String =
            "SELECT ""AddressID"", ""AddressLine2"", ""City"", ""ProductID"", ""ProductNumber"", ""Color"", ""Name"", " &
            """SalesPersonID"", ""TerritoryID"", ""Bonus"", ""ModifiedDate"" FROM AdventureWorksDataSetTable ORDER BY ""AddressID"""

        ''' <summary>
        ''' Defaults to True, so a repeated Fill replaces the rows instead of appending to them.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As AdventureWorksDataSet.AdventureWorksDataSetTableDataTable) As Integer
            ' Read on every call; if the name is missing from configuration, the lookup yields
            ' Nothing and reading ConnectionString throws.
            Dim connectionString As String = System.Configuration.ConfigurationManager.ConnectionStrings("AdventureWorksConnectionString").ConnectionString
            Using connection As New Npgsql.NpgsqlConnection(connectionString)
                Using adapter As New Npgsql.NpgsqlDataAdapter(SelectCommandText, connection)
                    If Me.ClearBeforeFill Then
                        ' The table is cleared before the query runs, so a failing query leaves it
                        ' empty.
                        dataTable.Clear()
                    End If
                    ' Returns the number of rows this fill added or refreshed, which differs from
                    ' the table's Count when older rows were kept.
                    Return adapter.Fill(dataTable)
                End Using
            End Using
        End Function
    End Class
End Namespace
