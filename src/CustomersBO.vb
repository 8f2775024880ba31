Public Class CustomersBO
    Inherits MicroFour.StrataFrame.Business.BusinessLayer

    ' Fills the object with the customers that have at least one order, by last and then first name.
    Public Sub FillCustomersWithOrders()
        Using cmd As New SqlCommand("SELECT cust_pk, cust_FirstName, cust_LastName FROM Customers WHERE EXISTS (SELECT * FROM Orders WHERE or_cust_pk = cust_pk) ORDER BY cust_LastName, cust_FirstName")
            FillDataTable(cmd)
        End Using
    End Sub

    ' Returns the customer's orders as the stored procedure writes them, one line an order.
    Public Function GetOrderSummary(ByVal cust_pk As Integer) As String
        Using cmd As New SqlCommand("GetOrderSummary")
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.AddWithValue("@cust_pk", cust_pk)
            Return CStr(ExecuteScalar(cmd))
        End Using
    End Function

End Class
