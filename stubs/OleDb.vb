' Stand-in for System.Data.OleDb, which Mono does not implement, and for the OLE DB provider and
' local server that Form1's connection string names: only the members that AEP Tester calls,
' compiled into the program so that they win over System.Data's. The work goes to SQLite through
' Mono.Data.Sqlite; Data Source names the dictionary file, which must exist. `?` parameters are
' bound in order, and "execute procedure MyProcedure(...)" runs the stand-in in MyProcedure.vb.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        BSTR = 8
        [Char] = 129
    End Enum

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub Open()
            Dim settings As New Common.DbConnectionStringBuilder()
            settings.ConnectionString = ConnectionString
            Dim sqliteSettings As New SqliteConnectionStringBuilder()
            sqliteSettings.DataSource = CStr(settings("Data Source"))
            sqliteSettings.FailIfMissing = True
            Sqlite = New SqliteConnection(sqliteSettings.ConnectionString)
            Sqlite.Open()
        End Sub

        ' A command on the open SQLite file with its ? parameters bound to values, in order.
        Friend Function Command(ByVal text As String, ByVal ParamArray values() As Object) As SqliteCommand
            Dim sqliteCommand As New SqliteCommand(text, Sqlite)
            For Each value In values
                sqliteCommand.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return sqliteCommand
        End Function
    End Class

    Public Class OleDbParameter
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New Collections.Generic.List(Of OleDbParameter)

        Friend Function ToSqlite() As SqliteCommand
            Dim values = Parameters.Select(Function(parameter) parameter.Value).ToArray()
            If CommandText.StartsWith("execute procedure MyProcedure", StringComparison.OrdinalIgnoreCase) Then
                Return Global.aep_tester.MyProcedure.Execute(Connection, values(0), values(1), values(2))
            End If
            Return Connection.Command(CommandText, values)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return New SqliteDataAdapter(SelectCommand.ToSqlite()).Fill(dataSet)
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return New SqliteDataAdapter(SelectCommand.ToSqlite()).Fill(dataTable)
        End Function
    End Class

End Namespace
