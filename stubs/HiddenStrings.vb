' Stand-in for the program's hidden string table: it decodes nothing and returns a marker made from the number.
Friend Class HiddenStrings
    Public Shared Function GetString(ByVal number As Integer) As String
        Return "#" & number
    End Function
End Class
