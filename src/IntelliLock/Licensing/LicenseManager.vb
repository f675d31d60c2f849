Namespace IntelliLock.Licensing
    Friend Module LicenseManager

        ''' <summary>
        ''' Stays Nothing until assigned, for example by Bootstrapper.Initialize.
        ''' </summary>
        Public Property CurrentLicense As LicenseInfo

    End Module
End Namespace
