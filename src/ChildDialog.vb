''' <summary>
''' Dialog whose Close button sets an OK result, which closes it.
''' </summary>
Public Class ChildDialog
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
