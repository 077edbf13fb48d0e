' Stand-in for Xheo.Licensing's ExtendedLicenseProvider: the licensing library can't be had here.
' It grants no licence; no key, file, setting or date makes it grant one.
Namespace Xheo.Licensing

    Public Class ExtendedLicenseProvider
        Inherits LicenseProvider

        Public Overrides Function GetLicense(ByVal context As LicenseContext, ByVal type As Type, ByVal instance As Object, ByVal allowExceptions As Boolean) As License
            If allowExceptions Then
                Throw New LicenseException(type, instance, "No licence is granted for " & type.FullName & ".")
            End If
            Return Nothing
        End Function
    End Class

End Namespace
