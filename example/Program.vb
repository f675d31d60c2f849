''' <summary>
''' Runs a demo: reading the module's own attributes constructs its ProtectedType marker, then it
''' prints the licence status and two keys built from different flag sets, and reports each of four
''' server exceptions.
''' </summary>
<IntelliLock.ProtectedType>
Module Program
    Sub Main()
        GetType(Program).GetCustomAttributes(False)
        Console.WriteLine("Licence status: " & LicenseAccessor.LicenseStatus.ToString())
        Console.WriteLine("Key (processors, OS, machine): " & LicenseKeyGenerator.GenerateKey(True, False, True, True, False, False))
        Console.WriteLine("Key (user, 64-bit, page size): " & LicenseKeyGenerator.GenerateKey(False, True, False, False, True, True))
        For Each failure As Exception In {New ServerError(), New ServerClosed(), New ServerBlocked(), New NoDataReturned()}
            Try
                ' Throwing and then catching as Exception lets GetType report the concrete
                ' exception class rather than the declared type.
                Throw failure
            Catch caught As Exception
                Console.WriteLine(caught.GetType().Name & ": " & caught.Message)
            End Try
        Next
    End Sub
End Module
