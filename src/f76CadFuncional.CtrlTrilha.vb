' Records an audit trail of edits to an employee's functional data by comparing a saved snapshot
' with current values. sSalvaCamposCtrlTrilha copies the tracked values into CtAltCmp, mostly from
' oCadPes, plus the last situation looked up through oModObj and the leave-award period held in
' sPesAqsLicPremio. sComparaCamposCtrlTrilha later checks each snapshot field against its current
' source and, for each one that differs, sends oAudit.CR_Registra a message with the matrícula,
' the field label, the current value and the earlier value. The snapshot must be taken before the
' edits reach oCadPes, because the compare treats oCadPes as current and CtAltCmp as previous.
' Some checks depend on HSIS.CustomID and bDadosCadTrilha.
Imports VB = Microsoft.VisualBasic
Partial Friend Class f76CadFuncional
    Inherits VBLibrary.VB6Form
	
	'---------------------------------------------------------------------------------------
	' module    : f76CadFuncional
	' DateTime  : 10/04/2009 08:51
	' Purpose   : Funcoes e rotinas para formulario f76CadFuncional
	'---------------------------------------------------------------------------------------
	
    Private Sub sComparaCamposCtrlTrilha()
        '------------------------------------------------------------------------------------
        ' Verifica se campos controlados p/ Trilha foram alterados
        '------------------------------------------------------------------------------------
        Dim Mensagem As String
        Dim sSitAtual As String = ""

        ' Each branch below builds Mensagem again from the fixed prefix, so no text carries over
        ' from one audited field to the next.
        Mensagem = ""
        '10/02/2020 - Alt.Cad.Func.
        If CtAltCmp.NroRegistro <> oCadPes.CR_PFFNroRegistro Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            ' Worked example: if the snapshot held registration number 100 and oCadPes now holds
            ' 105, the entry ends with "Nro.Registro/Atual: 105  Ant.: 100" after the prefix and
            ' matrícula.
            Mensagem = Mensagem & " - Nro.Registro/Atual: " & oCadPes.CR_PFFNroRegistro & "  " & "Ant.: " & CtAltCmp.NroRegistro
            ' Each changed field gets its own audit entry. Three changed fields give three
            ' entries, and if nothing changed, nothing is written.
            oAudit.CR_Registra(Mensagem)
        End If
        '17/09/2020 - (#121) - Alt.Cad.Func.
        If CtAltCmp.TipoContrato <> oCadPes.CR_PFUTipoContrato Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Tipo Contrato/Atual: " & oCadPes.CR_PFUTipoContrato & "  " & "Ant.: " & CtAltCmp.TipoContrato
            oAudit.CR_Registra(Mensagem)
        End If
        '02/02/2021 - (#174) - Alt.Cad.Func
        If CtAltCmp.CodGRPS <> oCadPes.CR_PFUCodGRPS Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - GPS/Atual: " & oCadPes.CR_PFUCodGRPS & "  " & "Ant.: " & CtAltCmp.CodGRPS
            oAudit.CR_Registra(Mensagem)
        End If

        ' The snapshot value goes through CStr and is compared as text, so a value that renders in
        ' a different text form counts as a change even if it means the same date.
        If CStr(CtAltCmp.DtInicioContrato) <> oCadPes.CR_PFUDtInicioContrato Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Dt.Admissao/Atual: " & oCadPes.CR_PFUDtInicioContrato & "  " & "Ant.: " & CtAltCmp.DtInicioContrato
            oAudit.CR_Registra(Mensagem)
        End If
        If CtAltCmp.CodLotacao <> oCadPes.CR_PFUCodLotacao Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Cód.Lotação/Atual: " & oCadPes.CR_PFUCodLotacao & "  " & "Ant.: " & CtAltCmp.CodLotacao
            oAudit.CR_Registra(Mensagem)
        End If
        '10/02/2020 - Alt.Cad.Func.
        If CtAltCmp.CodHorario <> oCadPes.CR_PFFCodHorario Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Cód.Horário/Atual: " & oCadPes.CR_PFFCodHorario & "  " & "Ant.: " & CtAltCmp.CodHorario
            oAudit.CR_Registra(Mensagem)
        End If
        If CtAltCmp.CodCargo <> oCadPes.CR_PFFCodCargo Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " Cód.Cargo/Atual: " & oCadPes.CR_PFFCodCargo & "  " & "Ant.: " & CtAltCmp.CodCargo
            oAudit.CR_Registra(Mensagem)
        End If
        ' The last situation is not read from oCadPes. It is looked up fresh for mCodPessoa, the
        ' same way the snapshot took it, and kept in sSitAtual so a single lookup serves both the
        ' comparison and the message.
        sSitAtual = oModObj.CR_fGetUltSitPessoa(mCodPessoa)
        If CtAltCmp.UltimaSituacao <> sSitAtual Then
            ' (#12) - Alt.Cad.Func.--------------------------------------------------------------------------------------
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Ult.Situação/Atual: " & sSitAtual & "  " & "Ant.: " & CtAltCmp.UltimaSituacao
            oAudit.CR_Registra(Mensagem)
            '--------------------------------------------------------------------------------------------------------------------
        End If

        If CtAltCmp.CodCentroCusto <> oCadPes.CR_PFUCodCentroCusto Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Cód.Centro Custo/Atual: " & oCadPes.CR_PFUCodCentroCusto & "  " & "Ant.: " & CtAltCmp.CodCentroCusto
            oAudit.CR_Registra(Mensagem)
        End If
        ' The rescission date is also compared as text after CStr, so its formatting must match
        ' how oCadPes exposes it.
        If CStr(CtAltCmp.DtRescisao) <> oCadPes.CR_PFFDtRescisao Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Dt.Rescisão/Atual: " & oCadPes.CR_PFFDtRescisao & "  " & "Ant.: " & CtAltCmp.DtRescisao
            oAudit.CR_Registra(Mensagem)
        End If
        If CtAltCmp.CodMotivoSaida <> oCadPes.CR_PFFCodMotivoSaida Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Cód.Motivo Saida/Atual: " & oCadPes.CR_PFFCodMotivoSaida & "  " & "Ant.: " & CtAltCmp.CodMotivoSaida
            oAudit.CR_Registra(Mensagem)
        End If
        If CtAltCmp.CausaRescisao <> oCadPes.CR_PFFCausaRescisao Then
            'Grava dados para Trilha
            Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
            Mensagem = Mensagem & " - Cód.Causa Rescisão/Atual: " & oCadPes.CR_PFFCausaRescisao & "  " & "Ant.: " & CtAltCmp.CausaRescisao
            oAudit.CR_Registra(Mensagem)
        End If
        '20/05/2019 - (#118) - Movido para o final do bloco
        If Not (HSIS.CustomID = "CST0042" And bDadosCadTrilha = False) Then
            '18/06/2021 - (#98) - Campos Div.Trilha
            If CtAltCmp.CategTrabSefip <> oCadPes.CR_PFUCategTrab Then
                'Grava dados para Trilha
                Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                ' This check and every later one run only inside the guard above. They are skipped
                ' when CustomID is CST0042 and bDadosCadTrilha is False; for any other CustomID
                ' they always run.
                Mensagem = Mensagem & " - Cód.Categ.Trab.Sefip/Atual: " & oCadPes.CR_PFUCategTrab & "  " & "Ant.: " & CtAltCmp.CategTrabSefip
                oAudit.CR_Registra(Mensagem)
            End If

            '09/03/2022 - Att. Trilha
            If CtAltCmp.CategTrabESocial <> oCadPes.CR_PFUESCodCateg Then
                'Grava dados para Trilha
                Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                Mensagem = Mensagem & " - Cód.Categ.Trab. eSocial/Atual: " & oCadPes.CR_PFUESCodCateg & "  " & "Ant.: " & CtAltCmp.CategTrabESocial
                oAudit.CR_Registra(Mensagem)
            End If

            If CtAltCmp.CodMaoObra <> oCadPes.CR_PFUCodMaoObra Then
                'Grava dados para Trilha
                Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                Mensagem = Mensagem & " - Cód.Mão de Obra./Atual: " & oCadPes.CR_PFUCodMaoObra & "  " & "Ant.: " & CtAltCmp.CodMaoObra
                oAudit.CR_Registra(Mensagem)
            End If
            ' The acquisition-period snapshot is turned into text before it is compared with the
            ' value held in oCadPes.
            If CStr(CtAltCmp.PeqAqsFerias) <> oCadPes.CR_PFFPerAquisitivo Then
                'Grava dados para Trilha
                Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                Mensagem = Mensagem & " - Dt.Per.Aquisitivo/Atual: " & oCadPes.CR_PFFPerAquisitivo & "  " & "Ant.: " & CtAltCmp.PeqAqsFerias
                oAudit.CR_Registra(Mensagem)
            End If
            If HSIS.CustomID = "CST0139" Then
                ' Runs only for CustomID CST0139. The current value is read straight from the
                ' on-screen field txCampo(33), not from oCadPes, so it reflects whatever the user
                ' has typed.
                If CStr(CtAltCmp.PeqAqsLicPremio) <> txCampo(33).Text Then
                    'Grava dados para Trilha
                    Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                    Mensagem = Mensagem & " - Dt.Per.Aquisitivo Lic. Prêmio/Atual: " & txCampo(33).Text & "  " & "Ant.: " & CtAltCmp.PeqAqsLicPremio
                    oAudit.CR_Registra(Mensagem)
                End If
            End If
            If CStr(CtAltCmp.DataATS) <> oCadPes.CR_PFFDataInicioATS Then
                'Grava dados para Trilha
                Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                Mensagem = Mensagem & " - Dt.ATS/Atual: " & oCadPes.CR_PFFDataInicioATS & "  " & "Ant.: " & CtAltCmp.DataATS
                oAudit.CR_Registra(Mensagem)
            End If
            If CtAltCmp.CodSindicato <> oCadPes.CR_PFFCodSindicato Then
                'Grava dados para Trilha
                Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                Mensagem = Mensagem & " - Cód.Sindicato/Atual: " & oCadPes.CR_PFFCodSindicato & "  " & "Ant.: " & CtAltCmp.CodSindicato
                oAudit.CR_Registra(Mensagem)
            End If

            '#67 - 26/02/2021
            If HSIS.CustomID = "CST0003" Then
                ' Runs only for CustomID CST0003, which also requires passing the outer guard.
                ' Both expense fields are compared against form controls rather than oCadPes.
                If CtAltCmp.CodBancoAgenciaExp <> txCampo(66).Text Then
                    'Grava dados para Trilha
                    Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                    Mensagem = Mensagem & " - Cód.Banco Expense/Atual: " & txCampo(66).Text & "  " & "Ant.: " & CtAltCmp.CodBancoAgenciaExp
                    oAudit.CR_Registra(Mensagem)
                End If

                ' GetTextBoxValue is called once for the comparison and again to build the
                ' message, so both uses read the control as it stands at that moment.
                If CtAltCmp.ContaCorrenteExp <> oModObj.GetTextBoxValue(txeCampo(23)) Then
                    'Grava dados para Trilha
                    Mensagem = "Cadastro Pessoal/Dados Funcionais/Edita/Alt.Campo/Matr: " & mMatricula
                    Mensagem = Mensagem & " - Conta Corrente Expense/Atual: " & oModObj.GetTextBoxValue(txeCampo(23)) & "  " & "Ant.: " & CtAltCmp.ContaCorrenteExp
                    oAudit.CR_Registra(Mensagem)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Captures the baseline that sComparaCamposCtrlTrilha later treats as the previous values. Run
    ''' it while oCadPes still holds the pre-edit data; calling it after the edits are applied would
    ''' make every comparison match, and no trail would be written.
    ''' </summary>
    Private Sub sSalvaCamposCtrlTrilha()
        '------------------------------------------------------------------------------------
        ' Salva dados de campos controlados p/ Trilha
        '------------------------------------------------------------------------------------

        With CtAltCmp
            ' Unlike the compare, the snapshot has no CustomID guards. Every tracked field is
            ' captured whichever customer variant is active.
            .NroRegistro = oCadPes.CR_PFFNroRegistro
            .TipoContrato = oCadPes.CR_PFUTipoContrato
            .CodGRPS = oCadPes.CR_PFUCodGRPS
            .DtInicioContrato = oCadPes.CR_PFUDtInicioContrato
            .CodLotacao = oCadPes.CR_PFUCodLotacao
            .CodHorario = oCadPes.CR_PFFCodHorario
            .CodCargo = oCadPes.CR_PFFCodCargo
            ' Uses the same lookup as the compare so that both sides of the situation check come
            ' from one source.
            .UltimaSituacao = oModObj.CR_fGetUltSitPessoa(mCodPessoa)
            .CodCentroCusto = oCadPes.CR_PFUCodCentroCusto
            .DtRescisao = oCadPes.CR_PFFDtRescisao
            .CodMotivoSaida = oCadPes.CR_PFFCodMotivoSaida
            .CausaRescisao = oCadPes.CR_PFFCausaRescisao
            '15/05/2020 - (#118) - Campos Div.Trilha
            .CategTrabSefip = oCadPes.CR_PFUCategTrab
            ' The SEFIP and eSocial categories are saved separately because the compare checks
            ' each one as its own field.
            .CategTrabESocial = oCadPes.CR_PFUESCodCateg
            .CodMaoObra = oCadPes.CR_PFUCodMaoObra
            .PeqAqsFerias = oCadPes.CR_PFFPerAquisitivo
            '14/01/2020 - Alt.Cad.Func.
            .DataATS = oCadPes.CR_PFFDataInicioATS
            ' The leave-award period on the next line comes from sPesAqsLicPremio, while the
            ' compare checks it against txCampo(33). Both need to render the same text for an
            ' unchanged period to pass.
            .CodSindicato = oCadPes.CR_PFFCodSindicato
            '29/12/2023 - Lic.Premio
            .PeqAqsLicPremio = sPesAqsLicPremio
        End With
    End Sub


End Class
