Option Strict Off
Option Explicit On

''' <summary>
''' The work experience lines of a candidate's curriculum (PESSOA_CV_EXPERIENCIA): the lines of o76CVLinhas in this table.
''' </summary>
Friend Class o76CVExperiencia
    Inherits o76CVLinhas

    Public Sub New()
        MyBase.New("PESSOA_CV_EXPERIENCIA", "cve", "o76CVExperiencia")
    End Sub
End Class
