Imports TestESCallingSproc
Imports Xunit

' Opens the form against the sample rows of src/Database.sql, set up as AppMain sets the program up.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly _form As Form1

    ''' <summary>
    ''' Registers the data source before the form is built and shown, because the combo fills itself
    ''' from the database when its control is created.
    ''' </summary>
    Public Sub New()
        AppMain.SetDataSources()
        _form = New Form1
        _form.Show()
    End Sub

    Private ReadOnly Property Combo As ComboBox
        Get
            Return CType(_form.Controls("cboCustomersWithOrders"), ComboBox)
        End Get
    End Property

    <Fact>
    Public Sub ComboListsTheCustomersWithOrdersByName()
        Dim texts As String() = Combo.Items.Cast(Of Object)().Select(Function(item) Combo.GetItemText(item)).ToArray()
        ' Each item's text is the formatted Key of its pair, in the order the query sorts: last
        ' name, then first name.
        Assert.Equal({"Jones, Bob", "Jones, Dora", "Smith, Ann"}, texts)
    End Sub

    <Fact>
    Public Sub PickingACustomerShowsTheOrderSummary()
        Dim summary As Control = _form.Controls("lblOrderSummary")
        Combo.SelectedIndex = 2
        Assert.Equal("Order 3, 2024-02-10, 120.50" & vbLf & "Order 1, 2024-03-01, 19.99", summary.Text)
        ' Setting -1 clears the pick, and the combo's override keeps it cleared rather than moving
        ' it back to a row.
        Combo.SelectedIndex = -1
        Assert.Equal(String.Empty, summary.Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
    End Sub

End Class
