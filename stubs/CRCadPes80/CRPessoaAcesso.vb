' Stand-in for CRCadPes80.CRPessoaAcesso (suite personnel registry library): a person's password
' and approval settings, as CRCadastroDePessoal.CR_BuscaAcesso reads them from PESSOA_ACESSO.
Namespace CRCadPes80

    Public Class CRPessoaAcesso
        Public TipoValidade As Short
        Public PrazoValidade As Short
        Public TrocaSenhaProximoAcesso As Short
        Public AprovaVaga As Short
        Public AprovaAumentoQuadro As Short
    End Class

End Namespace
