<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChildDialog
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnClose = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Customer1 = New Customer(Me.components)
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(70, 37)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ParentContainer = Me
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'Customer1
        '
        Me.Customer1.ParentContainer = Me
        Me.Customer1.SynchronizingObject = Me
        '
        'ChildDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(214, 97)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "ChildDialog"
        Me.PrimaryBusinessObject = Me.Customer1
        Me.Text = "ChildDialog"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Customer1 As BoundControlTest.Customer
End Class
