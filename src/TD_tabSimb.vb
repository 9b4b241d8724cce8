' Holds two 30-character fixed-length strings; create it with the Boolean constructor or
' InitializeUDT before use, and cloning also clones each string.
Option Strict Off
Option Explicit On

Imports VBLibrary

Friend Structure TD_tabSimb
	Implements System.ICloneable
	Dim tabela As VB6FixedString
	Dim Chave As VB6FixedString
    Public Sub New(ByVal dummyArg As Boolean)
        InitializeUDT()
    End Sub
    Public Sub InitializeUDT()
        tabela = New VB6FixedString(30)
        Chave = New VB6FixedString(30)
    End Sub
    Public Function Clone() As TD_tabSimb
        ' Assigning Me copies the structure's fields, then each string is replaced by its own
        ' Clone.
        Dim d As TD_tabSimb = Me
        d.tabela = tabela.Clone()
        d.Chave = Chave.Clone()
        Return d
    End Function
    Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
        Return Clone()
    End Function
End Structure
