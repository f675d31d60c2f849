' Builds a key string from the machine and user properties that the six Boolean flags select,
' handing the work to LicenseEngine.Core under its shared lock.
Namespace IntelliLock.Licensing


    Friend Class LicenseKeyGenerator

        Public Shared Function GenerateKey(ByVal processorCount As Boolean, ByVal userName As Boolean, ByVal osVersion As Boolean, ByVal machineName As Boolean, ByVal is64BitOs As Boolean, ByVal pageSize As Boolean) As String
            ' Holding SyncRoot keeps each Reset and ComputeKey pair on the shared core from
            ' interleaving with other callers.
            SyncLock LicenseEngine.Core.SyncRoot
                LicenseEngine.Core.Reset(False)
                ' userName is passed fourth, after osVersion and machineName.
                Return LicenseEngine.Core.ComputeKey(processorCount, osVersion, machineName, userName, is64BitOs, pageSize)
            End SyncLock
        End Function

        Public Sub New()
            RuntimeSupport.Bootstrapper.Initialize()
        End Sub

    End Class

End Namespace
