' Stand-in for the suite's data-access helpers CRLibFAD80 (CRFncAccessoDados, used through
' CR77Lib.oFAD): module options from SIS_OPCAO_MODULO (NroModulo, NroOpcao, Valor), system and
' GEF parameters from SIS_PARAMETRO (TipoGEF, CodEmpresa, CodSistema, NroParam, Valor) and the
' registration grouping of a person type from TIPO_PESSOA (tppCodTipoPessoa, tppCodAgrupMatr).
' Return codes: 0 found, 1 not found (value left empty), 2 database error.
Imports CR77LibLogin

Namespace Global.CRLibFAD80

    Public Enum crEnumFAD_TipoGEF
        gefTPFAD = 0
        crGEF_MDP = 0
    End Enum

    Public Enum crEnumFAD_CodigoSistema
        crFAD_FAD = 0
    End Enum

    Public Class CRFncAccessoDados

        Private Function Le(ByVal pSql As String, ByRef pValor As String, ParamArray pChaves() As Object) As Short
            pValor = ""
            Try
                Dim v As Object = BDAux.BDValor(pSql, pChaves)
                If v Is Nothing Then Return 1
                pValor = CStr(v)
                Return 0
            Catch
                Return 2
            End Try
        End Function

        ''' <summary>Value of option pOpcao of module pModulo.</summary>
        Public Function CR_fGetOpcaoModulo(ByVal pModulo As Integer, ByVal pOpcao As Integer, ByRef pValor As String) As Short
            Return Le("SELECT Valor FROM SIS_OPCAO_MODULO WHERE NroModulo = ? AND NroOpcao = ?", pValor, pModulo, pOpcao)
        End Function

        ''' <summary>Parameter pNroParam of system pCodSistema; a company row wins over the general row ('').</summary>
        Public Function CR_fGetParamGEF(ByVal pTipo As Integer, ByVal pCodEmpresa As String, ByVal pCodSistema As Integer, ByVal pNroParam As Integer, ByRef pValor As String) As Short
            Return Le("SELECT Valor FROM SIS_PARAMETRO WHERE TipoGEF = ? AND CodSistema = ? AND NroParam = ? AND CodEmpresa IN (?, '')" &
                      " ORDER BY CodEmpresa DESC", pValor, pTipo, pCodSistema, pNroParam, If(pCodEmpresa, ""))
        End Function

        Public Function CR_fGetParametrosSistema(ByVal pTipo As Integer, ByVal pCodEmpresa As String, ByVal pCodSistema As Integer, ByVal pNroParam As Integer, ByRef pValor As String) As Short
            Return CR_fGetParamGEF(pTipo, pCodEmpresa, pCodSistema, pNroParam, pValor)
        End Function

        ''' <summary>Registration grouping of person type pTipoPessoa.</summary>
        Public Function CR_fGetAgrupMatricula(ByVal pTipoPessoa As String, ByRef pCodAgrupMatr As String) As Short
            Return Le("SELECT tppCodAgrupMatr FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", pCodAgrupMatr, Trim(pTipoPessoa))
        End Function
    End Class

End Namespace
