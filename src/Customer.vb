' The customer business object over the Customers table.
Public Class Customer
    Inherits MicroFour.StrataFrame.Business.BusinessLayer

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Sub FillTop20()
        Me.FillDataTable("SELECT cust_pk, cust_FirstName, cust_MiddleName, cust_LastName FROM Customers ORDER BY cust_pk LIMIT 20")
    End Sub

End Class
