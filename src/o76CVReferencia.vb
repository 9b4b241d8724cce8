Option Strict Off
Option Explicit On

''' <summary>
''' The references lines of a candidate's curriculum (PESSOA_CV_REFERENCIA): the lines of o76CVLinhas in this table.
''' </summary>
Friend Class o76CVReferencia
    Inherits o76CVLinhas

    Public Sub New()
        MyBase.New("PESSOA_CV_REFERENCIA", "cvr", "o76CVReferencia")
    End Sub
End Class
