' Stands in for the VB6 compatibility runtime's module VBLibrary.VB6ArrayMethods: VB6's ReDim, ReDim Preserve,
' Erase and UBound. New elements of structures that declare InitializeUDT (the migrated UDTs with fixed-length
' strings) are initialised, as VB6 created every UDT element ready to use.
Imports System.Reflection

Namespace Global.VBLibrary

    Public Module VB6ArrayMethods

        ''' <summary>VB6 UBound(array, dimension); an array never dimensioned raises error 9.</summary>
        Public Function UBound6(ByVal Array As Object, Optional ByVal Rank As Integer = 1) As Integer
            If Array Is Nothing OrElse Not TypeOf Array Is System.Array Then Err.Raise(9)
            Return DirectCast(Array, System.Array).GetUpperBound(Rank - 1)
        End Function

        ''' <summary>VB6 ReDim arr(lower To upper): a new array of new elements.</summary>
        Public Sub Redim6(Of T)(ByRef arr As T(), ByVal Lower As Integer, ByVal Upper As Integer)
            Dim a(Upper) As T
            InitializeElements(a, 0)
            arr = a
        End Sub

        ''' <summary>VB6 ReDim Preserve arr(lower To upper): keeps the elements that still fit.</summary>
        Public Sub RedimPreserve6(Of T)(ByRef arr As T(), ByVal Lower As Integer, ByVal Upper As Integer)
            Dim kept As Integer = If(arr Is Nothing, 0, arr.Length)
            System.Array.Resize(arr, Upper + 1)
            If kept < arr.Length Then InitializeElements(arr, kept)
        End Sub

        ''' <summary>VB6 Erase on a dynamic array: frees it.</summary>
        Public Sub Erase6(Of T)(ByRef arr As T())
            arr = Nothing
        End Sub

        Private Sub InitializeElements(Of T)(ByVal a As T(), ByVal first As Integer)
            If Not GetType(T).IsValueType Then Exit Sub
            Dim init As MethodInfo = GetType(T).GetMethod("InitializeUDT", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, Type.EmptyTypes, Nothing)
            If init Is Nothing Then Exit Sub
            For i As Integer = first To a.Length - 1
                ' Typed ValueType, not Object: VB would hand Invoke a copy of an Object-typed box.
                Dim boxed As ValueType = DirectCast(CObj(a(i)), ValueType)
                init.Invoke(boxed, Nothing)
                a(i) = DirectCast(CObj(boxed), T)
            Next
        End Sub

    End Module

End Namespace
