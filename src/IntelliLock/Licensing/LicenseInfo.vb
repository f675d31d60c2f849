' No signing key ships with this program, so a licence file that is found is never taken as valid.
Namespace IntelliLock.Licensing

    Friend Enum LicenseStatus
        NotFound
        Invalid
    End Enum

    Friend Class LicenseInfo

        Public ReadOnly Property LicenseStatus As LicenseStatus

        Public Sub New(ByVal path As String)
            LicenseStatus = If(IO.File.Exists(path), LicenseStatus.Invalid, LicenseStatus.NotFound)
        End Sub

    End Class

End Namespace
