Imports MicroFour.StrataFrame.Data

Public Class AppMain

    Public Shared Sub Main()
        SetDataSources()
        Application.Run(New Form1)
    End Sub

    ' Registers ES, through which the business objects reach the database, with the connection setting.
    Public Shared Sub SetDataSources()
        EnterpriseDataSource.Registered = New EnterpriseDataSource(My.Settings.ConnectionString)
    End Sub

End Class
