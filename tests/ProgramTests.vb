Imports System.Data.Common
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MicroFour.StrataFrame.Data
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test shares the process-wide working folder, data sources and open forms, which is why
''' parallel runs are turned off for the assembly. Dispose runs after each test.
''' </summary>
Public Class ProgramTests
    Implements IDisposable

    <Fact>
    Public Sub ProgramOpensForm1AndEndsWithCodeZeroWhenItCloses()
        MakeDatabase(1)
        ' The close request goes through the window manager, so one must be running for the
        ' request to reach Form1. The Finally block kills it whatever the outcome.
        Dim windowManager As Process = Start("matchbox-window-manager", "")
        Try
            ' The path is quoted so that a folder with spaces stays one argument.
            Dim program As Process = Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BoundControlTest.exe") & """")
            ' wmctrl fails until a window titled exactly Form1 is there to close, as a user closes it.
            Dim closer As Process
            ' Polls every half second until a close succeeds or the program ends by itself. In the
            ' second case the last close attempt failed, so the next assert fails.
            Do
                Threading.Thread.Sleep(500)
                closer = Start("wmctrl", "-F -c Form1")
                closer.WaitForExit()
            Loop Until closer.ExitCode = 0 OrElse program.HasExited
            Assert.Equal(0, closer.ExitCode)
            ' The program must end within twenty seconds of its main form closing. Ending at all
            ' shows that the start-up loop did not run the main form again.
            Assert.True(program.WaitForExit(20000))
            Assert.Equal(0, program.ExitCode)
        Finally
            windowManager.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Form1LoadsTheTop20Customers()
        ' Twenty-five customers is more than the 20 the query asks for, so a count of exactly 20
        ' shows the limit was applied while Show ran.
        MakeDatabase(25)
        Using form As New Form1()
            form.Show()
            Assert.Equal(20, form.Customer1.CurrentDataTable.Rows.Count)
        End Using
    End Sub

    ''' <summary>
    ''' With 25 customers, the first row has pk 1 and a NULL middle name, which shows as an empty
    ''' string. With 0 customers, the empty table leaves every editor empty. The count field reads
    ''' "4" in both cases, so it does not come from the data.
    ''' </summary>
    <Theory>
    <InlineData(25, "1", "First1", "", "Last1")>
    <InlineData(0, "", "", "", "")>
    Public Sub CustomerOpensCustomerFormBoundToForm1sCustomer(ByVal customers As Integer, ByVal pk As String, _
            ByVal first As String, ByVal middle As String, ByVal last As String)
        MakeDatabase(customers)
        Using form As New Form1()
            form.Show()
            ' Opening the form twice checks that the form works again after the first one is
            ' disposed. The empty BoundControls shows that the child's editors left Form1's
            ' Customer1 when they were disposed.
            For opened As Integer = 1 To 2
                Dim shown As String() = Nothing
                ' The handler is armed before the click because PerformClick blocks in the modal
                ' dialog until it closes. The timer fires inside that modal loop.
                WhenShown(Of CustomerForm)(Sub(customerForm)
                                               shown = {customerForm.UltraTextEditor1.Text, customerForm.UltraTextEditor2.Text, _
                                                        customerForm.UltraTextEditor3.Text, customerForm.UltraTextEditor4.Text, _
                                                        customerForm.txtCount.Text}
                                               customerForm.Close()
                                           End Sub)
                form.btnCustomer.PerformClick()
                Assert.Equal({pk, first, middle, last, "4"}, shown)
                Assert.Empty(form.Customer1.BoundControls)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ShowDialogOpensChildDialogAndTheCountStays()
        MakeDatabase(1)
        Using form As New Form1()
            form.Show()
            Dim closed As Boolean = False
            Dim count As String = Nothing
            WhenShown(Of CustomerForm)(Sub(customerForm)
                                           ' A second handler is armed inside the first one for
                                           ' the same reason. The count is read after the child
                                           ' dialog has closed, so it shows that the dialog left
                                           ' the field unchanged.
                                           WhenShown(Of ChildDialog)(Sub(dialog)
                                                                         dialog.btnClose.PerformClick()
                                                                         closed = True
                                                                     End Sub)
                                           customerForm.btnChildDialog.PerformClick()
                                           count = customerForm.txtCount.Text
                                           customerForm.Close()
                                       End Sub)
            form.btnCustomer.PerformClick()
            Assert.True(closed)
            Assert.Equal("4", count)
        End Using
    End Sub

    ' Lets the closed forms' windows go, so that the program's Form1 is the only window of that title.
    Public Sub Dispose() Implements IDisposable.Dispose
        Application.DoEvents()
    End Sub

    ' Makes MyDatabase.db from the shipped schema in a new working folder, with the given number of
    ' customers (the first with no middle name), and sets the program's data sources on it.
    Private Shared Sub MakeDatabase(ByVal customers As Integer)
        ' The connection string names a relative file, so each call gets a fresh database in its
        ' own new folder.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' The program's own non-public SetDataSources is called through reflection, so the test
        ' registers the same data sources the program does.
        GetType(AppMain).GetMethod("SetDataSources", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        Using connection As DbConnection = ConnectionManager.CreateConnection("")
            connection.Open()
            Using command As DbCommand = connection.CreateCommand()
                ' The recursive query counts from 1 up to @count. For 25, the values run from 1 to
                ' 25. For 0, the seed row 1 is still produced, and the final WHERE i <= @count
                ' drops it, leaving no customers.
                command.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "customers.sql")) & _
                    "WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < @count) " & _
                    "INSERT INTO Customers (cust_FirstName, cust_MiddleName, cust_LastName) " & _
                    "SELECT 'First' || i, CASE i WHEN 1 THEN NULL ELSE 'Middle' || i END, 'Last' || i FROM n WHERE i <= @count"
                Dim count As DbParameter = command.CreateParameter()
                count.ParameterName = "@count"
                count.Value = customers
                command.Parameters.Add(count)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' Runs the action on the open form of type T, from inside the modal loop that shows it.
    Private Shared Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        ' This timer ticks on the UI thread's message loop, so it also ticks inside a modal
        ' dialog's loop.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim form As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If form Is Nothing Then Return
                                   ' The timer is disposed before the action runs. The action may
                                   ' open another modal loop, where a live timer would tick again
                                   ' and repeat the action.
                                   timer.Dispose()
                                   action(form)
                               End Sub
        timer.Start()
    End Sub

    Private Shared Function Start(ByVal file As String, ByVal arguments As String) As Process
        ' The file is started directly rather than through the shell.
        Return Process.Start(New ProcessStartInfo(file, arguments) With {.UseShellExecute = False})
    End Function

End Class
