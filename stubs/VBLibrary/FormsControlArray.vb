' Stands in for VB6ControlArray(Of T) of the VB6 compatibility layer (VBLibrary): a VB6 control array.
' Elements are indexed by their VB6 Index (the _NNN ending of the control's Name, else their position).
' Once the form (or user control) that holds the array is built, each element's events are joined to the
' holder's method <array>_<Event>, called with the element's Index first (txCampo_Change(ByRef Index As
' Short), txCampo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short), mnuCadOpc_Click(ByRef Index ...)).
Imports System.Linq.Expressions
Imports System.Reflection
Imports System.Text.RegularExpressions

Namespace VBLibrary

    ''' <summary>
    ''' A control array keeps its elements in a SortedDictionary keyed by the digits after a final
    ''' underscore in the element's name, else by constructor position, moving up past taken keys.
    ''' BindArraysOf scans the owner's fields up to VB6Form, Form or Object and calls BindTo on each
    ''' array, naming it by its WithEvents property when one is recorded; BindTo acts only once. For
    ''' each element, JoinEvents hooks the most derived owner method &lt;array&gt;_&lt;Event&gt;
    ''' whose first parameter is Short or Integer to the same-named event, through a cached compiled
    ''' maker that passes the index first, then none or all event arguments, converting types and
    ''' copying ByRef values back.
    ''' </summary>
    Friend Interface IVB6ControlArray
        Sub BindTo(ByVal owner As Object, ByVal arrayName As String)
    End Interface

    Public Class VB6ControlArray(Of T)
        Implements IEnumerable(Of T), IVB6ControlArray

        Private ReadOnly mItems As New SortedDictionary(Of Integer, T)
        Private mBound As Boolean

        Public Sub New(ByVal ParamArray Controls As T())
            Dim pos As Integer = 0
            For Each c As T In Controls
                If c IsNot Nothing Then
                    Dim idx As Integer = VB6ControlArrayBinder.IndexFromName(c, pos)
                    While mItems.ContainsKey(idx)
                        idx += 1
                    End While
                    mItems(idx) = c
                End If
                pos += 1
            Next
        End Sub

        ''' <summary>The element with VB6 Index <paramref name="Index"/>; a missing element is an error, as in VB6.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As T
            Get
                Dim c As T = Nothing
                If Not mItems.TryGetValue(Index, c) Then
                    Throw New IndexOutOfRangeException("Control array element '" & Index & "' doesn't exist")
                End If
                Return c
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return mItems.Values.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Private Sub BindTo(ByVal owner As Object, ByVal arrayName As String) Implements IVB6ControlArray.BindTo
            If mBound Then Return
            mBound = True
            For Each kv In mItems
                VB6ControlArrayBinder.JoinEvents(kv.Value, kv.Key, owner, arrayName)
            Next
        End Sub

    End Class

    ''' <summary>Joins control array elements' events to the holder's &lt;array&gt;_&lt;Event&gt; methods.</summary>
    Public Module VB6ControlArrayBinder

        Private ReadOnly sSuffix As New Regex("_(\d+)$")

        Friend Function IndexFromName(ByVal c As Object, ByVal position As Integer) As Integer
            Dim n As String = Nothing
            Try
                If TypeOf c Is Control Then
                    n = DirectCast(c, Control).Name
                ElseIf TypeOf c Is ToolStripItem Then
                    n = DirectCast(c, ToolStripItem).Name
                ElseIf TypeOf c Is VB6Component Then
                    n = DirectCast(c, VB6Component).Name
                Else
                    n = CStr(CObj(c).Name)
                End If
            Catch
                n = Nothing
            End Try
            If n IsNot Nothing Then
                Dim m As Match = sSuffix.Match(n)
                If m.Success Then Return Integer.Parse(m.Groups(1).Value)
            End If
            Return position
        End Function

        ''' <summary>Binds every control array held in a field of <paramref name="owner"/> (once per array).</summary>
        Public Sub BindArraysOf(ByVal owner As Object)
            Dim t As Type = owner.GetType()
            While t IsNot Nothing AndAlso t IsNot GetType(VB6Form) AndAlso t IsNot GetType(Form) AndAlso t IsNot GetType(Object)
                For Each f As FieldInfo In t.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                    If GetType(IVB6ControlArray).IsAssignableFrom(f.FieldType) Then
                        Dim arr As IVB6ControlArray = TryCast(f.GetValue(owner), IVB6ControlArray)
                        ' a WithEvents array is stored in a field _<array> behind its property <array>
                        Dim wev As System.Runtime.CompilerServices.AccessedThroughPropertyAttribute = f.GetCustomAttribute(Of System.Runtime.CompilerServices.AccessedThroughPropertyAttribute)()
                        If arr IsNot Nothing Then arr.BindTo(owner, If(wev Is Nothing, f.Name, wev.PropertyName))
                    End If
                Next
                t = t.BaseType
            End While
        End Sub

        Friend Sub JoinEvents(ByVal element As Object, ByVal index As Integer, ByVal owner As Object, ByVal arrayName As String)
            Dim prefix As String = arrayName & "_"
            Dim done As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim t As Type = owner.GetType()
            While t IsNot Nothing AndAlso t IsNot GetType(Object)
                For Each mi As MethodInfo In t.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                    If Not mi.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then Continue For
                    Dim evName As String = mi.Name.Substring(prefix.Length)
                    If done.Contains(evName) Then Continue For
                    Dim ps As ParameterInfo() = mi.GetParameters()
                    If ps.Length = 0 Then Continue For
                    Dim p0 As Type = ps(0).ParameterType
                    If p0.IsByRef Then p0 = p0.GetElementType()
                    If Not (p0 Is GetType(Short) OrElse p0 Is GetType(Integer)) Then Continue For
                    Dim ev As EventInfo = FindEvent(element.GetType(), evName)
                    If ev Is Nothing Then Continue For
                    Dim d As [Delegate] = MakeHandler(ev.EventHandlerType, owner, mi, index)
                    If d Is Nothing Then Continue For
                    ev.AddEventHandler(element, d)
                    done.Add(evName)
                Next
                t = t.BaseType
            End While
        End Sub

        ''' <summary>The most derived public event of that name (a VB6 event shadows the WinForms one).</summary>
        Private Function FindEvent(ByVal t As Type, ByVal name As String) As EventInfo
            While t IsNot Nothing
                For Each ev As EventInfo In t.GetEvents(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
                    If String.Equals(ev.Name, name, StringComparison.OrdinalIgnoreCase) Then Return ev
                Next
                t = t.BaseType
            End While
            Return Nothing
        End Function

        ''' <summary>Compiled makers of handlers, one per (method, event type): maker(owner, index) gives the delegate.</summary>
        Private ReadOnly sMakers As New Dictionary(Of Tuple(Of MethodInfo, Type), Func(Of Object, Integer, [Delegate]))

        ''' <summary>A delegate of the event's type that calls owner.method(Index, event arguments...), or Nothing
        ''' when the method's parameters do not fit the event's.</summary>
        Private Function MakeHandler(ByVal evType As Type, ByVal owner As Object, ByVal mi As MethodInfo, ByVal index As Integer) As [Delegate]
            Dim key As Tuple(Of MethodInfo, Type) = Tuple.Create(mi, evType)
            Dim maker As Func(Of Object, Integer, [Delegate]) = Nothing
            SyncLock sMakers
                If Not sMakers.TryGetValue(key, maker) Then
                    maker = CompileMaker(evType, mi)
                    sMakers(key) = maker
                End If
            End SyncLock
            Return If(maker Is Nothing, Nothing, maker(owner, index))
        End Function

        Private Function CompileMaker(ByVal evType As Type, ByVal mi As MethodInfo) As Func(Of Object, Integer, [Delegate])
            Dim inv As MethodInfo = evType.GetMethod("Invoke")
            Dim dps As ParameterInfo() = inv.GetParameters()
            Dim mps As ParameterInfo() = mi.GetParameters()
            Dim extra As Integer = mps.Length - 1
            If extra <> 0 AndAlso extra <> dps.Length Then Return Nothing
            Dim ownerPar As ParameterExpression = Expression.Parameter(GetType(Object), "owner")
            Dim indexPar As ParameterExpression = Expression.Parameter(GetType(Integer), "index")
            Dim lambdaPars As ParameterExpression() = dps.Select(Function(p) Expression.Parameter(p.ParameterType, p.Name)).ToArray()
            Dim idxType As Type = mps(0).ParameterType
            If idxType.IsByRef Then idxType = idxType.GetElementType()
            Dim idxVar As ParameterExpression = Expression.Variable(idxType, "Index")
            Dim vars As New List(Of ParameterExpression) From {idxVar}
            Dim body As New List(Of Expression) From {Expression.Assign(idxVar, Expression.Convert(indexPar, idxType))}
            Dim args As New List(Of Expression) From {idxVar}
            Dim writeBack As New List(Of Expression)
            For i As Integer = 0 To extra - 1
                Dim mt As Type = mps(i + 1).ParameterType
                If mt.IsByRef Then mt = mt.GetElementType()
                Dim lp As ParameterExpression = lambdaPars(i)
                If lp.Type Is mt Then
                    args.Add(lp)
                Else
                    Dim tmp As ParameterExpression = Expression.Variable(mt)
                    vars.Add(tmp)
                    body.Add(Expression.Assign(tmp, Expression.Convert(lp, mt)))
                    args.Add(tmp)
                    If lp.IsByRef Then writeBack.Add(Expression.Assign(lp, Expression.Convert(tmp, lp.Type)))
                End If
            Next
            body.Add(Expression.Call(Expression.Convert(ownerPar, mi.DeclaringType), mi, args))
            body.AddRange(writeBack)
            If inv.ReturnType IsNot GetType(Void) Then body.Add(Expression.Default(inv.ReturnType))
            Dim handler As LambdaExpression = Expression.Lambda(evType, Expression.Block(inv.ReturnType, vars, body), lambdaPars)
            Return Expression.Lambda(Of Func(Of Object, Integer, [Delegate]))(Expression.Convert(handler, GetType([Delegate])), ownerPar, indexPar).Compile()
        End Function

    End Module

End Namespace
