Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' Each test makes the sample dictionary from stubs/ and starts Form1 on it as a user does: the data
' source dialog is answered with the dictionary's path, then the form's own controls are used.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own dictionary file in the temp folder, named by a fresh GUID,
    ''' so tests never share or overwrite one another's data.
    ''' </summary>
    Private ReadOnly DictionaryPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".add")
    Private Form As Form1

    Public Sub New()
        ' The sqlite3 tool reads the sample SQL script into the new file, and the script path is
        ' relative to the test run's working folder. WaitForExit makes sure the file is complete
        ' before any test opens it.
        Using sqlite = Process.Start(New ProcessStartInfo("sqlite3", """" & DictionaryPath & """ "".read ../../../../stubs/aep_tutorial.sql""") With {.UseShellExecute = False})
            sqlite.WaitForExit()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Form stays Nothing until Start runs. File.Delete does not throw when the file is absent,
        ' so cleanup also works after the wrong-path test.
        If Form IsNot Nothing Then Form.Dispose()
        File.Delete(DictionaryPath)
    End Sub

    <Fact>
    Public Sub StartConnectsToTheDictionaryTypedInTheDialog()
        Start(DictionaryPath)
        Assert.Contains("Data Source=" & DictionaryPath & ";", Form.OleDbConnection1.ConnectionString)
        Assert.Equal("REI", Form.MfrCombo.Text)
        Assert.Equal({"R100", "R200", "R300"}, Items(Form.ProductCombo))
    End Sub

    <Fact>
    Public Sub StartWithAWrongPathFailsOnOpenAndMakesNoFile()
        Dim wrongPath = DictionaryPath & ".missing"
        Dim failure As Exception = Nothing
        ' The test expects the failure from Open to arrive through Application.ThreadException
        ' while Show runs, not as a thrown exception. The handler is removed in Finally so it
        ' cannot catch failures in later tests.
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(sender, e) failure = e.Exception
        AddHandler Application.ThreadException, handler
        Try
            Start(wrongPath)
        Finally
            RemoveHandler Application.ThreadException, handler
        End Try
        Assert.Contains("OleDbConnection.Open", failure.StackTrace)
        ' FailIfMissing on the connection makes Open refuse a missing file instead of creating an
        ' empty one.
        Assert.False(File.Exists(wrongPath))
    End Sub

    <Fact>
    Public Sub ProductsTabShowsEveryProduct()
        Start(DictionaryPath)
        ' The binding manager's Count is the number of bound rows, whatever number of rows the
        ' grid happens to paint.
        Assert.Equal(5, Form.BindingContext(Form.ProductGrid.DataSource, Form.ProductGrid.DataMember).Count)
        Assert.True(Form.ProductGrid.VisibleRowCount >= 5)
    End Sub

    <Fact>
    Public Sub OrdersTabShowsEveryOrder()
        Start(DictionaryPath)
        Assert.Equal(2, Form.BindingContext(Form.OrdersGrid.DataSource, Form.OrdersGrid.DataMember).Count)
        Assert.True(Form.OrdersGrid.VisibleRowCount >= 2)
    End Sub

    <Fact>
    Public Sub ChoosingAManufacturerListsItsProducts()
        Start(DictionaryPath)
        Assert.Equal({"REI", "REI", "REI", "ACM", "ACM"}, Items(Form.MfrCombo))
        ' Index 3 is the first "ACM" entry, so ProductCombo should be reloaded with only that
        ' manufacturer's products.
        Form.MfrCombo.SelectedIndex = 3
        Assert.Equal({"A10", "A20"}, Items(Form.ProductCombo))
    End Sub

    <Fact>
    Public Sub ExecProcedureShowsTheNewOrderAndItsCost()
        Start(DictionaryPath)
        Form.MfrCombo.SelectedIndex = 3
        Form.btnExec.PerformClick()
        ' MyProcedure numbers the new order max(order_num) + 1, which is 3 with the two sample
        ' orders. The cost is quantity times price, and the refresh test shows the quantity is 5.
        Assert.Equal("3", Form.NewOrderLabel.Text)
        Assert.Equal("535", Form.CostLabel.Text)
    End Sub

    <Fact>
    Public Sub ExecProcedureErrorClearsTheLabelsAndSaysWhy()
        Start(DictionaryPath)
        ' The first click fills both labels with a successful order, so the assertions prove that
        ' the error path clears them. Quantity 0 makes MyProcedure answer NULL, NULL and a
        ' message.
        Form.btnExec.PerformClick()
        Form.QuantityEdit.Text = "0"
        Dim message = Answered(Sub() Form.btnExec.PerformClick())
        Assert.Equal("", Form.NewOrderLabel.Text)
        Assert.Equal("", Form.CostLabel.Text)
        Assert.StartsWith("The AEP returned an error: ", message)
    End Sub

    <Fact>
    Public Sub RefreshShowsTheNewOrderAndTheLowerStock()
        Start(DictionaryPath)
        Form.MfrCombo.SelectedIndex = 3
        Form.btnExec.PerformClick()
        Form.btnRefresh.PerformClick()
        Dim orders = Form.OrdersDataSet.Tables("Table")
        Assert.Equal(3, orders.Rows.Count)
        Assert.Equal(5, CInt(orders.Select("order_num = 3")(0)("qty")))
        Assert.Equal(20, CInt(Form.ProductDataSet.Tables("Table").Select("product_id = 'A10'")(0)("qty_on_hand")))
    End Sub

    Private Sub Start(ByVal path As String)
        Form = New Form1()
        ' Show opens Form2 to ask for the data source, and Answered types in path and presses OK.
        Answered(Sub() Form.Show(), path)
    End Sub

    ' Runs action while a timer answers the dialog that it opens: Form2 gets path and OK, a message
    ' box is closed and its text returned.
    Private Function Answered(ByVal action As Action, Optional ByVal path As String = Nothing) As String
        Dim message As String = Nothing
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    ' The timer ticks on the UI thread while the dialog's own
                                    ' message loop runs. The loop walks a copy of OpenForms
                                    ' because Close changes that collection.
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If TypeOf open Is Form2 Then
                                            CType(open, Form2).PathTextBox.Text = path
                                            CType(open, Form2).btnOK.PerformClick()
                                        ElseIf open IsNot Form Then
                                            ' Any open form other than Form1 and Form2 is taken as
                                            ' the message box, and its text is read from the
                                            ' private msgbox_text field by reflection.
                                            message = CStr(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open))
                                            open.Close()
                                        End If
                                    Next
                                End Sub
        answer.Start()
        Try
            action()
        Finally
            ' Disposing stops the timer, so it cannot answer dialogs that later steps open. If no
            ' message box appeared, message stays Nothing.
            answer.Dispose()
        End Try
        Return message
    End Function

    Private Shared Function Items(ByVal combo As ComboBox) As String()
        Return combo.Items.Cast(Of Object)().Select(Function(item) combo.GetItemText(item)).ToArray()
    End Function
End Class
