' Stands in for the VB6 compatibility runtime's module VBLibrary.VB6SpecialMethods: ByVal6 marks an argument
' that VB6 passed in parentheses (by value) to a ByRef parameter, so the callee works on a copy.
Namespace Global.VBLibrary

    Public Module VB6SpecialMethods

        ''' <summary>Returns a copy of the value, so a ByRef parameter cannot write back to the caller's variable.</summary>
        Public Function ByVal6(Of T)(ByVal Value As T) As T
            Return Value
        End Function

    End Module

End Namespace
