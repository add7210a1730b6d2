Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MfrCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ProductCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents QuantityEdit As System.Windows.Forms.TextBox
    Friend WithEvents btnExec As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NewOrderLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CostLabel As System.Windows.Forms.Label
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ProductAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ProductLookupAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents MyProcedure As System.Windows.Forms.TabPage
    Friend WithEvents ProductLookupDataSet As aep_tester.ProductLookupDataSet
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ProductGrid As System.Windows.Forms.DataGrid
    Friend WithEvents ProcAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OrdersTab As System.Windows.Forms.TabPage
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ProductDataSet As aep_tester.ProductDataSet2
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OrdersAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ProductsTab As System.Windows.Forms.TabPage
    Friend WithEvents OrdersDataSet As aep_tester.OrdersDataSet
    Friend WithEvents OrdersGrid As System.Windows.Forms.DataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.TabControl = New System.Windows.Forms.TabControl
    Me.MyProcedure = New System.Windows.Forms.TabPage
    Me.Label4 = New System.Windows.Forms.Label
    Me.btnRefresh = New System.Windows.Forms.Button
    Me.btnExec = New System.Windows.Forms.Button
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.CostLabel = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.NewOrderLabel = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.QuantityEdit = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.ProductCombo = New System.Windows.Forms.ComboBox
    Me.ProductLookupDataSet = New aep_tester.ProductLookupDataSet
    Me.MfrCombo = New System.Windows.Forms.ComboBox
    Me.ProductDataSet = New aep_tester.ProductDataSet2
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.OrdersTab = New System.Windows.Forms.TabPage
    Me.OrdersGrid = New System.Windows.Forms.DataGrid
    Me.OrdersDataSet = New aep_tester.OrdersDataSet
    Me.ProductsTab = New System.Windows.Forms.TabPage
    Me.ProductGrid = New System.Windows.Forms.DataGrid
    Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
    Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
    Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
    Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
    Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
    Me.ProductAdapter = New System.Data.OleDb.OleDbDataAdapter
    Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
    Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
    Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
    Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
    Me.ProductLookupAdapter = New System.Data.OleDb.OleDbDataAdapter
    Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
    Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
    Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
    Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
    Me.ProcAdapter = New System.Data.OleDb.OleDbDataAdapter
    Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
    Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
    Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
    Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
    Me.OrdersAdapter = New System.Data.OleDb.OleDbDataAdapter
    Me.TabControl.SuspendLayout()
    Me.MyProcedure.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    CType(Me.ProductLookupDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ProductDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.OrdersTab.SuspendLayout()
    CType(Me.OrdersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.OrdersDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ProductsTab.SuspendLayout()
    CType(Me.ProductGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'TabControl
    '
    Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TabControl.Controls.AddRange(New System.Windows.Forms.Control() {Me.MyProcedure, Me.OrdersTab, Me.ProductsTab})
    Me.TabControl.Location = New System.Drawing.Point(8, 8)
    Me.TabControl.Name = "TabControl"
    Me.TabControl.SelectedIndex = 0
    Me.TabControl.Size = New System.Drawing.Size(656, 368)
    Me.TabControl.TabIndex = 0
    '
    'MyProcedure
    '
    Me.MyProcedure.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.btnRefresh, Me.btnExec, Me.GroupBox2, Me.GroupBox1})
    Me.MyProcedure.Location = New System.Drawing.Point(4, 22)
    Me.MyProcedure.Name = "MyProcedure"
    Me.MyProcedure.Size = New System.Drawing.Size(648, 342)
    Me.MyProcedure.TabIndex = 0
    Me.MyProcedure.Text = "MyProcedure"
    '
    'Label4
    '
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(96, 128)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(304, 24)
    Me.Label4.TabIndex = 4
    Me.Label4.Text = "Refresh tables to view changes to the database after the procedure is executed"
    '
    'btnRefresh
    '
    Me.btnRefresh.Location = New System.Drawing.Point(422, 128)
    Me.btnRefresh.Name = "btnRefresh"
    Me.btnRefresh.TabIndex = 3
    Me.btnRefresh.Text = "&Refresh"
    '
    'btnExec
    '
    Me.btnExec.Location = New System.Drawing.Point(8, 128)
    Me.btnExec.Name = "btnExec"
    Me.btnExec.TabIndex = 2
    Me.btnExec.Text = "&Exec Procedure"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.CostLabel, Me.Label6, Me.NewOrderLabel, Me.Label5})
    Me.GroupBox2.Location = New System.Drawing.Point(8, 168)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(488, 80)
    Me.GroupBox2.TabIndex = 1
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Output Parameters"
    '
    'CostLabel
    '
    Me.CostLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CostLabel.Location = New System.Drawing.Point(296, 24)
    Me.CostLabel.Name = "CostLabel"
    Me.CostLabel.Size = New System.Drawing.Size(80, 24)
    Me.CostLabel.TabIndex = 3
    '
    'Label6
    '
    Me.Label6.Location = New System.Drawing.Point(232, 24)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(56, 24)
    Me.Label6.TabIndex = 2
    Me.Label6.Text = "Total Cost"
    '
    'NewOrderLabel
    '
    Me.NewOrderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NewOrderLabel.Location = New System.Drawing.Point(136, 24)
    Me.NewOrderLabel.Name = "NewOrderLabel"
    Me.NewOrderLabel.Size = New System.Drawing.Size(48, 24)
    Me.NewOrderLabel.TabIndex = 1
    '
    'Label5
    '
    Me.Label5.Location = New System.Drawing.Point(16, 24)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(112, 24)
    Me.Label5.TabIndex = 0
    Me.Label5.Text = "New Order Number:"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.QuantityEdit, Me.Label3, Me.ProductCombo, Me.MfrCombo, Me.Label2, Me.Label1})
    Me.GroupBox1.Location = New System.Drawing.Point(8, 24)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(488, 96)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Input Parameters"
    '
    'QuantityEdit
    '
    Me.QuantityEdit.Location = New System.Drawing.Point(336, 16)
    Me.QuantityEdit.Name = "QuantityEdit"
    Me.QuantityEdit.Size = New System.Drawing.Size(64, 20)
    Me.QuantityEdit.TabIndex = 5
    Me.QuantityEdit.Text = "5"
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(240, 24)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(96, 16)
    Me.Label3.TabIndex = 4
    Me.Label3.Text = "Quantity to Order"
    '
    'ProductCombo
    '
    Me.ProductCombo.DataSource = Me.ProductLookupDataSet._Table
    Me.ProductCombo.DisplayMember = "product_id"
    Me.ProductCombo.Location = New System.Drawing.Point(96, 48)
    Me.ProductCombo.Name = "ProductCombo"
    Me.ProductCombo.Size = New System.Drawing.Size(104, 21)
    Me.ProductCombo.TabIndex = 3
    Me.ProductCombo.Text = "System.Data.DataViewManagerListItemTypeDescriptor"
    '
    'ProductLookupDataSet
    '
    Me.ProductLookupDataSet.DataSetName = "ProductLookupDataSet"
    Me.ProductLookupDataSet.Locale = New System.Globalization.CultureInfo("en-US")
    Me.ProductLookupDataSet.Namespace = "http://www.tempuri.org/ProductLookupDataSet.xsd"
    '
    'MfrCombo
    '
    Me.MfrCombo.DataSource = Me.ProductDataSet.Tables("Table")
    Me.MfrCombo.DisplayMember = "MFR_ID"
    Me.MfrCombo.Location = New System.Drawing.Point(96, 16)
    Me.MfrCombo.Name = "MfrCombo"
    Me.MfrCombo.Size = New System.Drawing.Size(104, 21)
    Me.MfrCombo.TabIndex = 2
    '
    'ProductDataSet
    '
    Me.ProductDataSet.DataSetName = "ProductDataSet"
    Me.ProductDataSet.Locale = New System.Globalization.CultureInfo("en-US")
    Me.ProductDataSet.Namespace = "http://www.tempuri.org/ProductDataSet2.xsd"
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(16, 56)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(72, 16)
    Me.Label2.TabIndex = 1
    Me.Label2.Text = "Product"
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(16, 24)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(72, 16)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Manufacturer"
    '
    'OrdersTab
    '
    Me.OrdersTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.OrdersGrid})
    Me.OrdersTab.Location = New System.Drawing.Point(4, 22)
    Me.OrdersTab.Name = "OrdersTab"
    Me.OrdersTab.Size = New System.Drawing.Size(648, 342)
    Me.OrdersTab.TabIndex = 1
    Me.OrdersTab.Text = "Orders"
    '
    'OrdersGrid
    '
    Me.OrdersGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.OrdersGrid.DataMember = "Table"
    Me.OrdersGrid.DataSource = Me.OrdersDataSet
    Me.OrdersGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
    Me.OrdersGrid.Location = New System.Drawing.Point(8, 8)
    Me.OrdersGrid.Name = "OrdersGrid"
    Me.OrdersGrid.Size = New System.Drawing.Size(632, 328)
    Me.OrdersGrid.TabIndex = 0
    '
    'OrdersDataSet
    '
    Me.OrdersDataSet.DataSetName = "OrdersDataSet"
    Me.OrdersDataSet.Locale = New System.Globalization.CultureInfo("en-US")
    Me.OrdersDataSet.Namespace = "http://www.tempuri.org/OrdersDataSet.xsd"
    '
    'ProductsTab
    '
    Me.ProductsTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.ProductGrid})
    Me.ProductsTab.Location = New System.Drawing.Point(4, 22)
    Me.ProductsTab.Name = "ProductsTab"
    Me.ProductsTab.Size = New System.Drawing.Size(648, 342)
    Me.ProductsTab.TabIndex = 2
    Me.ProductsTab.Text = "Products"
    '
    'ProductGrid
    '
    Me.ProductGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ProductGrid.DataMember = "Table"
    Me.ProductGrid.DataSource = Me.ProductDataSet
    Me.ProductGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
    Me.ProductGrid.Name = "ProductGrid"
    Me.ProductGrid.Size = New System.Drawing.Size(664, 352)
    Me.ProductGrid.TabIndex = 0
    '
    'OleDbConnection1
    '
    Me.OleDbConnection1.ConnectionString = "Provider=Advantage.OLEDB.1;Data Source=x:\data\aep_tutorial.add;User ID=adssys;Ser" & _
        "verType=ADS_LOCAL_SERVER"
    '
    'OleDbSelectCommand1
    '
    Me.OleDbSelectCommand1.CommandText = "select * from products"
    Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
    '
    'ProductAdapter
    '
    Me.ProductAdapter.DeleteCommand = Me.OleDbDeleteCommand1
    Me.ProductAdapter.InsertCommand = Me.OleDbInsertCommand1
    Me.ProductAdapter.SelectCommand = Me.OleDbSelectCommand1
    Me.ProductAdapter.UpdateCommand = Me.OleDbUpdateCommand1
    '
    'OleDbSelectCommand2
    '
    Me.OleDbSelectCommand2.CommandText = "select product_id from products where mfr_id = ?"
    Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
    Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.BSTR, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "REI"))
    '
    'ProductLookupAdapter
    '
    Me.ProductLookupAdapter.DeleteCommand = Me.OleDbDeleteCommand2
    Me.ProductLookupAdapter.InsertCommand = Me.OleDbInsertCommand2
    Me.ProductLookupAdapter.SelectCommand = Me.OleDbSelectCommand2
    Me.ProductLookupAdapter.UpdateCommand = Me.OleDbUpdateCommand2
    '
    'OleDbSelectCommand3
    '
    Me.OleDbSelectCommand3.CommandText = "execute procedure MyProcedure( ?, ?, ? )"
    Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
    Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Parameter1", System.Data.OleDb.OleDbType.[Char]))
    Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Parameter2", System.Data.OleDb.OleDbType.[Char]))
    Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Parameter3", System.Data.OleDb.OleDbType.[Integer]))
    '
    'ProcAdapter
    '
    Me.ProcAdapter.DeleteCommand = Me.OleDbDeleteCommand3
    Me.ProcAdapter.InsertCommand = Me.OleDbInsertCommand3
    Me.ProcAdapter.SelectCommand = Me.OleDbSelectCommand3
    Me.ProcAdapter.UpdateCommand = Me.OleDbUpdateCommand3
    '
    'OleDbSelectCommand4
    '
    Me.OleDbSelectCommand4.CommandText = "select * from orders"
    Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
    '
    'OrdersAdapter
    '
    Me.OrdersAdapter.DeleteCommand = Me.OleDbDeleteCommand4
    Me.OrdersAdapter.InsertCommand = Me.OleDbInsertCommand4
    Me.OrdersAdapter.SelectCommand = Me.OleDbSelectCommand4
    Me.OrdersAdapter.UpdateCommand = Me.OleDbUpdateCommand4
    '
    'Form1
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(664, 381)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl})
    Me.Name = "Form1"
    Me.Text = "AEP Tester"
    Me.TabControl.ResumeLayout(False)
    Me.MyProcedure.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.ProductLookupDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ProductDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    Me.OrdersTab.ResumeLayout(False)
    CType(Me.OrdersGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.OrdersDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ProductsTab.ResumeLayout(False)
    CType(Me.ProductGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
