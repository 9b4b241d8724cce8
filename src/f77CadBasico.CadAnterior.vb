' Copies a previous person's registration into the current form: both the stored photo and the
' personal data. sInsereImagem finds a photo table's key and image columns by position and copies
' the image from a source person code to a destination code. sBuscaDadosPessoaisCadAnt calls it
' with CR77Lib.I_fContinuaCadAntCdPes as the source and lCodPessoa as the destination. It then
' loads the photo control and asks S_ZenbeTra.oCadPes for the source person's data, which it
' copies into the indexed txCampo, txeCampo, chkOpc and opOpc controls. Both routines rely on
' numbered statements or labels so their error handlers can resume at a known cleanup point.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports VBLibrary
Imports VBLibrary.VB6Library.Extensions

Partial Friend Class f77CadBasico
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Treats column 0 of pTabela as the person key and column 1 as the image, judged only by
    ''' column order in a one-row probe query. It reads the source image over a separate client-side
    ''' connection with a 300-second timeout. It then inserts a destination row with a NULL image
    ''' through the shared BDConexao, and updates that row with an adLongVarBinary parameter sized
    ''' ActualSize + 100 and filled by AppendChunk. If the source has no row, nothing is inserted or
    ''' updated.
    ''' </summary>
    Private Sub sInsereImagem(ByRef pTabela As String, ByRef pCodPessoaOrigem As Integer, ByRef pCodPessoaDestino As Integer)
10000:  On Error GoTo L2

10005:  Dim lConn As ADODB.Connection
10010:  Dim lCnsCmd As ADODB.Command
10015:  Dim lCmdParam As ADODB.Parameter
10020:  Dim lResultCmd As ADODB.Recordset
10025:  Dim lCnsRs As ADODB.Recordset
10035:  Dim FieldVariant = Nothing
10040:  Dim FieldArray() As Byte
10045:  Dim lFieldSize As Integer
10050:  Dim iRetorno As Short

10055:  Dim sSQL As String = ""

10060:  Select Case CR77LibLogin.HSIS.BDClasse
            ' Only the column names at ordinals 0 and 1 of this result are used later, so one row
            ' is enough; TOP 1 limits the read on these engines.
            Case eDBEngine.ADO_SQLServer, eDBEngine.ADO_Access
10065:          sSQL = "SELECT TOP 1 *"
10070:          sSQL = sSQL & " FROM "
10075:          sSQL = sSQL & pTabela
            ' Oracle has no TOP, so the row limit is expressed with ROWNUM = 1 in the WHERE clause
            ' instead.
            Case eDBEngine.ADO_Oracle
10080:          sSQL = "SELECT *"
10085:          sSQL = sSQL & " FROM "
10090:          sSQL = sSQL & pTabela
10095:          sSQL = sSQL & " WHERE "
10100:          sSQL = sSQL & "ROWNUM = 1"

10105:  End Select

10110:  lResultCmd = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        'acerta string de conexão
10115:  lConn = New ADODB.Connection
        'Tempo de resposta (timeout) do servidor em uma conexão SQL (padrao :15)
10125:  lConn.CursorLocation = ADODB.CursorLocationEnum.adUseClient
10130:  lConn.ConnectionTimeout = 300
10135:  lConn.Open(CR77LibLogin.HSIS.BDCnxString)

        'Pesquisa registros
10145:  sSQL = "SELECT " & lResultCmd.Fields(1).Name & " FROM " & pTabela & " WHERE " & lResultCmd.Fields(0).Name & "=" & pCodPessoaOrigem
10150:  lCnsRs = lConn.Execute(sSQL, , 1)

        'Verifica se pessoa a ser usada como modelo tem foto
10155:  If Not lCnsRs.EOF Then

            'Cria um registro na tabela alvo para receber a foto
10160:      sSQL = "INSERT INTO " & pTabela & " (" & lResultCmd.Fields(0).Name & "," & lResultCmd.Fields(1).Name & ") VALUES (" & pCodPessoaDestino & ",NULL)"
10165:      CR77LibLogin.HSIS.BDConexao.Execute(sSQL)

            'monta a consulta com os dados base
            'le a imagem da pessoa modelo
10170:      FieldVariant = lCnsRs.Fields(0).Value()

            'extrai a imagem para a variável auxiliar
10175:      FieldArray = FieldVariant

            'guarda o tamanho da imagem
10180:      lFieldSize = lCnsRs.Fields(0).ActualSize

            'elimina a variável auxiliar
10185:      lCnsRs = Nothing

10190:      sSQL = "UPDATE " & pTabela & " SET " & lResultCmd.Fields(1).Name & "=? WHERE " & lResultCmd.Fields(0).Name & "=" & pCodPessoaDestino

            'Monta a string de comando para atualização
10195:      lCnsCmd = New ADODB.Command

10200:      With lCnsCmd
                'Preenche o objeto comando
10205:          .ActiveConnection = CR77LibLogin.HSIS.BDConexao
10210:          .CommandText = sSQL
10215:          .CommandType = ADODB.CommandTypeEnum.adCmdText

                ' "Cadastra um campo como parametro de pesquisa"
10220:          lCmdParam = .CreateParameter("Foto", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, lFieldSize + 100, System.Reflection.Missing.Value)
                ' "Copia a imagem para o parametro"
10225:          lCmdParam.AppendChunk(FieldArray)
                'acrescenta o parâmetro à connection
10230:          .Parameters.Append(lCmdParam)
                'Executa
10235:          lCnsRs = .Execute()
10240:      End With

10245:  End If

        'elimina os objetos utilizados neste procedimento
L0:
        ' L0 is reached both after a normal run and through Resume L0 from the handler, so lConn
        ' may be Nothing or never opened; the guard closes it only when it is actually open.
        If lConn IsNot Nothing AndAlso lConn.State = ADODB.ObjectStateEnum.adStateOpen Then lConn.Close()
10255:  lConn = Nothing
10260:  lCnsCmd = Nothing
10265:  lCnsRs = Nothing
10270:  lResultCmd = Nothing
10275:  lCmdParam = Nothing
10280:  Exit Sub

' CR_TrataErros receives the error, its text and the routine name with Erl(), the numeric label of
' the failing statement; the numbered labels on each statement exist for that report.
L2:
10290:  iRetorno = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "sInsereImagem" & " - Linha: " & Erl())
10295:  If iRetorno = 5 Then
            ' Continues with the statement after the one that failed, so the remaining steps run
            ' with whatever state that statement left, for example FieldArray not yet assigned.
            Resume Next
        End If

10300:  Resume L0

    End Sub

    ''' <summary>
    ''' Fills the form from the registration of the person whose code is in
    ''' CR77Lib.I_fContinuaCadAntCdPes while the form keeps lCodPessoa as its own person code. The
    ''' photo is copied to the new code first, then the data is fetched and spread across
    ''' branch-specific controls.
    ''' </summary>
    Private Sub sBuscaDadosPessoaisCadAnt()
        ' Any error in the fill jumps to L1, which shows it and resumes at L0, so the loading flag
        ' and mouse pointer are always restored even when only part of the fields were filled.
        On Error GoTo L1

        'inicio modificacao 21/12/2022 - sCodigo138
        Dim sCodRacaCor As String = ""
        'final modificacao 21/12/2022 - sCodigo138

        Dim sCotaPNP As String = ""
        ' sCotaPNP and sTempPNE are filled ByRef by the quota lookups further down; an empty or
        ' "0" result selects the first option of each pair.
        Dim sTempPNE As String = ""

        ' The hourglass stays until L0, which restores the default pointer on both the normal and
        ' the error path.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' lfLoading stays True for the whole fill and is cleared at L0.
        lfLoading = True

        ' The photo is copied before the data so that CRFoto1 below can read an image that already
        ' exists under lCodPessoa; the source code is the previous registration, the destination
        ' the current one.
        sInsereImagem("PESSOA_FOTO1", CR77Lib.I_fContinuaCadAntCdPes, lCodPessoa)

        With CRFoto1
            ' The photo control is pointed at the destination code, not the source, so it shows
            ' the copy just written by sInsereImagem.
            .CR_iCodPessoa = lCodPessoa
            .CR_BuscaFoto()
        End With

        ' oCadPes is configured with the person type, the source code and CustomID before
        ' CR_BuscaDadosPessoais runs; every CR_ property read afterwards reflects that call.
        With S_ZenbeTra.oCadPes
            .CR_iPessoaFisica = fPessoaFisica
            ' Uses the previous registration's code, so every field below shows the source
            ' person's values, to be saved later under the form's own code.
            .CR_EEMCodPessoa = CR77Lib.I_fContinuaCadAntCdPes
            .CR_EEMCustomID = CR77LibLogin.HSIS.CustomID
            .CR_BuscaDadosPessoais()

            ' Fields are filled only when CR_oRetorno is 0. Otherwise no control and no status
            ' panel is touched and the form keeps its current values. The Mobility lookup for one
            ' CustomID also runs only on success and fills form-level variables ByRef for later
            ' use.
            If .CR_oRetorno = 0 Then

                'INICIO MOBILITY
                If CR77LibLogin.HSIS.CustomID = "CST0003" Then
                    'Callback do Click para Mobility
                    Call CR77Lib.oModObj.CR_f77MobilityBusca(CR77Lib.I_fContinuaCadAntCdPes, iMobilityId, dtMobilityInicio, dtMobilityFinal, sMobilityJob, sMobilityPrograma, _
                                                         sMobilityHome, dtMobilityProgr1, dtMobilityProgr2, sMobilityEmailHome, sMobilityGpid, _
                                                         sMobilitySapid, sMobilityEscaninho)
                End If
                'FIM MOBILITY

                txCampo(22).Text = .CR_PESEndRua
                ' The address and contact block is filled for both person types before the branch
                ' on fPessoaFisica.
                txCampo(23).Text = .CR_PESEndNumero
                txCampo(24).Text = .CR_PESEndComplem
                txCampo(58).Text = .CR_PESEndBairro
                txCampo(25).Text = .CR_PESEndCidade
                txCampo(26).Text = .CR_PESEndEstado
                txeCampo(6).Text = .CR_PESEndCEP
                txCampo(27).Text = .CR_PESTelefone
                txCampo(28).Text = .CR_PESRamal
                txCampo(29).Text = .CR_PESFax
                txCampo(59).Text = .CR_PESEmail
                'Inicio Modificação 25/05/2022
                txtEmailPessoal.Text = .CR_PESEmailPessoal
                'Fim Modificação 25/05/2022
                txCampo(60).Text = .CR_PESLocalizacao
                txCampo(61).Text = .CR_PESTelComercial
                txCampo(62).Text = .CR_PESTelCelular
                txCampo(63).Text = .CR_PESTelCelularExtra

                '18/10/2006 - ENDERECO INTERNACIONAL
                txCampo(72).Text = .CR_PESESEndTpLogradouro
                'ver a descrição do tipo de logradouro
                lblTxCampo72.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TPLOGRAD", txCampo(72).Text)

                ' Codes and dates go into the txeCampo controls, while free text goes into
                ' txCampo.
                txeCampo(30).Text = .CR_PESESEndCodMunicipio
                txCampo(73).Text = .CR_PESESExtPaisResidencia
                txCampo(74).Text = .CR_PESESExtDescLogradouro
                txCampo(75).Text = .CR_PESESExtNrLogradouro
                txCampo(76).Text = .CR_PESESExtComplemento
                txCampo(77).Text = .CR_PESESExtBairro
                txCampo(78).Text = .CR_PESESExtNomeCidade
                txCampo(79).Text = .CR_PESESExtCodPostal
                ' Check boxes are assigned straight from the returned value, so it must be a valid
                ' check state.
                chkOpc(15).Value = .CR_PESESResidExterior
                '18/10/2006 - FIM

                If fPessoaFisica = False Then
                    ' When fPessoaFisica is False, name, tax and contact data go to txCampo 12–15
                    ' and txeCampo 1–5 instead of the personal controls used in the other branch.
                    txCampo(12).Text = .CR_EEMNomeExtenso
                    txCampo(13).Text = .CR_PESNomeReduzido
                    txeCampo(1).Text = .CR_PJUCGCCompleto
                    txeCampo(2).Text = .CR_PJUCEINumero
                    txeCampo(3).Text = .CR_PJUCPFNumeroDigito
                    txeCampo(4).Text = .CR_PJUInscrEstadual
                    txeCampo(5).Text = .CR_PJUInscrMunicipal
                    txCampo(14).Text = .CR_PJUEspecialidade
                    lblEsp.Caption = .CR_PJUDenomEspecialidade
                    txCampo(15).Text = .CR_PJUNomeContato
                    ' A CR_PJUTipoPJuridica of exactly 1 selects opOpc(6); any other value,
                    ' including 0, selects opOpc(7).
                    If .CR_PJUTipoPJuridica = 1 Then
                        opOpc(6).Value = True
                    Else
                        opOpc(7).Value = True
                    End If

                    ' For this one CustomID, the non-fPessoaFisica branch also loads birth, mother
                    ' and identity data into a separate control set (txeCampo 36–39, txCampo
                    ' 91–96) rather than the ones the other branch uses.
                    If CR77LibLogin.HSIS.CustomID = "CST0192" Then
                        txeCampo(36).Text = .CR_PFIDataNascimento
                        txCampo(91).Text = .CR_PFILocalNascimento
                        txCampo(92).Text = .CR_PFIEstadoNascimento
                        txeCampo(37).Text = .CR_PFIESNascCodMunicipio
                        txCampo(93).Text = .CR_PFIESNascCodPaisNascto
                        txCampo(96).Text = .CR_PFINomeMae
                        txeCampo(38).Text = .CR_PFIDINumero
                        txeCampo(39).Text = .CR_PFIDIDataEmissao
                        txCampo(94).Text = .CR_PFIDIOrgaoEmissor
                        txCampo(95).Text = .CR_PFIDIEstado
                    End If

                Else
                    ' The fPessoaFisica branch fills the personal, document, physical, deficiency,
                    ' foreign-status and quota controls.
                    txCampo(0).Text = .CR_EEMNomeExtenso
                    txCampo(1).Text = .CR_PESNomeReduzido
                    txCampo(89).Text = .CR_pfiNomeSocial
                    'inicio modificacao 24/04/2023 - sCodigo140
                    txCampo(90).Text = .CR_pfiCodSindCategProf
                    ' The caption is looked up from the code just loaded, so an unknown code shows
                    ' whatever CR_fGetNomeSindicato returns for it.
                    lblSindicato.Caption = CR77Lib.oModObj.CR_fGetNomeSindicato(.CR_pfiCodSindCategProf)
                    'final modificacao 24/04/2023 - sCodigo140
                    txeCampo(0).Text = .CR_PFIDataNascimento
                    txCampo(2).Text = .CR_PFILocalNascimento
                    txCampo(3).Text = .CR_PFIEstadoNascimento
                    txCampo(4).Text = .CR_PFIEstadoCivil
                    txCampo(5).Text = .CR_PFINacionalidade
                    txCampo(6).Text = .CR_PFIGrauInstrucao
                    '20/01/2016
                    txeCampo(23).Text = .CR_PFIESNascCodMunicipio
                    txCampo(67).Text = .CR_PFIESNascCodPaisNascto
                    lblEstCiv.Caption = .CR_PFIDenomEstCiv
                    lblNacion.Caption = .CR_PFIDenomNacion
                    '30/05/2013
                    lblPaisRFB.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TBPAISES", txCampo(67).Text)
                    lblGrauInstr.Caption = .CR_PFIDenomGInstr
                    ' CR_PFISexo "0" selects opOpc(1); any other string, including an empty one,
                    ' selects opOpc(0).
                    If .CR_PFISexo = "0" Then
                        opOpc(1).Value = True
                    Else
                        opOpc(0).Value = True
                    End If
                    txCampo(7).Text = .CR_PFIProfissao
                    'inicio modificacao 99 20/06/2008
                    txCampo(9).Text = .CR_PFINroRegProfissional
                    txCampo(8).Text = .CR_PFIProfNomeConselho
                    txCampo(11).Text = .CR_PFIProfSiglaConselho
                    txCampo(10).Text = .CR_PFIProfRegiaoConselho
                    'final modificacao 99 20/06/2008
                    txCampo(16).Text = .CR_PFINomeMae
                    txCampo(17).Text = .CR_PFIProfissaoMae
                    txCampo(18).Text = .CR_PFINacionalMae
                    txCampo(19).Text = .CR_PFINomePai
                    txCampo(20).Text = .CR_PFIProfissaoPai
                    txCampo(21).Text = .CR_PFINacionalPai
                    lblNacMae.Caption = .CR_PFIDenomNacMae
                    lblNacPai.Caption = .CR_PFIDenomNacPai

                    ' When bContatoEmerg is False, txCampo 110–112 are not touched and keep their
                    ' earlier contents.
                    If bContatoEmerg Then
                        txCampo(110).Text = .CR_PESCEmergNome
                        txCampo(111).Text = .CR_PESCEmergGrauParent
                        txCampo(112).Text = .CR_PESCEmergTelefone
                    End If

                    txeCampo(7).Text = .CR_PFIDINumero
                    txeCampo(8).Text = .CR_PFIDIDataEmissao
                    txCampo(30).Text = .CR_PFIDIOrgaoEmissor
                    txCampo(31).Text = .CR_PFIDIEstado
                    txeCampo(12).Text = .CR_PFIPISNumeroDigito
                    txeCampo(13).Text = .CR_PFIPISDataCadastram
                    '17/05/2021 - VALOR DO PIS/PASEP BANCO (TOTVS)
                    txCampo(43).Text = .CR_PFIPISCodBanco
                    txCampo(44).Text = .CR_PFIPISDescrBanco
                    '17/05/2021 - VALOR DO PIS/PASEP BANCO (TOTVS)
                    txeCampo(20).Text = .CR_PFICPFNumeroDigito
                    txCampo(45).Text = .CR_PFICTPSNumero
                    txCampo(46).Text = .CR_PFICTPSSerie
                    txeCampo(14).Text = .CR_PFICTPSDataEmissao
                    txCampo(47).Text = .CR_PFICTPSEstado
                    'inicio modificacao 02/10/2007 - sCodigo33
                    txCampo(66).Text = .CR_PFINroCartNacSaude
                    'final modificacao 02/10/2007 - sCodigo33
                    'inicio modificacao 01/09/2009 - sCodigo38
                    txeCampo(21).Text = .CR_PFINroRegIdentCivil
                    'final modificacao 01/09/2009 - sCodigo38
                    txCampo(32).Text = .CR_PFITENumero
                    txCampo(33).Text = .CR_PFITEZona
                    txCampo(34).Text = .CR_PFITESecao
                    txeCampo(9).Text = .CR_PFITEDataEmissao
                    txCampo(35).Text = .CR_PFITEEstado
                    txCampo(36).Text = .CR_PFICMNumero
                    txCampo(37).Text = .CR_PFICMEspecie
                    txCampo(38).Text = .CR_PFICMCategoria
                    txCampo(39).Text = .CR_PFICMTipoDispensa
                    txeCampo(10).Text = .CR_PFICMDataEmissao
                    txCampo(40).Text = .CR_PFICMEstado
                    txCampo(41).Text = .CR_PFICNHNumero
                    txCampo(42).Text = .CR_PFICNHCategoria
                    txeCampo(11).Text = .CR_PFICNHDataVencimento

                    '30/05/2013
                    'inicio modificacao 160 09/03/2012
                    txeCampo(35).Text = .CR_PFIESCNHDtPrimHabilitacao
                    txCampo(86).Text = .CR_PFIESCNHEstadoEmissor
                    'final modificacao 160 09/03/2012

                    'ZENBETRA ESTRANGEIRO
                    'ver qual eh a Classificacao de Trabaho Cond
                    Select Case .CR_PFIESEstrClassifCond
                        ' Values 0 to 12 map one-to-one to the combo index, so 5 gives ListIndex
                        ' 5; a value outside 0–12 leaves the current selection unchanged.
                        Case 0
                            cbESClassTrabEstrangeiro.ListIndex = 0
                        Case 1
                            cbESClassTrabEstrangeiro.ListIndex = 1
                        Case 2
                            cbESClassTrabEstrangeiro.ListIndex = 2
                        Case 3
                            cbESClassTrabEstrangeiro.ListIndex = 3
                        Case 4
                            cbESClassTrabEstrangeiro.ListIndex = 4
                        Case 5
                            cbESClassTrabEstrangeiro.ListIndex = 5
                        Case 6
                            cbESClassTrabEstrangeiro.ListIndex = 6
                        Case 7
                            cbESClassTrabEstrangeiro.ListIndex = 7
                        Case 8
                            cbESClassTrabEstrangeiro.ListIndex = 8
                        Case 9
                            cbESClassTrabEstrangeiro.ListIndex = 9
                        Case 10
                            cbESClassTrabEstrangeiro.ListIndex = 10
                        Case 11
                            cbESClassTrabEstrangeiro.ListIndex = 11
                        Case 12
                            cbESClassTrabEstrangeiro.ListIndex = 12
                    End Select

                    txCampo(68).Text = .CR_PFIESRICOrgaoEmissor
                    txeCampo(24).Text = .CR_PFIESRICDtExpedicao
                    txCampo(69).Text = .CR_PFIESRNEOrgaoEmissor
                    txeCampo(25).Text = .CR_PFIESRNEDtExpedicao
                    txeCampo(26).Text = .CR_PFIESOCDtExpedicao
                    txeCampo(27).Text = .CR_PFIESOCDtValidade
                    txCampo(70).Text = .CR_PFIESCNHOrgaoEmissor
                    txeCampo(28).Text = .CR_PFIESCNHDtExpedicao

                    chkOpc(4).Value = .CR_PFIESResidenciaPropria
                    chkOpc(5).Value = .CR_PFIESRecursoFGTS
                    txeCampo(29).Text = .CR_PFIESEstrDtNaturalizacao
                    chkOpc(6).Value = .CR_PFIESEstrFilhosBr

                    chkOpc(7).Value = .CR_PFIESDeficDeMotora
                    chkOpc(8).Value = .CR_PFIESDeficDeVisual
                    chkOpc(9).Value = .CR_PFIESDeficDeAuditiva
                    chkOpc(10).Value = .CR_PFIESDeficReabilitado
                    chkOpc(11).Value = .CR_PFIESDeficDeMental
                    chkOpc(12).Value = .CR_PFIESDeficDeIntelectual
                    txCampo(71).Text = .CR_PFIESDeficObservacao
                    'final modificacao 160 09/03/2012
                    'final modificacao 26/12/2011 - sCodigo6
                    txCampo(51).Text = CStr(.CR_PFIFisAltura)
                    txCampo(52).Text = CStr(.CR_PFIFisPeso)
                    txCampo(53).Text = .CR_PFIFisCorCabelo
                    txCampo(54).Text = .CR_PFIFisCorOlhos
                    txCampo(55).Text = CStr(.CR_PFIManequim)
                    txCampo(56).Text = CStr(.CR_PFINumeroCalcado)
                    txCampo(57).Text = .CR_PFITpFtrSangue

                    ' A CR_PFIDoador of 0 selects opOpc(4); the next test reads that option back,
                    ' so the last-donation date is cleared and disabled. Any nonzero value selects
                    ' opOpc(5), enabling the date field and loading it.
                    If .CR_PFIDoador = 0 Then
                        opOpc(4).Value = True
                    Else
                        opOpc(5).Value = True
                    End If

                    If opOpc(4).Value = True Then
                        txeCampo(19).Text = ""
                        txeCampo(19).Enabled = False
                    Else
                        txeCampo(19).Enabled = True
                        txeCampo(19).Text = .CR_PFIDataUltimaDoacao
                    End If

                    ' Same pattern as the donor block: 0 selects opOpc(16) and leads to clearing
                    ' and disabling txeCampo(40); any other value enables it and loads
                    ' CR_PFIESDtIncFisMen.
                    If .CR_PFIESIncFisMen = 0 Then
                        opOpc(16).Value = True
                    Else
                        opOpc(17).Value = True
                    End If

                    If opOpc(16).Value = True Then
                        txeCampo(40).Text = ""
                        txeCampo(40).Enabled = False
                    Else
                        txeCampo(40).Enabled = True
                        txeCampo(40).Text = .CR_PFIESDtIncFisMen 'inicio modificacao 160 09/03/2012
                    End If

                    'inicio modificacao 99 99
                    If .CR_PFIDeficFisico = 5 Then
                        ' CR_PFIDeficFisico 5, 6 and 7 check chkOpc(2) and select opOpc 8, 9 and
                        ' 10; 1 checks it with none selected. 2, 3 and 4 uncheck it and select 8,
                        ' 9 and 10, and 0 unchecks it with none selected. For example, 6 gives a
                        ' checked box and opOpc(9). Any other value leaves all four controls as
                        ' they were.
                        chkOpc(2).Value = System.Windows.Forms.CheckState.Checked
                        opOpc(8).Value = True
                    ElseIf .CR_PFIDeficFisico = 6 Then
                        chkOpc(2).Value = System.Windows.Forms.CheckState.Checked
                        opOpc(9).Value = True
                    ElseIf .CR_PFIDeficFisico = 7 Then
                        chkOpc(2).Value = System.Windows.Forms.CheckState.Checked
                        opOpc(10).Value = True
                    ElseIf .CR_PFIDeficFisico = 1 Then
                        chkOpc(2).Value = System.Windows.Forms.CheckState.Checked
                        ' Option buttons are cleared one by one because none is set True in this
                        ' case.
                        opOpc(8).Value = False
                        opOpc(9).Value = False
                        opOpc(10).Value = False
                    ElseIf .CR_PFIDeficFisico = 2 Then
                        chkOpc(2).Value = System.Windows.Forms.CheckState.Unchecked 'inicio modificacao 160 09/03/2012
                        opOpc(8).Value = True
                    ElseIf .CR_PFIDeficFisico = 3 Then
                        chkOpc(2).Value = System.Windows.Forms.CheckState.Unchecked 'inicio modificacao 160 09/03/2012
                        opOpc(9).Value = True
                    ElseIf .CR_PFIDeficFisico = 4 Then
                        chkOpc(2).Value = System.Windows.Forms.CheckState.Unchecked 'inicio modificacao 160 09/03/2012
                        opOpc(10).Value = True
                    ElseIf .CR_PFIDeficFisico = 0 Then
                        chkOpc(2).Value = System.Windows.Forms.CheckState.Unchecked 'inicio modificacao 160 09/03/2012
                        opOpc(8).Value = False
                        opOpc(9).Value = False
                        opOpc(10).Value = False
                    End If

                    'DADO SUJO.
                    txCampo(64).Text = CStr(.CR_PFINroCamisa)

                    '02/05/2012
                    If .CR_PFIFumante = 1 Then
                        ' Only a CR_PFIFumante of exactly 1 checks the box; any other value
                        ' unchecks it.
                        chkOpc(3).Value = System.Windows.Forms.CheckState.Checked
                    Else
                        chkOpc(3).Value = System.Windows.Forms.CheckState.Unchecked
                    End If

                    '13/03/2013 - TIPO DEFICIENCIA
                    txCampo(65).Text = .CR_PFITipoDeficiencia
                    lblTipoDefic.Caption = .CR_PFIDenomTipoDefic

                    ' chkOpc(2), as set by the CR_PFIDeficFisico block, decides the
                    ' deficiency-type controls. When it is unchecked, the type code and label just
                    ' loaded are blanked, lstApar is emptied and the controls are disabled.
                    If chkOpc(2).Value = System.Windows.Forms.CheckState.Checked Then
                        cmdPlist(CPLST.dmTpDeficiencia).Enabled = True
                        txCampo(65).Enabled = True
                        frApoioDefic.Enabled = True
                    Else
                        txCampo(65).Text = ""
                        lblTipoDefic.Caption = ""
                        lstApar.Clear()
                        cmdPlist(CPLST.dmTpDeficiencia).Enabled = False
                        txCampo(65).Enabled = False
                        frApoioDefic.Enabled = False
                    End If

                    ' sBuscaExibeApar runs in both cases, after the enable or clear decision
                    ' above.
                    sBuscaExibeApar()
                    'final modificacao 99 99

                    txCampo(48).Text = .CR_PFIEstrangCartNro
                    txCampo(49).Text = .CR_PFIEstrangRENro
                    txCampo(50).Text = .CR_PFIDecreto
                    chkOpc(0).Value = .CR_PFINaturalizado
                    chkOpc(1).Value = .CR_PFICasadoBrasil
                    ' CR_PFITipoVisto 1 selects opOpc(2); any other value selects opOpc(3).
                    If .CR_PFITipoVisto = 1 Then
                        opOpc(2).Value = True
                    Else
                        opOpc(3).Value = True
                    End If
                    txeCampo(15).Text = .CR_PFIDataChegada
                    txeCampo(16).Text = .CR_PFIVenctoVisto
                    txeCampo(17).Text = .CR_PFIVenctoCTPS
                    txeCampo(18).Text = .CR_PFIVenctoDI

                    'inicio modificacao 21/12/2022 - sCodigo138
                    If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                        ' Only for this CustomID: the race/colour code is read ByRef for the
                        ' source person and its description is looked up under the "RACACOR" key.
                        Call CR77Lib.oModObj.CR_f77RacaCorBusca(CR77Lib.I_fContinuaCadAntCdPes, sCodRacaCor)
                        txCampo(88).Text = sCodRacaCor
                        lblRacaCor.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("RACACOR", sCodRacaCor)
                    End If
                    'final modificacao 21/12/2022 - sCodigo138

                    'inicio modificacao 99 16/10/2008
                    Call CR77Lib.oModObj.CR_f77CotaPNPBusca(CR77Lib.I_fContinuaCadAntCdPes, sCotaPNP)
                    ' An empty or "0" quota result selects opOpc(12); any other string, such as
                    ' "1", selects opOpc(13).
                    If ((sCotaPNP = "0") Or (sCotaPNP = "")) Then
                        opOpc(12).Value = True
                    Else
                        opOpc(13).Value = True
                    End If


                    'inicio modificacao  8/8/2011
                    'verifica Cota PNE
                    Call CR77Lib.oModObj.CR_f77CotaPNEBusca(CR77Lib.I_fContinuaCadAntCdPes, sTempPNE)
                    ' Same rule for the second quota lookup: empty or "0" selects opOpc(14),
                    ' anything else opOpc(15).
                    If ((sTempPNE = "0") Or (sTempPNE = "")) Then
                        opOpc(14).Value = True
                    Else
                        opOpc(15).Value = True
                    End If
                    'final modificacao  8/8/2011
                    'final modificacao 99 16/10/2008


                    'INICIO MOBILITY
                    If CR77LibLogin.HSIS.CustomID = "CST0003" Then

                        ' These values come from the CR_f77MobilityBusca call made right after the
                        ' successful fetch. An id of 1 checks only chkOpc(13) and 2 checks only
                        ' chkOpc(14), leaving the other box as it was; any other id unchecks both.
                        If iMobilityId = 1 Then
                            chkOpc(13).Value = System.Windows.Forms.CheckState.Checked
                        ElseIf iMobilityId = 2 Then
                            chkOpc(14).Value = System.Windows.Forms.CheckState.Checked
                        Else
                            chkOpc(13).Value = System.Windows.Forms.CheckState.Unchecked
                            chkOpc(14).Value = System.Windows.Forms.CheckState.Unchecked
                        End If

                        ' The Mobility dates and texts are copied as returned by that earlier
                        ' lookup, without further conversion.
                        txeCampo(31).Text = dtMobilityInicio
                        txeCampo(32).Text = dtMobilityFinal
                        txCampo(80).Text = sMobilityJob
                        txCampo(81).Text = sMobilityPrograma
                        txCampo(82).Text = sMobilityHome
                        txeCampo(33).Text = dtMobilityProgr1
                        txeCampo(34).Text = dtMobilityProgr2
                        txCampo(83).Text = sMobilityEmailHome
                        txCampo(84).Text = sMobilityGpid
                        txCampo(85).Text = sMobilitySapid
                        txCampo(87).Text = sMobilityEscaninho

                    End If
                    'FIM MOBILITY

                    '05/04/2021
                    If CR77LibLogin.HSIS.CustomID = "CST0097" Then
                        'Buscar estabilidade PCD
                        txeCampo(22).Text = CR77Lib.oModObj.CR_f77BuscaEstabilidadePCD(CR77Lib.I_fContinuaCadAntCdPes)
                    End If

                    'TEMPO RESIDENCIA - TRATAMENTO PARA CARGA DE CANDIDATO
                    If CDbl(.CR_PFIESEstrTmpResid) = "1" Then
                        ' With Option Strict Off, the Double from CDbl is compared with "1" or "2"
                        ' numerically, so 1.0 selects opTmpResid(0) and 2.0 selects opTmpResid(1).
                        ' A value CDbl cannot convert raises an error and goes to L1, skipping the
                        ' remaining steps.
                        opTmpResid(0).Value = True
                    ElseIf CDbl(.CR_PFIESEstrTmpResid) = "2" Then
                        opTmpResid(1).Value = True
                    Else
                        ' Any other value leaves all three residence-time options unselected;
                        ' opTmpResid(2) is never selected here.
                        opTmpResid(0).Value = False
                        opTmpResid(1).Value = False
                        opTmpResid(2).Value = False
                    End If

                    'BUSCA E EXIBE DEPENDENTES
                    sBuscaDependentes()

                    ' The login fields and options are blanked rather than copied, so no user id
                    ' or password carries over from the previous registration.
                    txUsrID.Text = ""
                    txUsrPwd.Text = ""
                    optLogin(0).Value = False
                    optLogin(1).Value = False

                End If

                ' The status panel is cleared on every successful fetch, in both person-type
                ' branches.
                stBar.Panels(5).Text = ""

            End If

        End With

' Common exit point, reached after a full fill and through Resume L0 after an error.
L0:

        ' Clearing lfLoading here means it is reset even when the fill stopped early.
        lfLoading = False
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

L1:

        ' The error is shown as critical with the routine's caption, and then the partial fill is
        ' left on screen.
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, eTipoMsg.mbCritica, "Busca Dados Pessoais Cad. Anterior", eSmallIcon.bmModulo)

        ' Returns to L0 so the loading flag and mouse pointer are restored before the method
        ' exits.
        Resume L0
        Resume

    End Sub

End Class
