Option Strict Off
Option Explicit On

''' <summary>
''' The areas of interest lines of a candidate's curriculum (PESSOA_CV_INTERESSE): the lines of o76CVLinhas in this table.
''' </summary>
Friend Class o76CVInteresse
    Inherits o76CVLinhas

    Public Sub New()
        MyBase.New("PESSOA_CV_INTERESSE", "cvi", "o76CVInteresse")
    End Sub
End Class
