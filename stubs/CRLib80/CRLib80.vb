' Stand-in for the suite's helper library CRLib80: the error kinds a library object reports and
' CRBiblioteca.GetTextBoxValue (the value typed in a masked field, without its mask).
Namespace Global.CRLib80

    Public Enum crEnumTipoErro
        crNaoTipado = 0
        crSistema = 1
    End Enum

    Public Class CRBiblioteca
        ''' <summary>The characters typed in a (masked) text box: its ClipText when it has one, else
        ''' its Text without the mask's placeholder and literal characters.</summary>
        Public Shared Function GetTextBoxValue(ByVal pCampo As Object) As String
            If pCampo Is Nothing Then Return ""
            Try
                Return CStr(CallByName(pCampo, "ClipText", CallType.Get))
            Catch
            End Try
            Dim s As String = CStr(CallByName(pCampo, "Text", CallType.Get))
            Dim sb As New System.Text.StringBuilder
            For Each c As Char In s
                If Char.IsLetterOrDigit(c) Then sb.Append(c)
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
