' Shows the number of controls bound to Customer1 in txtCount, both when the form loads and again
' after ChildFormDialog1 closes.
Imports Infragistics.Win.UltraWinEditors
Imports MicroFour.StrataFrame.UI.Windows.Forms

Public Class CustomerForm


    Private Sub CustomerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCount.Text = Customer1.BoundControls.Count.ToString
    End Sub

    Private Sub btnChildDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChildDialog.Click
        ChildFormDialog1.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so the count is re-read after the dialog has
        ' run.
        txtCount.Text = Customer1.BoundControls.Count.ToString
    End Sub
End Class
