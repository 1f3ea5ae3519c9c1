''' <summary>
''' Opens ChildFormDialog1 modally on button click, and fills Customer1 through FillTop20 whenever
''' Customer1 raises ParentFormLoading.
''' </summary>
Public Class Form1
    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        ChildFormDialog1.ShowDialog()
    End Sub

    Private Sub Customer1_ParentFormLoading() Handles Customer1.ParentFormLoading
        Customer1.FillTop20()
    End Sub
End Class
