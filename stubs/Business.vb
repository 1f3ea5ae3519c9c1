' Stand-in for the framework's business layer: a component that fills a table from its data source
' and shows the current row in the controls bound to it.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Windows.Forms
Imports MicroFour.StrataFrame.Data
Imports MicroFour.StrataFrame.UI.Windows.Forms.Infragistics

Namespace MicroFour.StrataFrame.Business

    Public Class BusinessLayer
        Inherits Component

        Private WithEvents _ParentContainer As Form

        Public Event ParentFormLoading()

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property BoundControls As New List(Of UltraTextEditor)
        Public Property SynchronizingObject As ISynchronizeInvoke
        Friend Property CurrentDataTable As New DataTable

        Public Property ParentContainer As Form
            Get
                Return Me._ParentContainer
            End Get
            Set(ByVal value As Form)
                Me._ParentContainer = value
            End Set
        End Property

        ' The first row is the current one; Nothing when the table is empty.
        Friend ReadOnly Property CurrentRow As DataRow
            Get
                If Me.CurrentDataTable.Rows.Count = 0 Then Return Nothing
                Return Me.CurrentDataTable.Rows(0)
            End Get
        End Property

        ' Runs the query on the default data source (key "") and shows the first row in the bound controls.
        Protected Sub FillDataTable(ByVal sql As String)
            Using connection As DbConnection = ConnectionManager.CreateConnection("")
                connection.Open()
                Using command As DbCommand = connection.CreateCommand()
                    command.CommandText = sql
                    Me.CurrentDataTable = New DataTable()
                    Me.CurrentDataTable.Load(command.ExecuteReader())
                End Using
            End Using
            For Each editor As UltraTextEditor In Me.BoundControls
                editor.ShowCurrentRow()
            Next
        End Sub

        Private Sub ParentContainer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles _ParentContainer.Load
            RaiseEvent ParentFormLoading()
        End Sub

    End Class

End Namespace
