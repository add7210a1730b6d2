' The products of one manufacturer as the Product box binds them: table "Table" with product_id.
Public Class ProductLookupDataSet
    Inherits System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.Tables.Add("Table").Columns.Add("product_id")
    End Sub

    Public ReadOnly Property _Table() As System.Data.DataTable
        Get
            Return Me.Tables("Table")
        End Get
    End Property
End Class
