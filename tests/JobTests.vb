''' <summary>
''' Tests that the four server exceptions carry distinct fixed messages. They also check that the
''' licence status reads NotFound at first and Invalid once an existing temp file becomes the
''' current licence. Finally, they check that a key repeats for the same flags and changes when a
''' flag changes. Marked carries the attribute, so reading its attributes constructs ProtectedType.
''' </summary>
<IntelliLock.ProtectedType>
Friend Class Marked
End Class

Public Class JobTests

    <Fact>
    Public Sub ServerFailuresReportTheirOwnFixedMessage()
        Dim messages = {New ServerError().Message, New ServerClosed().Message, New ServerBlocked().Message, New NoDataReturned().Message}
        ' A distinct count of 4 means no two of the exception types share a message.
        Assert.Equal(4, messages.Distinct().Count())
        Assert.Equal(New ServerClosed().Message, messages(1))
    End Sub

    <Fact>
    Public Sub RuntimeStartsOnceAndStatusFollowsTheCurrentLicence()
        GetType(Marked).GetCustomAttributes(False)
        Assert.Equal(LicenseStatus.NotFound, LicenseAccessor.LicenseStatus)
        Dim file = IO.Path.GetTempFileName()
        ' Any existing file yields Invalid, because LicenseInfo only checks whether the path
        ' exists.
        LicenseManager.CurrentLicense = New LicenseInfo(file)
        GetType(Marked).GetCustomAttributes(False)
        Assert.Equal(LicenseStatus.Invalid, LicenseAccessor.LicenseStatus)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SameFlagsGiveTheSameKeyAndOtherFlagsAnother()
        Dim key = LicenseKeyGenerator.GenerateKey(True, True, False, False, False, True)
        Assert.Equal(key, LicenseKeyGenerator.GenerateKey(True, True, False, False, False, True))
        Assert.NotEqual(key, LicenseKeyGenerator.GenerateKey(True, False, False, False, False, True))
    End Sub

End Class
