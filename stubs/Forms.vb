' Stand-in for the framework's Windows Forms controls: forms, buttons and labels that keep the
' designer's settings, a bound text editor, and the dialog that hands business objects to a child form.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms
Imports MicroFour.StrataFrame.Business

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class StandardForm
        Inherits Form
        Public Property PrimaryBusinessObject As BusinessLayer
    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button
        Public Property ParentContainer As ContainerControl
    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label
        Public Property ParentContainer As ContainerControl
        ''' <summary>
        ''' This stub stores the flag but has no effect. In StrataFrame it keeps the label out of
        ''' the form's automatic read-only management.
        ''' </summary>
        Public Property IgnoreManageReadOnlyState As Boolean
    End Class

    ' Names a business object as "FormName._FieldName".
    Public Class BusinessObjectTranslationItem
        Public Property SourceBusinessObject As String
        Public Property DestinationBusinessObject As String
    End Class

    Public Class ChildFormDialog
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property BusinessObjectTranslations As New List(Of BusinessObjectTranslationItem)
        Public Property ChildForm As String
        Public Property ParentForm As Form

        ' Shows the child form modally with the parent's business objects in place of its own.
        Public Function ShowDialog() As DialogResult
            Dim childType As Type = Me.ParentForm.GetType().Assembly.GetType(Me.ChildForm, True)
            Using child As Form = CType(Activator.CreateInstance(childType), Form)
                For Each item As BusinessObjectTranslationItem In Me.BusinessObjectTranslations
                    Dim source As BusinessLayer = CType(FieldAfterDot(Me.ParentForm, item.SourceBusinessObject).GetValue(Me.ParentForm), BusinessLayer)
                    Dim destination As FieldInfo = FieldAfterDot(child, item.DestinationBusinessObject)
                    Dim own As BusinessLayer = CType(destination.GetValue(child), BusinessLayer)
                    destination.SetValue(child, source)
                    For Each editor As Infragistics.UltraTextEditor In own.BoundControls.ToArray()
                        editor.BusinessObject = source
                    Next
                Next
                Return child.ShowDialog(Me.ParentForm)
            End Using
        End Function

        Private Shared Function FieldAfterDot(ByVal form As Form, ByVal name As String) As FieldInfo
            Return form.GetType().GetField(name.Substring(name.IndexOf("."c) + 1), _
                                           BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        End Function

    End Class

End Namespace

Namespace MicroFour.StrataFrame.UI.Windows.Forms.Infragistics

    ' Shows the BindingField field of its business object's current row; a NULL shows empty.
    Public Class UltraTextEditor
        Inherits Global.Infragistics.Win.UltraWinEditors.UltraTextEditor

        Private _BusinessObject As BusinessLayer

        Public Property BindingField As String
        Public Property BusinessObjectEvaluated As Boolean
        Public Property Nullable As Boolean

        Public Property BusinessObject As BusinessLayer
            Get
                Return Me._BusinessObject
            End Get
            Set(ByVal value As BusinessLayer)
                If Me._BusinessObject IsNot Nothing Then Me._BusinessObject.BoundControls.Remove(Me)
                Me._BusinessObject = value
                If value IsNot Nothing Then
                    value.BoundControls.Add(Me)
                    Me.ShowCurrentRow()
                End If
            End Set
        End Property

        Friend Sub ShowCurrentRow()
            Dim row As DataRow = Me._BusinessObject.CurrentRow
            ' Display only: this stub never writes text typed into the editor back to the row, and
            ' it ignores Nullable. StrataFrame's bound editors write edits back to the business
            ' object's field.
            Me.Text = If(row Is Nothing, "", row(Me.BindingField).ToString())
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Me.BusinessObject = Nothing
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
