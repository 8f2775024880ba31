''' <summary>
''' Refreshes the order summary label whenever the customer combo selection changes, and clears it
''' when nothing is selected.
''' </summary>
Public Class Form1

    Private Sub cboCustomersWithOrders_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomersWithOrders.SelectedIndexChanged
        If cboCustomersWithOrders.SelectedItem Is Nothing Then
            lblOrderSummary.Text = String.Empty
        Else
            ' A new business object is created and disposed for each selection change.
            Using bo As New CustomersBO
                ' CType throws if SelectedValue cannot convert to Integer.
                Dim cust_pk As Integer = CType(cboCustomersWithOrders.SelectedValue, Integer)
                lblOrderSummary.Text = bo.GetOrderSummary(cust_pk)
            End Using
        End If
    End Sub

End Class
