' Stand-in for the framework's message localization settings.
Imports System.Globalization

Namespace MicroFour.StrataFrame.Messaging

    Public Enum MessageKeyDataType
        [String]
    End Enum

    Public NotInheritable Class Localization

        Public Shared Property MessageKeyType As MessageKeyDataType
        Public Shared Property MessageLocaleID As Integer

        ' No language can be chosen here, so the active one is that of the current UI culture.
        Public Shared Function GetActiveLanguage(ByVal applicationKey As String) As Integer
            Return CultureInfo.CurrentUICulture.LCID
        End Function

    End Class

End Namespace
