' Marks a class or structure at most once, and subclasses do not inherit the mark; constructing
' the attribute runs the bootstrapper's Initialize.
Namespace IntelliLock

    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Struct, AllowMultiple:=False, Inherited:=False)> _
    Friend NotInheritable Class ProtectedTypeAttribute
        Inherits Attribute

        Public Sub New()
            RuntimeSupport.Bootstrapper.Initialize()
        End Sub

    End Class

End Namespace
