' Stand-in for MyProcedure, the server-side procedure of the data dictionary that Exec Procedure
' runs as "execute procedure MyProcedure( ?, ?, ? )"; the real one lives in the dictionary, not in
' this program. It orders a quantity of one product on the same SQLite file and answers with one
' row: order number, total cost and, where it cannot order, NULL, NULL and an error message.
Imports System.Data.OleDb
Imports Mono.Data.Sqlite

Friend Module MyProcedure

    ' Does the procedure's work and returns the command that selects its answer row.
    Friend Function Execute(ByVal connection As OleDbConnection, ByVal mfrId As Object, ByVal productId As Object, ByVal quantity As Object) As SqliteCommand
        Dim qty As Integer = CInt(quantity)
        Dim onHand As Object = connection.Command("select qty_on_hand from products where mfr_id = ? and product_id = ?", mfrId, productId).ExecuteScalar()
        If onHand Is Nothing Then Return Failure(connection, "There is no product " & productId & " of manufacturer " & mfrId & ".")
        If qty < 1 Then Return Failure(connection, "The quantity must be 1 or more.")
        If qty > CInt(onHand) Then Return Failure(connection, "Only " & onHand & " of product " & productId & " are on hand.")

        Dim orderNum As Long
        Using transaction = connection.Sqlite.BeginTransaction()
            orderNum = CLng(connection.Command("select coalesce(max(order_num), 0) + 1 from orders").ExecuteScalar())
            connection.Command("insert into orders (order_num, mfr_id, product_id, qty, amount) select ?, mfr_id, product_id, ?, ? * price from products where mfr_id = ? and product_id = ?", orderNum, qty, qty, mfrId, productId).ExecuteNonQuery()
            connection.Command("update products set qty_on_hand = qty_on_hand - ? where mfr_id = ? and product_id = ?", qty, mfrId, productId).ExecuteNonQuery()
            transaction.Commit()
        End Using
        Return connection.Command("select order_num, amount, null from orders where order_num = ?", orderNum)
    End Function

    Private Function Failure(ByVal connection As OleDbConnection, ByVal message As String) As SqliteCommand
        Return connection.Command("select null, null, ?", message)
    End Function

End Module
