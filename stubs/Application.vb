' Stand-in for the framework's application start-up: raises the start-up events in order and runs the main form.
Imports System.Windows.Forms

Namespace MicroFour.StrataFrame.Application

    Public NotInheritable Class StrataFrameApplication

        Public Shared Event ShowGateway(ByVal e As ShowGatewayEventArgs)
        Public Shared Event InitializingApplication(ByVal e As InitializingApplicationEventArgs)
        Public Shared Event SetDataSources()
        Public Shared Event UnhandledExceptionFound(ByVal e As UnhandledExceptionFoundEventArgs)
        Public Shared Event ShowLoginAndInitializeForm(ByVal e As ShowLoginAndInitFormEventArgs)

        Public Shared Sub RunApplication()
            AddHandler System.Windows.Forms.Application.ThreadException, _
                Sub(sender, e) RaiseEvent UnhandledExceptionFound(New UnhandledExceptionFoundEventArgs())

            RaiseEvent SetDataSources()
            Dim init As New InitializingApplicationEventArgs()
            RaiseEvent InitializingApplication(init)
            RaiseEvent ShowLoginAndInitializeForm(New ShowLoginAndInitFormEventArgs())

            ' No gateway form is shown: the main form runs again while a handler asks for the gateway.
            Dim gateway As New ShowGatewayEventArgs()
            Do
                RaiseEvent ShowGateway(gateway)
                System.Windows.Forms.Application.Run(CType(Activator.CreateInstance(init.Forms(0)), Form))
            Loop While gateway.ShowGatewayAfterMainFormClose
        End Sub

    End Class

    Public Class ShowGatewayEventArgs
        Inherits EventArgs
        Public Property ShowGatewayAfterMainFormClose As Boolean
    End Class

    Public Class InitializingApplicationEventArgs
        Inherits EventArgs
        ' The forms always used; the first is the main form.
        Public ReadOnly Property Forms As New List(Of Type)
    End Class

    Public Class UnhandledExceptionFoundEventArgs
        Inherits EventArgs
    End Class

    Public Class ShowLoginAndInitFormEventArgs
        Inherits EventArgs
    End Class

End Namespace
