Imports System.ComponentModel

Namespace Licensing

    ''' <summary>
    ''' The licence provider of the library's licensed types. It grants no licence: GetLicense always
    ''' returns Nothing, so LicenseManager.Validate throws LicenseException.
    ''' </summary>
    Public Class LicenseProviderType
        Inherits LicenseProvider

        Public Overrides Function GetLicense(ByVal context As LicenseContext, ByVal type As Type, ByVal instance As Object, ByVal allowExceptions As Boolean) As License
            Return Nothing
        End Function

    End Class

    ''' <summary>
    ''' The licence provider named by the SunCalendar modules; it grants no licence either.
    ''' </summary>
    Public Class ControlLicenseProvider
        Inherits LicenseProviderType
    End Class

End Namespace
