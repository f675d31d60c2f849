' Stand-in for the program's hidden string table: it decodes nothing and returns a marker made from the number.
Namespace YLdPXRucPv178tNSyH
    Friend Class qvLF9sbhk9Ga8MP3WN
        Public Shared Function rS71CmeoED(ByVal number As Integer) As String
            Return "#" & number
        End Function
    End Class
End Namespace
