' The orders as the Orders grid binds them: table "Table", whose columns OrdersAdapter's Fill adds.
Public Class OrdersDataSet
    Inherits System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.Tables.Add("Table")
    End Sub
End Class
