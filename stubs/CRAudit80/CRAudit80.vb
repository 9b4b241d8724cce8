' Stand-in for the suite's audit trail CRAudit80 (used through CR77Lib.oAudit): CR_Registra
' writes one row to SIS_TRILHA_AUDITORIA (DataHora, CodUsuario, CodEmpresa, NroModulo, Estacao,
' Descricao) while the session's GeraTrilha is on.
Imports CR77LibLogin

Namespace Global.CRAudit80

    Public Class CRAuditoria
        Public Property CR_aUserID As String = ""
        Public Property CR_aCodEmpresa As String = ""

        ''' <summary>Writes pDescricao to the trail; False when it could not be written.</summary>
        Public Function CR_Registra(ByVal pDescricao As String) As Boolean
            If Not HSIS.GeraTrilha Then Return True
            Try
                BDAux.BDConsulta("INSERT INTO SIS_TRILHA_AUDITORIA (DataHora, CodUsuario, CodEmpresa, NroModulo, Estacao, Descricao) VALUES (?, ?, ?, ?, ?, ?)",
                    Now, If(CR_aUserID <> "", CR_aUserID, UCase(HSIS.UsrNome)), If(CR_aCodEmpresa <> "", CR_aCodEmpresa, HSIS.CodEmpresa),
                    HSIS.NroModulo, HSIS.NomeEstacao, Left(If(pDescricao, ""), 255))
                Return True
            Catch
                Return False
            End Try
        End Function
    End Class

End Namespace
