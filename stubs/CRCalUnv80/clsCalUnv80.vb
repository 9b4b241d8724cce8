' Stand-in for CRCalUnv80 (suite shared-globals library): the module A_CCrl with the globals the
' program keeps there (résumé candidate column, job-map privilege, the exit-interview tabulation
' table T_Tab) and ShellExecute (opens a document with the system's associated program), and the
' module clsCalUnv80, which the program only imports.
Namespace CRCalUnv80

    Public Module clsCalUnv80
    End Module

    ''' <summary>One answer line of the exit-interview tabulation.</summary>
    Public Structure TD_TabQuestao
        Public Ender As Integer
        Public CdQst As Short
        Public TpQst As Short
        Public Cols As Short
        Public ColResp As Short
        Public TotResp As Integer
        Public TipoResposta As Short
    End Structure

    Public Module A_CCrl

        Public CV_colCandidato As Short
        Public CV_sPrivilegioMapCargos As String = ""
        Public T_Tab() As TD_TabQuestao

        ''' <summary>Opens pArquivo with its associated program (verb pOperacao); above 32 when started, as the API answers.</summary>
        Public Function ShellExecute(ByVal hWnd As Object, ByVal pOperacao As String, ByVal pArquivo As String, ByVal pParametros As String, ByVal pDiretorio As String, ByVal nShowCmd As Integer) As Integer
            Try
                Dim psi As New ProcessStartInfo(pArquivo) With {.UseShellExecute = True}
                If pParametros <> "" Then psi.Arguments = pParametros
                If pDiretorio <> "" Then psi.WorkingDirectory = pDiretorio
                If pOperacao <> "" AndAlso pOperacao <> "open" Then psi.Verb = pOperacao
                Process.Start(psi)
                Return 33
            Catch
                Return 2
            End Try
        End Function

    End Module

End Namespace
