Option Strict Off
Option Explicit On

''' <summary>
''' The courses lines of a candidate's curriculum (PESSOA_CV_CURSO): the lines of o76CVLinhas in this table.
''' </summary>
Friend Class o76CVCurso
    Inherits o76CVLinhas

    Public Sub New()
        MyBase.New("PESSOA_CV_CURSO", "cvc", "o76CVCurso")
    End Sub
End Class
