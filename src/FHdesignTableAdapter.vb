Imports Mono.Data.Sqlite

Namespace DSTableAdapters

    ''' <summary>
    ''' Loads and stores DS.FHdesign. The database is SQLite through Mono.Data.Sqlite: VeldaBex.db
    ''' beside the program, its table made by FHdesign.sql where it is missing.
    ''' </summary>
    Public Class FHdesignTableAdapter
        Private ReadOnly Adapter As SqliteDataAdapter

        Public Sub New()
            Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
            Dim Connection As New SqliteConnection("Data Source=" & IO.Path.Combine(Folder, "VeldaBex.db"))
            Adapter = New SqliteDataAdapter("SELECT * FROM FHdesign", Connection)
            ' The builder gives the adapter its INSERT, UPDATE and DELETE commands.
            Dim Builder As New SqliteCommandBuilder(Adapter)
            Connection.Open()
            Using Schema As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(Folder, "FHdesign.sql")), Connection)
                Schema.ExecuteNonQuery()
            End Using
            Connection.Close()
        End Sub

        ''' <summary>Clears the table, then loads every stored head into it.</summary>
        Public Function Fill(ByVal Table As DataTable) As Integer
            Table.Clear()
            Return Adapter.Fill(Table)
        End Function

        ''' <summary>Stores the table's added, changed and deleted rows.</summary>
        Public Function Update(ByVal Table As DataTable) As Integer
            Return Adapter.Update(Table)
        End Function
    End Class

End Namespace
