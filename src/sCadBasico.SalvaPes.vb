' Copies the pre-registration data typed into the form into the shared oPreCadAdm object and saves
' it, and resets the masked input boxes to free entry. sSalvaPessoaPes fills oPreCadAdm from
' indexed txCampo and txeCampo controls, calls BuscaChave and then Salva, and retries Salva in
' mode 2 when the first save reports 15. Return codes above 2 go to oErr for a message. The
' function returns 0 when the block runs through and 1 when a runtime error reaches its handler.
Imports VBLibrary
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic

Partial Friend Class sCadBasico
	Inherits VB6Form

    '' Páginas Tabstrip

    '' Formatos das máscaras da Caixa de Texto
	
	'Nível / Natureza / Grau


    'PreCadastro

    Private Function sSalvaPessoaPes(ByVal pModo As Short, ByVal pTipo As Short) As Short

        On Error GoTo vbErrorHandler

        With oPreCadAdm

            .CodPreCad = lCodPreCad
            .CodEmpresa = txCampo(63).Text
            ' CShort raises a runtime error when the branch text is empty or not numeric, which
            ' jumps to vbErrorHandler, so nothing is saved and the function returns 1.
            .NroFilial = CShort(txCampo(64).Text)
            .CodLote = txCampo(65).Text
            .TipoPessoa = txCampo(66).Text
            If oFAD.CR_fGetAgrupMatricula(.TipoPessoa, VB6SpecialMethods.ByVal6(.CodAgrupMatr)) Then

                'Só atribui a empresa

            End If

            If S_ZenbeTra.P_colPesFisJur = 2 Then
                .NomeExtenso = txCampo(12).Text
                .NomeReduzido = txCampo(13).Text
            Else
                .NomeExtenso = txCampo(0).Text
                .NomeReduzido = txCampo(1).Text
            End If

            .EndRua = txCampo(22).Text
            .EndNumero = txCampo(23).Text
            .EndComplem = txCampo(24).Text
            .EndBairro = txCampo(58).Text
            .EndCidade = txCampo(25).Text
            .EndEstado = txCampo(26).Text
            .EndCEP = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(6)))

            .Telefone = txCampo(27).Text
            .Ramal = txCampo(28).Text
            .Fax = txCampo(29).Text

            .Email = txCampo(59).Text
            .TelComercial = txCampo(61).Text
            .TelCelular = txCampo(62).Text
            .Localizacao = txCampo(60).Text

            .UserID = txUsrID.Text
            .UserPWD = txUsrPwd.Text

            .BuscaChave()
            .Salva(pModo, pTipo)

            'nao existe registro logo insira
            If .Retorno = 15 Then
                ' The retry keeps pTipo and overwrites Retorno, so the check below sees only the
                ' second save's result.
                .Salva(2, pTipo)
            End If

            If .Retorno > 2 Then
                Call oErr.CR_Msg(.Retorno, 16, "Salva")
            End If


        End With

        ' A save code above 2 still returns 0 here, after its message; only a runtime error yields
        ' 1.
        sSalvaPessoaPes = 0

vbExit:
        Exit Function

vbErrorHandler:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização")
        sSalvaPessoaPes = 1
        Resume vbExit

    End Function
	
	'//++++++++++++++++++++++++++++++++++++++++++++++++
	
    Public Sub sLimpaMasc()

        'A01 e A03 Classe
        txeCampo(0).Mask = ""

        'Prospects / Pessoal /Cônjuge / Dependentes
        txeCampo(7).Mask = ""
        ' Each box loses its input mask, and some also get a format constant, so typing is
        ' unrestricted and that format applies instead.
        txeCampo(7).Format = DocIdentFormat
        txeCampo(8).Mask = ""

        txeCampo(12).Mask = ""
        txeCampo(12).Format = NroPisFormat
        txeCampo(13).Mask = ""

        txeCampo(20).Mask = ""
        txeCampo(20).Format = CPFFormat

        txeCampo(14).Mask = ""

        'telefones
        txeCampo(9).Mask = ""
        txeCampo(10).Mask = ""
        txeCampo(11).Mask = ""


        'Empresa / Filiais
        txeCampo(1).Mask = ""
        txeCampo(1).Format = CgcFormat
        txeCampo(2).Mask = ""
        txeCampo(2).Format = CEIFormat

        txeCampo(3).Mask = ""
        txeCampo(3).Format = CPFFormat

        txeCampo(4).Mask = ""
        txeCampo(4).Format = InscrEstFormat
        txeCampo(5).Mask = ""
        txeCampo(5).Format = InscrMunFormat
        txeCampo(6).Mask = ""

        'A05 Pessoal
        txeCampo(15).Mask = ""
        txeCampo(16).Mask = ""
        txeCampo(17).Mask = ""
        txeCampo(18).Mask = ""
        txeCampo(19).Mask = ""

    End Sub

End Class
