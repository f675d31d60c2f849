' Exposes the license held by LicenseManager.CurrentLicense and its status as read-only module
' properties, reading the current license anew on each access.
Namespace IntelliLock.Licensing
    Friend Module LicenseAccessor

        Public ReadOnly Property License As LicenseInfo
            Get
                Return LicenseManager.CurrentLicense
            End Get
        End Property

        Public ReadOnly Property LicenseStatus As LicenseStatus
            Get
                Return LicenseManager.CurrentLicense.LicenseStatus
            End Get
        End Property

    End Module

End Namespace
