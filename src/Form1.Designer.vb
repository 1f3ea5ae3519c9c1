<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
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
        Dim BusinessObjectTranslationItem1 As MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem = New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem
        Me.Customer1 = New BoundControlTest.Customer(Me.components)
        Me.ChildFormDialog1 = New MicroFour.StrataFrame.UI.Windows.Forms.ChildFormDialog(Me.components)
        Me.btnCustomer = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Customer1
        '
        Me.Customer1.ParentContainer = Me
        Me.Customer1.SynchronizingObject = Me
        '
        'ChildFormDialog1
        '
        BusinessObjectTranslationItem1.DestinationBusinessObject = "CustomerForm._Customer1"
        BusinessObjectTranslationItem1.SourceBusinessObject = "Form1._Customer1"
        Me.ChildFormDialog1.BusinessObjectTranslations.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem() {BusinessObjectTranslationItem1})
        Me.ChildFormDialog1.ChildForm = "BoundControlTest.CustomerForm"
        Me.ChildFormDialog1.ParentForm = Me
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(111, 70)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.ParentContainer = Me
        Me.btnCustomer.Size = New System.Drawing.Size(75, 23)
        Me.btnCustomer.TabIndex = 0
        Me.btnCustomer.Text = "Customer"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 171)
        Me.Controls.Add(Me.btnCustomer)
        Me.Name = "Form1"
        Me.PrimaryBusinessObject = Me.Customer1
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Customer1 As BoundControlTest.Customer
    Friend WithEvents btnCustomer As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents ChildFormDialog1 As MicroFour.StrataFrame.UI.Windows.Forms.ChildFormDialog
End Class
