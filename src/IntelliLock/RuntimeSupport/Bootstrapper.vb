Namespace IntelliLock.RuntimeSupport
    Friend Module Bootstrapper

        Public Sub Initialize()
            ' Only a missing licence is created here, so one already assigned, such as by a test,
            ' is kept.
            If Licensing.LicenseManager.CurrentLicense Is Nothing Then
                Licensing.LicenseManager.CurrentLicense = New Licensing.LicenseInfo(IO.Path.Combine(AppContext.BaseDirectory, "app.license"))
            End If
        End Sub

    End Module
End Namespace
