' Handles the registration form's lookup buttons, its substitution check, its preferences button
' and the events of CRMATR1. cmdPList_Click chooses a table, filter, column names and title by
' button index, sets them on PL1 and then calls Ativa. CRMATR1_Resposta copies the selected
' person's code, matrícula, branch, name and type flags into form-level fields, and
' cmdPreferencias_Click later passes those same fields to f77CadPreferencias. cmdSubst_Click works
' as a two-step pair: button 0 checks the substitution history and enables button 1, and button 1
' sets fHistSubs and disables itself again.
Partial Friend Class f77CadBasico
    Inherits VBLibrary.VB6Form
#Region "Seção de Declarações"
#End Region

    ''' <summary>
    ''' Sets PL1 up for the lookup that matches the clicked button and then calls Ativa. Several
    ''' indexes share one table, so the index, not the table, tells which button asked. Ativa
    ''' receives the index through Indice.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim vSqlAux As String = ""

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Tipo 1 is the default for every case that does not override it. In those cases only a
        ' bare table name and a title are set, with no column names and no WHERE clause.
        PL1.Tipo = 1
        PL1.Indice = Index

        ' An index with no Case, such as 15, still calls Ativa with Tipo 1 and the new Indice. Sql
        ' and Titulo then keep whatever PL1 held from the previous lookup.
        Select Case Index
            Case 0 'Estado civil
                PL1.Sql = "ESTCIVIL"
                PL1.Titulo = "Estado Civil"
            Case 2 'Grau de Instrução
                PL1.Sql = "GRAUINST"
                PL1.Titulo = "Graus de Instrução"
            Case 4 'Tabela de Especialidades (PJ)
                PL1.Sql = "ESPECIAL"
                PL1.Titulo = "Especialidade (PJ)"
            Case 3, 7, 8, 9, 10, 12, 21, 42, 44 'Estados
                PL1.Sql = "ESTADO"
                PL1.Titulo = "Unidades da Federação"

            Case 1, 5, 6 'Nacionalidade
                PL1.Sql = "NACIONAL"
                PL1.Titulo = "Nacionalidades"
            Case 11
                ' Tipo 0 cases give the full FROM text, including a WHERE clause, plus the code
                ' and name columns in Campo1 and Campo2.
                PL1.Tipo = 0
                ' Rows whose flag is Null count as well as rows with 0, so records that never had
                ' the flag set still appear.
                PL1.Sql = "BANCO_AGENCIA WHERE (bcoHabilitado = 0 or bcoHabilitado Is Null)"
                PL1.Campo1 = "bcoCodBAncoAgencia"
                PL1.Campo2 = "bcoNomeBanco"
                PL1.Titulo = "Banco/Agências"
            Case 13
                PL1.Tipo = 0
                PL1.Sql = "SIS_USUARIO"
                PL1.Campo1 = "Codigo"
                PL1.Campo2 = "Nome"
                PL1.Titulo = "Login/Usuários"
            Case 14
                PL1.Sql = "TPDEFIC"
                PL1.Titulo = "Tipo de Deficiência"
            Case 16, 17, 41 'Municipios Naturalidade
                ' The same three buttons read either the IBGE municipality table or the postal
                ' locality table. The choice depends only on iMunicipioCorreios, and both branches
                ' use the same column titles.
                If iMunicipioCorreios = 0 Then  '0=IBGE
                    PL1.Tipo = 0
                    PL1.Titulo = "Municípios"
                    PL1.TituloCol1 = "Estado"
                    PL1.TituloCol2 = "Denominação"
                    PL1.TituloCol3 = "Cód.Municipio"

                    ' Each button reads its own pair of text boxes. Button 16 uses boxes 2 and 3,
                    ' button 41 uses 91 and 92, and button 17 (the Else) uses 25 and 26, as name
                    ' prefix and state.
                    If Index = 16 Or Index = 41 Then
                        If Index = 16 Then
                            If CR77LibLogin.HSIS.BDClasse = 0 Then    'OLE
                                ' The typed name is trimmed and each apostrophe is doubled, so
                                ' "D'Oeste" becomes 'D''Oeste%'. An empty box yields like '%',
                                ' which matches every row. With BDClasse 0 the column is compared
                                ' as stored, with no UPPER.
                                vSqlAux = "CAD_MUNICIPIO WHERE Denominacao like '" & Replace(Trim(txCampo.Item(2).Text), "'", "''") & "%'"
                            ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then    'SQLServer
                                ' Both sides are upper-cased here, so "são pa" gives
                                ' "UPPER(Denominacao) like 'SÃO PA%'". The Oracle branch builds
                                ' the identical text.
                                vSqlAux = "CAD_MUNICIPIO WHERE UPPER(Denominacao) like '" & UCase(Replace(Trim(txCampo.Item(2).Text), "'", "''")) & "%'"
                            Else     'Oracle
                                vSqlAux = "CAD_MUNICIPIO WHERE UPPER(Denominacao) like '" & UCase(Replace(Trim(txCampo.Item(2).Text), "'", "''")) & "%'"
                            End If
                        Else
                            If CR77LibLogin.HSIS.BDClasse = 0 Then    'OLE
                                vSqlAux = "CAD_MUNICIPIO WHERE Denominacao like '" & Replace(Trim(txCampo.Item(91).Text), "'", "''") & "%'"
                            ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then    'SQLServer
                                vSqlAux = "CAD_MUNICIPIO WHERE UPPER(Denominacao) like '" & UCase(Replace(Trim(txCampo.Item(91).Text), "'", "''")) & "%'"
                            Else     'Oracle
                                vSqlAux = "CAD_MUNICIPIO WHERE UPPER(Denominacao) like '" & UCase(Replace(Trim(txCampo.Item(91).Text), "'", "''")) & "%'"
                            End If
                        End If
                    Else
                        If CR77LibLogin.HSIS.BDClasse = 0 Then    'OLE
                            vSqlAux = "CAD_MUNICIPIO WHERE Denominacao like '" & Replace(Trim(txCampo.Item(25).Text), "'", "''") & "%'"
                        ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then    'SQLServer
                            vSqlAux = "CAD_MUNICIPIO WHERE UPPER(Denominacao) like '" & UCase(Replace(Trim(txCampo.Item(25).Text), "'", "''")) & "%'"
                        Else     'Oracle
                            vSqlAux = "CAD_MUNICIPIO WHERE UPPER(Denominacao) like '" & UCase(Replace(Trim(txCampo.Item(25).Text), "'", "''")) & "%'"
                        End If
                    End If

                    ' The state filter is added only when its box is not empty. Unlike the name,
                    ' the state text is not trimmed.
                    If Index = 16 Or Index = 41 Then
                        If Index = 16 Then
                            If txCampo.Item(3).Text <> "" Then
                                vSqlAux = vSqlAux & " and Estado = '" & Replace(txCampo.Item(3).Text, "'", "''") & "'"
                            End If
                        End If
                        If Index = 41 Then
                            If txCampo.Item(92).Text <> "" Then
                                vSqlAux = vSqlAux & " and Estado = '" & Replace(txCampo.Item(92).Text, "'", "''") & "'"
                            End If
                        End If
                    Else
                        If txCampo.Item(26).Text <> "" Then
                            vSqlAux = vSqlAux & " and Estado = '" & Replace(txCampo.Item(26).Text, "'", "''") & "'"
                        End If
                    End If
                    ' A typical result is "CAD_MUNICIPIO WHERE UPPER(Denominacao) like 'CAMP%' and
                    ' Estado = 'SP'". Campo3 adds a third column for the municipality code.
                    PL1.Sql = vSqlAux
                    PL1.Campo1 = "Estado"
                    PL1.Campo2 = "Denominacao"
                    PL1.Campo3 = "CodMunIBGE"
                    PL1.SqlOrdAlfa = "ORDER BY Estado, Denominacao ASC"
                Else    'Municipio dos Correios utilizado neste cadastro

                    ' This branch builds the same shape of query as the IBGE branch, but against
                    ' the locality table. Here the state is held in UFE_SG and the code in MUN_NU.
                    PL1.Tipo = 0
                    PL1.Titulo = "Municípios"
                    PL1.TituloCol1 = "Estado"
                    PL1.TituloCol2 = "Denominação"
                    PL1.TituloCol3 = "Cód.Municipio"

                    If Index = 16 Or Index = 41 Then
                        If Index = 16 Then
                            If CR77LibLogin.HSIS.BDClasse = 0 Then    'OLE
                                vSqlAux = "CAD_END_LOCALIDADE WHERE LOC_NO like '" & Replace(Trim(txCampo.Item(2).Text), "'", "''") & "%'"
                            ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then    'SQLServer
                                vSqlAux = "CAD_END_LOCALIDADE WHERE UPPER(LOC_NO) like '" & UCase(Replace(Trim(txCampo.Item(2).Text), "'", "''")) & "%'"
                            Else     'Oracle
                                vSqlAux = "CAD_END_LOCALIDADE WHERE UPPER(LOC_NO) like '" & UCase(Replace(Trim(txCampo.Item(2).Text), "'", "''")) & "%'"
                            End If
                        Else
                            If CR77LibLogin.HSIS.BDClasse = 0 Then    'OLE
                                vSqlAux = "CAD_END_LOCALIDADE WHERE LOC_NO like '" & Replace(Trim(txCampo.Item(91).Text), "'", "''") & "%'"
                            ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then    'SQLServer
                                vSqlAux = "CAD_END_LOCALIDADE WHERE UPPER(LOC_NO) like '" & UCase(Replace(Trim(txCampo.Item(91).Text), "'", "''")) & "%'"
                            Else     'Oracle
                                vSqlAux = "CAD_END_LOCALIDADE WHERE UPPER(LOC_NO) like '" & UCase(Replace(Trim(txCampo.Item(91).Text), "'", "''")) & "%'"
                            End If
                        End If
                    Else
                        If CR77LibLogin.HSIS.BDClasse = 0 Then    'OLE
                            vSqlAux = "CAD_END_LOCALIDADE WHERE LOC_NO like '" & Replace(Trim(txCampo.Item(25).Text), "'", "''") & "%'"
                        ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then    'SQLServer
                            vSqlAux = "CAD_END_LOCALIDADE WHERE UPPER(LOC_NO) like '" & UCase(Replace(Trim(txCampo.Item(25).Text), "'", "''")) & "%'"
                        Else     'Oracle
                            vSqlAux = "CAD_END_LOCALIDADE WHERE UPPER(LOC_NO) like '" & UCase(Replace(Trim(txCampo.Item(25).Text), "'", "''")) & "%'"
                        End If
                    End If

                    If Index = 16 Or Index = 41 Then
                        If Index = 16 Then
                            If txCampo.Item(3).Text <> "" Then
                                vSqlAux = vSqlAux & " and UFE_SG = '" & Replace(txCampo.Item(3).Text, "'", "''") & "'"
                            End If
                        End If
                        If Index = 41 Then
                            If txCampo.Item(92).Text <> "" Then
                                vSqlAux = vSqlAux & " and UFE_SG = '" & Replace(txCampo.Item(92).Text, "'", "''") & "'"
                            End If
                        End If
                    Else
                        If txCampo.Item(26).Text <> "" Then
                            vSqlAux = vSqlAux & " and UFE_SG = '" & Replace(txCampo.Item(26).Text, "'", "''") & "'"
                        End If
                    End If
                    ' Appended after the optional state filter, so it applies whether or not a
                    ' state was typed. It keeps only localities of type 'M'.
                    vSqlAux = vSqlAux & " AND LOC_IN_TIPO_LOC = 'M'"
                    PL1.Sql = vSqlAux
                    PL1.Campo1 = "UFE_SG"
                    PL1.Campo2 = "LOC_NO"
                    PL1.Campo3 = "MUN_NU"
                    PL1.SqlOrdAlfa = "ORDER BY UFE_SG, LOC_NO ASC"
                End If

            Case 18 ' Tipo de logradouro
                ' Tipo is already 1 from before the Select; it is set again here explicitly.
                PL1.Tipo = 1
                PL1.Titulo = "Tipos de Logradouros"
                PL1.Sql = "TPLOGRAD"

            ' Three buttons share the country table, as the state buttons above share ESTADO.
            Case 19, 20, 43
                PL1.Sql = "TBPAISES"
                PL1.Titulo = "Tabela de Países RFB"

            Case 22
                PL1.Sql = "RACACOR"
                PL1.Titulo = "Raça/Cor"

            Case 23
                ' This is the only case that sets both SqlOrdCod and SqlOrdAlfa. The municipality
                ' cases set only the alphabetical order.
                PL1.Tipo = 0
                PL1.Titulo = "Sindicatos"
                PL1.Campo1 = "sinCodSindicato"
                PL1.Campo2 = "sinNomeSindicato"
                PL1.Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY sinCodSindicato ASC"
                PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"

        End Select
        ' Every property Ativa needs must already be assigned before this call, which runs for
        ' every index.
        PL1.Ativa()
    End Sub

    ''' <summary>
    ''' Opens a new preferences form on each click, filled from the form-level fields that
    ''' CRMATR1_Resposta sets when a matrícula is selected.
    ''' </summary>
    Private Sub cmdPreferencias_Click() Handles cmdPreferencias.Click

        Dim iRet As Short

        CadPrefer = New f77CadPreferencias
        ' Load6 runs before any CR_ property is assigned. CR_Exibe is called only after all eight
        ' are set, so the form sees the complete person context.
        VBLibrary.VB6Methods.Load6(CadPrefer)
        CadPrefer.CR_CadastroNormal = fCadastroNormal
        CadPrefer.CR_PessoaFisica = fPessoaFisica
        CadPrefer.CR_CodPessoa = lCodPessoa
        CadPrefer.CR_TipoPessoa = sTipoPessoa
        CadPrefer.CR_NomePessoa = sNomePessoa
        CadPrefer.CR_Matricula = lMatricula
        CadPrefer.CR_NroFilial = iNroFilial
        CadPrefer.CR_CodAgrupMatr = sCodAgrupMatr
        iRet = CadPrefer.CR_Exibe()

    End Sub

    ''' <summary>
    ''' Button 0 shows who, if anyone, has replaced the matrícula in lCodPesDemHist, and enables
    ''' button 1 when the user goes ahead. Button 1 records the choice in fHistSubs.
    ''' </summary>
    Private Sub cmdSubst_Click(ByRef Index As Short)

        Dim lCodPessoaSubst As Integer

        Dim sCodEmp As String = ""
        Dim sDenomEmp As String = ""

        Dim sNroFil As String = ""
        Dim sNomeFil As String = ""

        Dim sCodTipoPessoa As String = ""
        Dim sDenomTipoPessoa As String = ""

        ' This local shadows the form-level sNomePessoa, so the lookups below do not change the
        ' name later passed to the preferences form.
        Dim sNomePessoa As String = ""
        Dim sMatricula As String = ""

        Dim sCodLot As String = ""
        Dim sNomeLot As String = ""

        Dim sUltimaSituacao As String = ""
        Dim sDescrUltimaSituacao As String = ""

        Dim fDemitido As Boolean

        Dim sMensagemSubstituido As String = ""

        Select Case Index
            Case 0
                ' With no person code there is nothing to check. Error 190 is shown and focus goes
                ' back to CRMATR2.
                If lCodPesDemHist = 0 Then
                    oErr.CR_Msg(190, vbCritical, "Crítica")
                    CRMATR2.SetFocus()
                Else
                    ' Button 0 clears the flag first, so only a later click on button 1 sets it to
                    ' True.
                    fHistSubs = False
                    ' A result below 0 skips everything below and leaves button 1 as it was. A
                    ' result of 0 means no substitute yet, and a positive value is the
                    ' substitute's person code.
                    lCodPessoaSubst = oHistSubs.VerificaSubstituido(lCodPesDemHist)
                    If lCodPessoaSubst > -1 Then
                        'Matrícula que iremos Substituir
                        CR77Lib.oModObj.CR_CodEmpresa = HSIS.CodEmpresa
                        sCodEmp = HSIS.CodEmpresa
                        sDenomEmp = CR77Lib.oModObj.CR_fBuscaEmpNome(sCodEmp)
                        sNroFil = CRMATR2.CR_oNroFilial
                        ' CInt raises an exception if the branch text from CRMATR2 is not numeric.
                        sNomeFil = CR77Lib.oModObj.CR_fGetNomeFilial(CInt(sNroFil))
                        sCodLot = CRMATR2.CR_oCodLotacao
                        ' When P_EmpLotac is "000" the lotação name is looked up under company
                        ' "000" instead of the current company. The same rule is used for the
                        ' substitute below.
                        sNomeLot = CR77Lib.oModObj.CR_fGetNomeLotacao(If(CR77Lib.P_EmpLotac = "000", "000", HSIS.CodEmpresa),
                                                                      sCodLot)
                        sCodTipoPessoa = CRMATR2.CR_oTpPessoaCodigo
                        sDenomTipoPessoa = CRMATR2.CR_oTpPessoaDenom
                        sMatricula = CRMATR2.CR_oMatricula
                        sNomePessoa = CRMATR2.CR_oNomePessoa
                        ' Pads to two digits, so "3" becomes "03" and "" becomes "00", the form
                        ' CR_fGetDescrCarac receives.
                        sUltimaSituacao = Strings.Right("00" & CRMATR2.CR_oUltimaSituacao, 2)
                        sDescrUltimaSituacao = CR77Lib.oModObj.CR_fGetDescrCarac("SITUACAO", sUltimaSituacao)
                        ' Val("03") is 3. Any other situation, including "00", sets fDemitido,
                        ' which later switches the dialog to the Yes/No question.
                        If Val(sUltimaSituacao) <> 3 Then
                            fDemitido = True
                        End If

                        sMensagemSubstituido = "Matrícula do Colaborador Substituído"
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & "Empresa........: " & sCodEmp & " - " & sDenomEmp
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & "Filial.............: " & sNroFil & " - " & sNomeFil
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & "Lotação.........: " & sCodLot & " - " &
                                               sNomeLot
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & "Tipo de Pessoa: " & sCodTipoPessoa & " - " &
                                               sDenomTipoPessoa
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & "Matrícula.......: " & sMatricula & " - " &
                                               sNomePessoa
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & "Situação........: " & sUltimaSituacao & " - " &
                                               sDescrUltimaSituacao
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                        sMensagemSubstituido = sMensagemSubstituido & vbCrLf

                        ' The first block always describes the person being replaced. Only when a
                        ' positive code came back is a second block about the substitute appended.
                        If lCodPessoaSubst = 0 Then
                            sMensagemSubstituido = sMensagemSubstituido & "Colaborador ainda NÃO tem substituto!"
                        Else
                            ' Everything is cleared before the substitute's lookups, so a lookup
                            ' that returns nothing shows as empty instead of repeating the first
                            ' person's data.
                            sCodEmp = ""
                            sDenomEmp = ""
                            sNroFil = ""
                            sNomeFil = ""
                            sCodTipoPessoa = ""
                            sDenomTipoPessoa = ""
                            sNomePessoa = ""
                            sMatricula = ""
                            sCodLot = ""
                            sNomeLot = ""
                            sUltimaSituacao = ""
                            sDescrUltimaSituacao = ""

                            sCodEmp = HSIS.CodEmpresa
                            sDenomEmp = CR77Lib.oModObj.CR_fBuscaEmpNome(sCodEmp)
                            ' All these lookups go by lCodPessoaSubst, not through CRMATR2, which
                            ' still holds the replaced matrícula.
                            sNroFil = CR77Lib.oModObj.CR_fGetFilialPessoa(lCodPessoaSubst)
                            sNomeFil = CR77Lib.oModObj.CR_fGetNomeFilial(CInt(sNroFil))
                            sCodLot = CR77Lib.oModObj.CR_fGetCodLotPessoa(lCodPessoaSubst)
                            sNomeLot = CR77Lib.oModObj.CR_fGetNomeLotacao(If(CR77Lib.P_EmpLotac = "000", "000", HSIS.CodEmpresa) _
                                                                       , sCodLot)
                            sCodTipoPessoa = CR77Lib.oModObj.CR_fGetTipoPessoa(lCodPessoaSubst)
                            sDenomTipoPessoa = CR77Lib.oModObj.CR_fGetNomeTipoPessoa(sCodTipoPessoa)
                            sNomePessoa = CR77Lib.oModObj.CR_fGetNomePessoa(lCodPessoaSubst)
                            ' Unlike the lookups around it, this one takes no person code. It is
                            ' read right after the name lookup for the same person.
                            sMatricula = CR77Lib.oModObj.CR_retMatricula
                            sUltimaSituacao = Strings.Right("00" & CR77Lib.oModObj.CR_fGetUltSitPessoa(lCodPessoaSubst), 2)

                            sDescrUltimaSituacao = CR77Lib.oModObj.CR_fGetDescrCarac("SITUACAO", sUltimaSituacao)

                            sMensagemSubstituido = sMensagemSubstituido & "Matrícula já foi Substituída pelo Colaborador"
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & "Empresa........: " & sCodEmp & " - " &
                                                   sDenomEmp
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & "Filial.............: " & sNroFil & " - " &
                                                   sNomeFil
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & "Lotação.........: " & sCodLot & " - " &
                                                   sNomeLot
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & "Tipo de Pessoa: " & sCodTipoPessoa & " - " &
                                                   sDenomTipoPessoa
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & "Matrícula.......: " & sMatricula & " - " &
                                                   sNomePessoa
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & "Situação........: " & sUltimaSituacao &
                                                   " - " &
                                                   sDescrUltimaSituacao

                        End If

                        ' Answering No disables button 1 and leaves without enabling it. Answering
                        ' Yes, or the information path, falls through and enables button 1.
                        If fDemitido Then
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido & vbCrLf
                            sMensagemSubstituido = sMensagemSubstituido &
                                                   "O colaborador a ser substituído não está demitido, deseja susbtituí-lo assim mesmo?"

                            If VBLibrary.VB6Methods.MsgBox6(sMensagemSubstituido, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Crítica") = MsgBoxResult.No Then
                                cmdSubst(1).Enabled = False
                                Exit Sub
                            End If
                        Else
                            VBLibrary.VB6Methods.MsgBox6(sMensagemSubstituido, MsgBoxStyle.Information, "Aviso")
                        End If

                        ' Button 1 is enabled only here, after the history check has been shown
                        ' and accepted.
                        cmdSubst(1).Enabled = True

                    End If

                End If
            Case 1
                ' Button 1 only sets the flag and disables itself, so a new check through button 0
                ' is needed before it can be used again.
                fHistSubs = True
                cmdSubst(1).Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Forwards CRMATR1 errors to oErr with critical severity, passing code, description, place and
    ''' type through unchanged.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) _
        Handles CRMATR1.Erro

        Dim Ret As Short

        Ret = oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)

    End Sub

    ''' <summary>
    ''' Status True means a matrícula was chosen. Its data is copied into the form fields and shown.
    ''' Status False clears the screen and starts a new selection through CRLibMatric.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        Dim pLetraMatric As Short = 0

        If Status = True Then
            With CRMATR1
                lCodPessoa = .CR_oCodPessoa
                lMatricula = .CR_oMatricula
                iNroFilial = .CR_oNroFilial
                sNomePessoa = .CR_oNomePessoa
                sCodAgrupMatr = .CR_oCodAgrupMatr
                sTipoPessoa = .CR_oTpPessoaCodigo
                sDenomTpPessoa = .CR_oTpPessoaDenom
                ' Only the value 1 maps to True. Any other code, including 0, leaves the flag
                ' False.
                If .CR_oTpPessoaFisica = 1 Then
                    fPessoaFisica = True
                Else
                    fPessoaFisica = False
                End If
                If .CR_oTpPessoaCadastro = 1 Then
                    fCadastroNormal = True
                Else
                    fCadastroNormal = False
                End If
            End With


            ' --> C.Prefer
            If CR77LibLogin.HSIS.CustomID = "CST0003" Then cmdPreferencias.Enabled = True

            'Implantação do botão para cadastro de Currículo do Candidato
            cmdCurriculo.Enabled = True

            ' For this CustomID the person code label is filled and shown. The Status False branch
            ' clears and hides it for every customer.
            If CR77LibLogin.HSIS.CustomID = "CST0004" Then
                lblCodPessoa.Caption = CStr(lCodPessoa)
                lblCodPessoa.Visible = True
                lblCodPessoaTit.Visible = True
            End If

            ' Runs after the fields above are filled.
            Me.Exibe()

            ' The incomplete-data warning appears only for a candidate type of 2 and when
            ' fValidaDadosFuncionaisObr fails. In that case frAprovacao is hidden, so approval
            ' stays unavailable until the functional data is completed.
            If Not CR77Lib.I_AdmRecr Then
                If oCadPes.CR_EEMCandidatoEspecif = 2 Then
                    If Not Me.fValidaDadosFuncionaisObr Then
                        MessageBox.Show(
                            "Candidato pré-admitido com dados incompletos! Por favor, acessar os Dados Funcionais desta matrícula para completar o cadastro.",
                            "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        frAprovacao.Visible = False
                    End If
                End If
            End If

        Else

            ' ---> Aprovar Admissão sempre atualiza Reserva para ocupado e 
            ''''' volta a Preferência em Reserva
            If I_AprovAdmissao = 1 AndAlso (oCadPes.CR_EEMCandidatoEspecif = 2 Or oCadPes.CR_EEMCandidatoEspecif = 3) Then
                If CRMATR1.CR_oReserva = "X" And oCadPes.CR_EEMCodPessoa <> 0 Then
                    pLetraMatric = CShort(CR77Lib.oModObj.CR_fSetRegOcup(oCadPes.CR_EEMCodPessoa, 2))
                    CRMATR1.CR_iReserva = ""
                End If
            End If
            ' <---

            ' --> C.Prefer
            If CR77LibLogin.HSIS.CustomID = "CST0003" Then cmdPreferencias.Enabled = False

            'Implantação do botão para cadastro de Currículo do Candidato
            cmdCurriculo.Enabled = False

            ' The person code label is cleared for every customer, even though only one CustomID
            ' ever shows it.
            lblCodPessoa.Caption = ""
            lblCodPessoa.Visible = False
            lblCodPessoaTit.Visible = False
            Me.sLimpaTela()

            ' These four boxes and lblSindicato are cleared explicitly after sLimpaTela.
            txCampo(0).Text = "" 'COD_SINDICATO
            txCampo(89).Text = "" 'dado adicional Sindicato
            txCampo(12).Text = "" 'Rg
            txCampo(90).Text = "" 'dado adicional Estado Civil

            lblSindicato.Caption = ""

            ' The tab control stays disabled until a new matrícula is chosen.
            SSTab1.Enabled = False

            CRTBAR1.CR_SetBarra("1002202")

            ' Resets the selection settings to the current candidate mode, normal registration and
            ' all person types before the selection is restarted.
            With CRLibMatric.MATRIC
                .Candidato = iCandidato
                .Cadastro = CRSelMat80.crEnumTipoCadastro.Normal
                .Pessoa = CRSelMat80.crEnumTipoPessoa.Todas
            End With

            ' Starts a new matrícula selection on CRMATR1. Its outcome comes back through this
            ' same Resposta event.
            pLetraMatric = CShort(CRLibMatric.CR_fStartMATRIC(CRMATR1))

        End If

    End Sub


End Class
