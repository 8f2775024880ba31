' Stands in for the MicroFour.StrataFrame libraries, which can't be had here: the business objects' base.
Imports System.Data.Common
Imports MicroFour.StrataFrame.Data

Namespace Business

    Public Class BusinessLayer
        Inherits System.ComponentModel.Component

        Public Property CurrentDataTable As New DataTable

        ' Fills the object's table with the rows that the command returns.
        Protected Sub FillDataTable(ByVal command As DbCommand)
            CurrentDataTable = EnterpriseDataSource.Registered.GetDataTable(command)
        End Sub

        Protected Function ExecuteScalar(ByVal command As DbCommand) As Object
            Return EnterpriseDataSource.Registered.ExecuteScalar(command)
        End Function
    End Class

End Namespace
