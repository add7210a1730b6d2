' The products as Form1 binds them: table "Table" with the MFR_ID column of the Manufacturer box;
' ProductAdapter's Fill adds the other columns.
Public Class ProductDataSet2
    Inherits System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.Tables.Add("Table").Columns.Add("MFR_ID")
    End Sub
End Class
