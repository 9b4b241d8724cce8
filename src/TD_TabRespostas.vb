Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One answer column of a question in the tabulation of f76EDFichaTabulacao: its column number, its
''' title (fixed 40 characters, as the VB6 type held it), how often it was chosen and that count as a
''' percentage of the forms.
''' </summary>
Friend Structure TD_TabRespostas
    Implements System.ICloneable
    Dim NroCol As Short
    Dim Titulo As VB6FixedString
    Dim FrqResp As Integer
    Dim Percent As Double
    ''' <summary>
    ''' A structure cannot declare a parameterless Sub New; this unused flag only triggers
    ''' initialisation.
    ''' </summary>
    Public Sub New(ByVal dummyArg As Boolean)
        InitializeUDT()
    End Sub
    Public Sub InitializeUDT()
        Titulo = New VB6FixedString(40)
    End Sub
    Public Function Clone() As TD_TabRespostas
        Dim d As TD_TabRespostas = Me
        d.Titulo = Titulo.Clone()
        Return d
    End Function
    Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
        Return Clone()
    End Function
End Structure
