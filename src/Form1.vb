Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    <System.STAThread()> Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

  Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Dim DataSourceDlg As New Form2
    ' Open modally with the Form object as a parameter, so we have
    ' access to the Form object's Public fields.
    DataSourceDlg.ShowDialog(Me)
    ' The path from the data source dialog replaces the designer's default; it must be set before
    ' Open.
    OleDbConnection1.ConnectionString = "Provider=Advantage.OLEDB.1;Data Source=" + DataSourceDlg.PathTextBox.Text + ";User ID=adssys;ServerType=ADS_LOCAL_SERVER"

    OleDbConnection1.Open()

    ' Under Mono a grid on a tab page not shown yet shows only the first row of a fill unless its
    ' handle exists before it; reading Handle creates the handle.
    Dim gridHandles() As IntPtr = {Me.ProductGrid.Handle, Me.OrdersGrid.Handle}

    Me.ProductAdapter.Fill(Me.ProductDataSet)
    ' Set after the product fill, because the manufacturer combo takes its text from that data.
    Me.ProductLookupAdapter.SelectCommand.Parameters.Item(0).Value = Me.MfrCombo.Text
    Me.ProductLookupDataSet.Clear()
    Me.ProductLookupAdapter.Fill(Me.ProductLookupDataSet)
    Me.OrdersAdapter.Fill(Me.OrdersDataSet)

  End Sub

  Private Sub MfrCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MfrCombo.SelectedIndexChanged

    Me.ProductLookupAdapter.SelectCommand.Parameters.Item(0).Value = Me.MfrCombo.Text
    Me.ProductLookupDataSet.Clear()
    Me.ProductLookupAdapter.Fill(Me.ProductLookupDataSet)

  End Sub

  Private Sub btnExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExec.Click

    Dim ProcResult As New DataTable

    'set the procedure parameters to the value in the input parameter controls.
    Me.ProcAdapter.SelectCommand.Parameters.Item(0).Value = Me.MfrCombo.Text
    Me.ProcAdapter.SelectCommand.Parameters.Item(1).Value = Me.ProductCombo.Text
    Me.ProcAdapter.SelectCommand.Parameters.Item(2).Value = Me.QuantityEdit.Text

    Me.ProcAdapter.Fill(ProcResult)

    Try
      ' The result row holds the order number, the total cost and, third, an error message used
      ' when the first two cannot be shown.
      Me.NewOrderLabel.Text = ProcResult.Rows(0).Item(0)
      Me.CostLabel.Text = ProcResult.Rows(0).Item(1)
    Catch
      Me.NewOrderLabel.Text = ""
      Me.CostLabel.Text = ""
      MsgBox("The AEP returned an error: " & ProcResult.Rows(0).Item(2))
    End Try

  End Sub

  Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

    ' Fill appends to existing rows, so each table is cleared first to avoid duplicates.
    Me.OrdersDataSet.Clear()
    Me.OrdersAdapter.Fill(Me.OrdersDataSet)
    Me.ProductDataSet.Clear()
    Me.ProductAdapter.Fill(Me.ProductDataSet)

  End Sub
End Class
