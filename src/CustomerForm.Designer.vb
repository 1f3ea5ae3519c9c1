<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerForm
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
        Me.UltraTextEditor1 = New MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
        Me.Customer1 = New BoundControlTest.Customer(Me.components)
        Me.UltraTextEditor2 = New MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
        Me.UltraTextEditor3 = New MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
        Me.UltraTextEditor4 = New MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
        Me.Label1 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label2 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label3 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label4 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.btnChildDialog = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.ChildFormDialog1 = New MicroFour.StrataFrame.UI.Windows.Forms.ChildFormDialog(Me.components)
        Me.txtCount = New MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
        Me.Label5 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.BindingField = "cust_pk"
        Me.UltraTextEditor1.BusinessObject = Me.Customer1
        Me.UltraTextEditor1.BusinessObjectEvaluated = True
        Me.UltraTextEditor1.Location = New System.Drawing.Point(143, 25)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Nullable = False
        Me.UltraTextEditor1.ReadOnly = True
        Me.UltraTextEditor1.Size = New System.Drawing.Size(100, 21)
        Me.UltraTextEditor1.TabIndex = 0
        Me.UltraTextEditor1.Text = "UltraTextEditor1"
        '
        'Customer1
        '
        Me.Customer1.ParentContainer = Me
        Me.Customer1.SynchronizingObject = Me
        '
        'UltraTextEditor2
        '
        Me.UltraTextEditor2.BindingField = "cust_FirstName"
        Me.UltraTextEditor2.BusinessObject = Me.Customer1
        Me.UltraTextEditor2.BusinessObjectEvaluated = True
        Me.UltraTextEditor2.Location = New System.Drawing.Point(143, 54)
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.Nullable = False
        Me.UltraTextEditor2.Size = New System.Drawing.Size(100, 21)
        Me.UltraTextEditor2.TabIndex = 1
        Me.UltraTextEditor2.Text = "UltraTextEditor2"
        '
        'UltraTextEditor3
        '
        Me.UltraTextEditor3.BindingField = "cust_MiddleName"
        Me.UltraTextEditor3.BusinessObject = Me.Customer1
        Me.UltraTextEditor3.BusinessObjectEvaluated = True
        Me.UltraTextEditor3.Location = New System.Drawing.Point(143, 83)
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.Nullable = False
        Me.UltraTextEditor3.Size = New System.Drawing.Size(100, 21)
        Me.UltraTextEditor3.TabIndex = 2
        Me.UltraTextEditor3.Text = "UltraTextEditor3"
        '
        'UltraTextEditor4
        '
        Me.UltraTextEditor4.BindingField = "cust_LastName"
        Me.UltraTextEditor4.BusinessObject = Me.Customer1
        Me.UltraTextEditor4.BusinessObjectEvaluated = True
        Me.UltraTextEditor4.Location = New System.Drawing.Point(143, 112)
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Nullable = False
        Me.UltraTextEditor4.Size = New System.Drawing.Size(100, 21)
        Me.UltraTextEditor4.TabIndex = 3
        Me.UltraTextEditor4.Text = "UltraTextEditor4"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.IgnoreManageReadOnlyState = True
        Me.Label1.Location = New System.Drawing.Point(95, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.ParentContainer = Me
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "cust_pk"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.IgnoreManageReadOnlyState = True
        Me.Label2.Location = New System.Drawing.Point(57, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.ParentContainer = Me
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "cust_FirstName"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.IgnoreManageReadOnlyState = True
        Me.Label3.Location = New System.Drawing.Point(44, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.ParentContainer = Me
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "cust_MiddleName"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.IgnoreManageReadOnlyState = True
        Me.Label4.Location = New System.Drawing.Point(55, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.ParentContainer = Me
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "cust_LastName"
        '
        'btnChildDialog
        '
        Me.btnChildDialog.Location = New System.Drawing.Point(110, 173)
        Me.btnChildDialog.Name = "btnChildDialog"
        Me.btnChildDialog.ParentContainer = Me
        Me.btnChildDialog.Size = New System.Drawing.Size(75, 23)
        Me.btnChildDialog.TabIndex = 8
        Me.btnChildDialog.Text = "Show Dialog"
        '
        'ChildFormDialog1
        '
        BusinessObjectTranslationItem1.DestinationBusinessObject = "ChildDialog._Customer1"
        BusinessObjectTranslationItem1.SourceBusinessObject = "Form1._Customer1"
        Me.ChildFormDialog1.BusinessObjectTranslations.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem() {BusinessObjectTranslationItem1})
        Me.ChildFormDialog1.ChildForm = "BoundControlTest.ChildDialog"
        Me.ChildFormDialog1.ParentForm = Me
        '
        'txtCount
        '
        Me.txtCount.BusinessObjectEvaluated = True
        Me.txtCount.Location = New System.Drawing.Point(143, 141)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Nullable = False
        Me.txtCount.Size = New System.Drawing.Size(100, 21)
        Me.txtCount.TabIndex = 9
        Me.txtCount.Text = "UltraTextEditor5"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.IgnoreManageReadOnlyState = True
        Me.Label5.Location = New System.Drawing.Point(31, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.ParentContainer = Me
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Bound Control Count"
        '
        'CustomerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 211)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCount)
        Me.Controls.Add(Me.btnChildDialog)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UltraTextEditor4)
        Me.Controls.Add(Me.UltraTextEditor3)
        Me.Controls.Add(Me.UltraTextEditor2)
        Me.Controls.Add(Me.UltraTextEditor1)
        Me.Name = "CustomerForm"
        Me.PrimaryBusinessObject = Me.Customer1
        Me.Text = "Form1"
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraTextEditor1 As MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
    Friend WithEvents UltraTextEditor2 As MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
    Friend WithEvents UltraTextEditor3 As MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
    Friend WithEvents UltraTextEditor4 As MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
    Friend WithEvents Label1 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label4 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label3 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label2 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents btnChildDialog As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Customer1 As BoundControlTest.Customer
    Friend WithEvents ChildFormDialog1 As MicroFour.StrataFrame.UI.Windows.Forms.ChildFormDialog
    Friend WithEvents Label5 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents txtCount As MicroFour.StrataFrame.UI.Windows.Forms.Infragistics.UltraTextEditor
End Class
