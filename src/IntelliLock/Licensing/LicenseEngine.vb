Namespace IntelliLock.Licensing
    ''' <summary>
    ''' Builds a short machine key by hashing selected environment facts, using one builder held by
    ''' the shared instance.
    ''' </summary>
    Friend Class LicenseEngine

        Public Shared ReadOnly Core As New LicenseEngine()
        Public ReadOnly SyncRoot As New Object()
        ''' <summary>
        ''' Text builds up across ComputeKey calls until Reset(False) clears it, so a key also
        ''' reflects earlier calls.
        ''' </summary>
        Private ReadOnly parts As New Text.StringBuilder()

        Public Sub Reset(ByVal keep As Boolean)
            If Not keep Then parts.Clear()
        End Sub

        Public Function ComputeKey(ByVal processorCount As Boolean, ByVal osVersion As Boolean, ByVal machineName As Boolean, ByVal userName As Boolean, ByVal is64BitOs As Boolean, ByVal pageSize As Boolean) As String
            Dim flags() As Boolean = {processorCount, osVersion, machineName, userName, is64BitOs, pageSize}
            Dim facts() As Object = {Environment.ProcessorCount, Environment.OSVersion, Environment.MachineName, Environment.UserName, Environment.Is64BitOperatingSystem, Environment.SystemPageSize}
            For i = 0 To 5
                ' Each chosen fact gets its index as a prefix, e.g. processors alone on an 8-core
                ' machine appends "08|".
                If flags(i) Then parts.Append(i).Append(facts(i)).Append("|"c)
            Next
            ' SHA-256 of the UTF-8 text, with only the first 8 bytes hex-encoded, gives 16
            ' uppercase characters.
            Return Convert.ToHexString(Security.Cryptography.SHA256.HashData(Text.Encoding.UTF8.GetBytes(parts.ToString())), 0, 8)
        End Function

    End Class
End Namespace
