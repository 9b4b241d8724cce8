Option Strict Off
Option Explicit On

''' <summary>
''' The schooling lines of a candidate's curriculum (PESSOA_CV_FORMACAO): the lines of o76CVLinhas in this table.
''' </summary>
Friend Class o76CVFormacao
    Inherits o76CVLinhas

    Public Sub New()
        MyBase.New("PESSOA_CV_FORMACAO", "cvf", "o76CVFormacao")
    End Sub
End Class
