' Stand-in for the suite's helper library CRLib80: the error kinds a library object reports and
' CRBiblioteca.GetTextBoxValue (the value typed in a masked field, without its mask).
Namespace Global.CRLib80

    Public Enum crEnumTipoErro
        crNaoTipado = 0
        crSistema = 1
    End Enum

    Public Class CRBiblioteca
        ''' <summary>The characters typed in a masked text box (its ClipText: the text without the
        ''' mask's literals and placeholders); the Text of a box without a mask.</summary>
        Public Shared Function GetTextBoxValue(ByVal pCampo As Object) As String
            If pCampo Is Nothing Then Return ""
            Try
                Return CStr(CallByName(pCampo, "ClipText", CallType.Get))
            Catch
                Return CStr(CallByName(pCampo, "Text", CallType.Get))
            End Try
        End Function
    End Class

End Namespace
