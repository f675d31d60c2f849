' Defines four exceptions derived from ApplicationException, each with only a parameterless
' constructor and a Message fetched from HiddenStrings.GetString with its own fixed numeric key.
' They share no state, and none carries extra data, so callers tell failures apart only by
' exception type.
Namespace OrdVolume

    ''' <summary>
    ''' Declared Friend, unlike the other three, so code outside this assembly can catch it only as
    ''' ApplicationException.
    ''' </summary>
    Friend Class ServerError
        Inherits ApplicationException
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Overriding Message replaces the base default text, and the lookup runs again on every
        ''' read.
        ''' </summary>
        Public Overrides ReadOnly Property Message() As String
            Get
                Return HiddenStrings.GetString(12944)
            End Get
        End Property
    End Class

    Public Class ServerClosed
        Inherits ApplicationException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Overrides ReadOnly Property Message() As String
            Get
                Return HiddenStrings.GetString(13104)
            End Get
        End Property
    End Class

    Public Class ServerBlocked
        Inherits ApplicationException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Overrides ReadOnly Property Message() As String
            Get
                Return HiddenStrings.GetString(13286)
            End Get
        End Property
    End Class

    Public Class NoDataReturned
        Inherits ApplicationException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Overrides ReadOnly Property Message() As String
            Get
                Return HiddenStrings.GetString(13834)
            End Get
        End Property
    End Class

End Namespace
