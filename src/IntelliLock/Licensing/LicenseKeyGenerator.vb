Namespace IntelliLock.Licensing


    Friend Class LicenseKeyGenerator

        Public Shared Function GenerateKey(ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean, ByVal flag4 As Boolean, ByVal flag5 As Boolean, ByVal flag6 As Boolean) As String
            ' The lock spans Reset and ComputeKey, so no other thread can run between them.
            SyncLock LicenseEngine.Core.SyncRoot
                LicenseEngine.Core.Reset(False)
                ' flag2 is passed fourth, after flag3 and flag4.
                Return LicenseEngine.Core.ComputeKey(flag1, flag3, flag4, flag2, flag5, flag6)
            End SyncLock
        End Function

        Public Sub New()
            RuntimeSupport.Bootstrapper.Initialize()
        End Sub

    End Class

End Namespace
