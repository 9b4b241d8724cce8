' Shows saved search criteria in the grid grCot, loads a person's registration data, and checks a
' person before admission, logging each rejection to a message file. sMostraGrid reads criteria
' one at a time from oPesqAdm and writes a field, two conditions and two values on each row. It
' enables cmdExecSelec only when at least one criterion exists. lfBuscaDados fills the shared
' recordset dset. lfCriticaPreCadastro compares CPF, PIS, RG and CTPS against other registrations
' and pre-registrations, sets FlagErro and writes to file number ArqMsg, so that file must be open
' before it runs. cbCampo_Click resets the condition and value inputs whenever the selected field
' changes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sSelInativos
    Inherits VBLibrary.VB6Form

    Dim liFilial As Short 'Código da Filial
    ''' <summary>
    ''' Holds the inclusive/exclusive choice as a code; it is not read by any method shown here.
    ''' </summary>
    Dim iCondicao As Short 'Decide se a pesquisa é inclusiva ou exclusiva
    Dim iCampo As Short 'Campo selecionado
    Dim iCond1 As Short 'Condição selecionada para o CampoA
    Dim pCond1 As Short 'Guarda a cond1 anterior
    Dim iCond2 As Short 'Condição selecionada para o CampoB
    Dim pCond2 As Short 'Guarda a cond2 anterior
    ''' <summary>
    ''' Filled by lfBuscaDados with the single joined row for one person; it stays open after the
    ''' call so other code can read its columns.
    ''' </summary>
    Dim dset As ADODB.Recordset 'Recordset para os comandos SQL
    ''' <summary>
    ''' VB file number passed to FilePrintLine6, so the file must already be open for every log
    ''' write in lfCriticaPreCadastro.
    ''' </summary>
    Dim ArqMsg As Short 'Arquivo texto de mensagens

    ''' <summary>
    ''' Set to True by every rejection and error branch of lfCriticaPreCadastro and never cleared
    ''' there, so callers must reset it before a new run.
    ''' </summary>
    Dim FlagErro As Boolean 'Flag usado para marcar se ocorreu algum erro na admissão
    Dim lNroMatric As Integer
    Dim iAvosFV As Short 'Avos de férias vencidas
    Dim iAvosFP As Short 'Avos de férias proporcionais
    Dim iAvos13 As Short 'Avos de 13 Salário
    Dim iTServico As Short 'Tempo de serviço a contar
    Dim iDiasFimCtr As Short 'Dias faltantes para o fim do contrato

    Dim fExisteTd As Short 'Variável usada para saber se existem tabelas dinâmicas
    Dim llCompetResc As Integer 'Guarda a mesma varíavel da basPrincipal porém para ser utilizada no evento fResKeyUp

    Dim DT As TD_ParamPessoa 'Estrutura de Parâmetros da Pessoa Física/Jurídica
    Dim ldInIAqs As Object 'Data de Inicio do Periodo Aquisitivo
    Dim ldFimAqs As Object 'Data de Término do Periodo Aquisitivo
    'Objetos globais

    'Requerido pelo Windows Form Designer

    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    ''' <summary>
    ''' Returns True, stored in a Short as -1, when the person exists in all five joined tables. It
    ''' returns 0 when the person is missing or a runtime error occurs, because the error path never
    ''' assigns the result.
    ''' </summary>
    Private Function lfBuscaDados(ByVal CodPessoa As Long) As Short
        Dim SSQL As String
        SSQL = ""
        On Error GoTo L1
        SSQL = "SELECT"
        SSQL = SSQL & " pesNomeReduzido,pesEndRua,pesEndNumero,pesEndComplem,pesEndBairro,pesEndCidade,pesEndEstado,pesEndCEP,"
        SSQL = SSQL & " pesTelefone,pesRamal,pesFax,pesEmail,pesUserId,pesUserPwd,pesTelComercial,pesTelCelular,pesLocalizacao,pfiNomeMae,"
        SSQL = SSQL & " pfiProfissaoMae,pfiNacionalMae,pfiNomePai,pfiProfissaoPai,pfiNacionalPai,pfiDataNascim,pfiLocalNascim,pfiEstadoNascim,"
        SSQL = SSQL & " pfiSexo,pfiEstadoCivil,pfiNacionalidade,pfiDINumero,pfiDIDtEmissao,pfiDIOrgaoEmissor,pfiDIEstado,pfiCPFNumeroDigito,"
        SSQL = SSQL & " pfiTENumero,pfiTEZona,pfiTESecao,pfiTEDtEmissao,pfiTEEstado,pfiCMNumero,pfiCMEspecie,pfiCMCategoria,pfiCMTpDispensa,"
        SSQL = SSQL & " pfiCMDtEmissao,pfiCMEstado,pfiProfissao,pfiProfisNomeConselho,pfiProfisRegiaoConselho,pfiProfisSiglaConselho,pfiNroRegProfis,"
        SSQL = SSQL & " pfiPISNumeroDigito,pfiPISDtCadastram,pfiPISCodBanco,pfiPISDescrBanco,pfiCTPSNumero,pfiCTPSSerie,pfiCTPSDtEmissao,"
        SSQL = SSQL & " pfiCTPSEstado,pfiGrauInstrucao, pfiCNHNumero,pfiCNHCategoria,pfiCNHDtVencimento,pfiTpFtrSangue,pfiDoador,"
        SSQL = SSQL & " pfiDataUltimaDoacao,pfiEstrangCartNro,pfiEstrangRENro,pfiNaturalizado,pfiDecreto,pfiTpVisto,pfiVenctoVisto,"
        SSQL = SSQL & " pfiVenctoCTPS,pfiVenctoDI,pfiCasadoBras,pfiDtChegada,pfiFisAltura,pfiFisPeso,pfiFisCorCabelo,pfiFisCorOlhos,pfiManequim,"
        SSQL = SSQL & " pfiNumeroCalcado,pfiDeficFisico,pffDataInicioATS,pffFGTSCodBanco,pffRacaCor,pfuCodBancoPgto,"
        SSQL = SSQL & " pfuNroDigCCorrente , pfuObservacao, mteNomeExtenso"
        SSQL = SSQL & " FROM MATRICULA_EXTERNA, PESSOA_FIS_FUNC, "
        SSQL = SSQL & " PESSOA_FISICA, PESSOA_FUNC, PESSOA_PESS"
        SSQL = SSQL & " WHERE "
        ' Every table is joined on the same person code, so a person missing from any one of the
        ' five tables yields no row.
        SSQL = SSQL & " mteCodPessoa = " & CodPessoa & " AND "
        SSQL = SSQL & " mteCodPessoa = pffCodpessoa AND"
        SSQL = SSQL & " mtecodpessoa = pfiCodPessoa AND"
        SSQL = SSQL & " mtecodpessoa = pfuCodPessoa AND"
        SSQL = SSQL & " mtecodpessoa = pesCodPessoa"
        'PESSOA_PESS,PESSOA_FISICA,PESSOA_FUNC,PESSOA_FIS_FUNC,
        dset = HSIS.BDConexao.Execute(SSQL, , 0)
        If dset.EOF Then
            lfBuscaDados = 0
            ' The message shows the full SQL text so the failing join can be inspected.
            VBLibrary.VB6Methods.MsgBox6("CodPessoa Inexistente: " & CodPessoa & " Sql: " & SSQL, vbCritical, "BuscaDados")
            Exit Function
        Else
            lfBuscaDados = True
        End If
L0:
        Exit Function
L1:
        ' The error is reported through oErr with the label "BuscaChave", then shown with the code
        ' and SQL. Resume L0 then exits with the default result 0.
        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        VBLibrary.VB6Methods.MsgBox6("Erro CodPessoa: " & CodPessoa & " Sql: " & SSQL, vbCritical, "BuscaDados")
        Resume L0
    End Function

    Private Sub sMostraGrid()
        Dim i As Short
        Dim iRetorno As Short
        On Error GoTo Mostra_Erro

        ' Pointer 11 is the VB hourglass; every exit path below resets it to 0.
        Me.MousePointer = 11
        grCot.Rows = 1
        ' Setting Rows to 1 first drops the old criteria, then the grid is sized to fill its
        ' height at 230 units per row; for example, a height of 2300 gives 10 rows.
        grCot.Rows = grCot.Height / 230

        'Preenchimento do Grid com as pesquisas
        oPesqAdm.TpPesq = 0
        ' MontaSet positions on the first stored criterion; a nonzero Retorno means there is none,
        ' so the execute button stays disabled.
        oPesqAdm.MontaSet(crEnumModoBusca.cr0ModoNormal)

        If oPesqAdm.Retorno <> 0 Then
            cmdExecSelec.Enabled = False
            Me.MousePointer = 0
            Exit Sub
        Else
            cmdExecSelec.Enabled = True
        End If

        i = 1
        With oPesqAdm
            ' Each pass writes one criterion on row i; LeProximo advances and sets Retorno nonzero
            ' after the last one, ending the loop.
            Do While .Retorno = 0
                grCot.Row = i
                grCot.Col = 0
                grCot.ColAlignment(0) = 0

                ' These codes follow the list order of cbCampo: 13 is Nome, the field that
                ' cbCampo_Click restricts to text search.
                Select Case .Campo
                    Case 0 : grCot.Text = "Empresa"
                    Case 1 : grCot.Text = "Filial"
                    Case 2 : grCot.Text = "Lotação"
                    Case 3 : grCot.Text = "Cargo"
                    Case 4 : grCot.Text = "Tipo Pessoa"
                    Case 5 : grCot.Text = "Data Rescisão"
                    Case 6 : grCot.Text = "Data Nascimento"
                    Case 7 : grCot.Text = "PIS"
                    Case 8 : grCot.Text = "CPF"
                    Case 9 : grCot.Text = "Grau Instrução"
                    Case 10 : grCot.Text = "Estado Civil"
                    Case 11 : grCot.Text = "Tipo Contrato"
                    Case 12 : grCot.Text = "Motivo Desligamento"
                    Case 13 : grCot.Text = "Nome"
                    Case 14 : grCot.Text = "Matricula"
                End Select


                grCot.Col = 1
                grCot.ColAlignment(1) = 0

                Select Case .Condicao1
                    Case 0 : grCot.Text = "Todos(as)"
                    Case 1 : grCot.Text = "Igual a"
                    Case 2 : grCot.Text = "Maior que"
                    Case 3 : grCot.Text = "Menor que"
                    Case 4 : grCot.Text = "Maior ou igual a"
                    Case 5 : grCot.Text = "Menor ou igual a"
                    Case 6 : grCot.Text = "Diferente de"
                    Case 7 : grCot.Text = "Contendo o texto"
                End Select

                grCot.Col = 2
                grCot.ColAlignment(2) = 0

                grCot.Text = .Opcao1

                grCot.Col = 3
                grCot.ColAlignment(3) = 0

                Select Case .Condicao2
                    Case 0 : grCot.Text = "Igual a"
                    Case 1 : grCot.Text = "Maior que"
                    Case 2 : grCot.Text = "Menor que"
                    Case 3 : grCot.Text = "Maior ou igual a"
                    Case 4 : grCot.Text = "Menor ou igual a"
                    Case 5 : grCot.Text = "Diferente de"
                End Select

                grCot.Col = 4
                grCot.ColAlignment(4) = 0

                grCot.Text = .Opcao2

                i = i + 1
                ' The grid grows one row at a time once it is full. With Rows = 10, writing row 9
                ' makes i = 10, which exceeds 9, so Rows becomes 11.
                If i > grCot.Rows - 1 Then grCot.Rows = i + 1

                .LeProximo()
            Loop
        End With
        Me.MousePointer = 0

        Exit Sub
Mostra_Erro:
        ' A handler result of 5 resumes at the statement after the failing one; any other result
        ' abandons the grid fill with the pointer restored.
        iRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Exibição da Tela")
        If iRetorno = 5 Then
          Resume Next
        End If
        Me.MousePointer = 0
    End Sub

    ''' <summary>
    ''' Runs three checks in order: other active registrations, the pre-registration table, then the
    ''' blocked list for one custom ID. The first rejection wins, and each rejection writes exactly
    ''' one log line.
    ''' </summary>
    Private Function lfCriticaPreCadastro(ByVal CodPessoa As Long) As Short
      Dim rsPreCad As ADODB.Recordset
      Dim rsMatrExt As ADODB.Recordset
      Dim SSQL As String
      Dim sListaNegraCPF As String
      SSQL = ""
      sListaNegraCPF = ""
      On Error GoTo L1
      ' Reads the person's own name, external registration number and document numbers, which feed
      ' every later comparison.
      SSQL = "SELECT mteNroMatrExterno,mteNomeExtenso,pfiCPFNumeroDigito, pfiPISNumeroDigito, pfiDINumero,"
      SSQL = SSQL & " pfiCTPSNumero,pfiCTPSSerie"
      SSQL = SSQL & " FROM  PESSOA_FISICA,MATRICULA_EXTERNA"
      SSQL = SSQL & " WHERE pfiCodPessoa=mteCodPessoa"
      SSQL = SSQL & "   AND pfiCodPessoa=" & CodPessoa
      rsPreCad = HSIS.BDConexao.Execute(SSQL, , 0)
      If Not rsPreCad.EOF Then
         ' Searches other non-candidate registrations whose last situation is not '3' and that
         ' share any non-empty CPF, PIS or RG, or the same CTPS number together with its series.
         SSQL = "SELECT mteNroMatrExterno,mteNomeExtenso"
         SSQL = SSQL & " FROM PESSOA_FISICA,MATRICULA_EXTERNA"
         SSQL = SSQL & " WHERE (pfiCodPessoa=mteCodPessoa"
         SSQL = SSQL & "   AND  mteUltSituacao<>'3'"
         SSQL = SSQL & "   AND  mteCandidato=0"
         ' Appending "" turns a Null field into an empty string, and doubling quotes keeps the
         ' value inside the literal. An empty CPF produces "='' AND <>''", which can never match.
         SSQL = SSQL & "   AND ((pfiCPFNumeroDigito='" & Replace(rsPreCad.Fields("pfiCPFNumeroDigito").Value & "", "'", "''") & "' AND pfiCPFNumeroDigito<>'')"
         SSQL = SSQL & "    OR  (pfiPISNumeroDigito='" & Replace(rsPreCad.Fields("pfiPISNumeroDigito").Value & "", "'", "''") & "' AND pfiPISNumeroDigito<>'')"
         SSQL = SSQL & "    OR  (pfiDINumero='" & Replace(rsPreCad.Fields("pfiDINumero").Value & "", "'", "''") & "' AND pfiDINumero<>'')"
         SSQL = SSQL & "    OR  ((pfiCTPSNumero='" & Replace(rsPreCad.Fields("pfiCTPSNumero").Value & "", "'", "''") & "' AND pfiCTPSNumero<>'')"
         SSQL = SSQL & "   AND   pfiCTPSSerie='" & Replace(rsPreCad.Fields("pfiCTPSSerie").Value & "", "'", "''") & "')))"
         rsMatrExt = HSIS.BDConexao.Execute(SSQL, , 0)
         If Not rsMatrExt.EOF Then
            ' Only the first matching row is compared. A matching name means the person is already
            ' active; a different name means two people share documents.
            If rsPreCad.Fields("mteNomeExtenso").Value = rsMatrExt.Fields("mteNomeExtenso").Value Then
                sMens = rsPreCad.Fields("mteNroMatrExterno").Value & " - " & rsPreCad.Fields("mteNomeExtenso").Value & " ->Colaborador Ativo"
                FlagErro = True
                VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens) 'Imprime erro no arquivo de LOG
            Else
                sMens = rsPreCad.Fields("mteNroMatrExterno").Value & " - " & sNomeColab & " # " & rsMatrExt.Fields("mteNroMatrExterno").Value & " - " & rsMatrExt.Fields("mteNomeExtenso").Value & " ->Colaboradores com mesmo CPF/PIS/RG/CTPS!"
                FlagErro = True
                VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens) 'Imprime erro no arquivo de LOG
            End If
         Else
            ' The pre-registration search uses the same document rules as the registration search,
            ' but has no situation or candidate filter.
            SSQL = "SELECT prcCodPreCad, prcNomeExtenso"
            SSQL = SSQL & " FROM PRE_CADASTRO_ADM"
            SSQL = SSQL & " WHERE (prcCPFNumeroDigito='" & Replace(rsPreCad.Fields("pfiCPFNumeroDigito").Value & "", "'", "''") & "' AND prcCPFNumeroDigito<>'')"
            SSQL = SSQL & "    OR (prcPISNumeroDigito='" & Replace(rsPreCad.Fields("pfiPISNumeroDigito").Value & "", "'", "''") & "' AND prcPISNumeroDigito<>'')"
            SSQL = SSQL & "    OR (prcDINumero='" & Replace(rsPreCad.Fields("pfiDINumero").Value & "", "'", "''") & "' AND prcDINumero<>'')"
            SSQL = SSQL & "    OR ((prcCTPSNumero='" & Replace(rsPreCad.Fields("pfiCTPSNumero").Value & "", "'", "''") & "' AND prcCTPSNumero<>'')"
            SSQL = SSQL & "   AND  prcCTPSSerie='" & Replace(rsPreCad.Fields("pfiCTPSSerie").Value & "", "'", "''") & "')"
            ' The empty registration recordset is closed before the variable is reused for the
            ' pre-registration query.
            sFechaRs(rsMatrExt)
            rsMatrExt = HSIS.BDConexao.Execute(SSQL, , 0)
            ' A pre-registration match blocks admission only when its name equals the person's
            ' name; a match under another name passes to the next check.
            If Not rsMatrExt.EOF AndAlso rsPreCad.Fields("mteNomeExtenso").Value = rsMatrExt.Fields("prcNomeExtenso").Value Then
               sMens = rsPreCad.Fields("mteNroMatrExterno").Value & " - " & rsPreCad.Fields("mteNomeExtenso").Value & "->Colaborador já existente no Pré-Cadastro"
               FlagErro = True
               VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens) 'Imprime erro no arquivo de LOG
            Else
               ' The blocked-list check applies only to this custom ID; for every other ID the
               ' person passes once the earlier checks are clear.
               If HSIS.CustomID = "CST0002" Then
                  sListaNegraCPF = ""
                  sListaNegraCPF = Trim(oModObj.CR_fGetParamGlobal(1001))
                  If sListaNegraCPF = "" Then
                     sMens = "Parâmetro Global 1001 não informado, Admissão Cancelada."
                     FlagErro = True
                     VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens) 'Imprime erro no arquivo de LOG
                     GoTo L2
                  Else
                     ' Turns the comma list into quoted items; for example, 10,20 becomes
                     ' '10','20'.
                     sListaNegraCPF = "'" & Replace(sListaNegraCPF, ",", "','") & "'"
                     ' ByVal6 passes the CPF and PIS field values rather than the field objects.
                     If oModObj.CR_f77GetListaNegra(sListaNegraCPF, VBLibrary.VB6SpecialMethods.ByVal6(rsPreCad.Fields("pfiCPFNumeroDigito").Value), VBLibrary.VB6SpecialMethods.ByVal6(rsPreCad.Fields("pfiPISNumeroDigito").Value)) Then
                        sMens = "Conferir, Admissão Cancelada. Nome :" & rsPreCad.Fields("mteNomeExtenso").Value & " CPF: " & rsPreCad.Fields("pfiCPFNumeroDigito").Value & " PIS: " & rsPreCad.Fields("pfiPISNumeroDigito").Value
                        FlagErro = True
                        VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens) 'Imprime erro no arquivo de LOG
                        GoTo L2
                     End If
                  End If
               End If
               ' This is the only path that returns -1. Every rejection, a missing person, an
               ' empty parameter 1001 and any error fall through to 0 at the end of the
               ' function.
               sFechaRs(rsPreCad)
               sFechaRs(rsMatrExt)
               Return -1
            End If
         End If
      Else
         ' The person code is missing from PESSOA_FISICA or MATRICULA_EXTERNA, so nothing can be
         ' compared.
         sMens = "CodPessoa Inexistente: " & CodPessoa
         FlagErro = True
         VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens) 'Imprime erro no arquivo de LOG
      End If
      ' Skips the error block so that normal rejections are not logged twice.
      GoTo L2
L1:
      ' Any runtime error in the checks is logged with its description and counted as a rejection.
      sMens = "Erro na Crítica do Pré-Cadastro. CodPessoa: " & CodPessoa & " - " & Err.Description
      FlagErro = True
      VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens) 'Imprime erro no arquivo de LOG
L2:
      ' Both recordsets are closed on every path that returns 0, including after an error.
      sFechaRs(rsPreCad)
      sFechaRs(rsMatrExt)
      Return 0
   End Function

    Private Sub cbCampo_Click() Handles cbCampo.Click
        iCampo = cbCampo.ListIndex

        ' Clears the conditions, the masks and the values so that a mask set for the previous
        ' field does not constrain the new one.
        cbCond1.ListIndex = -1
        txOpcao1.Mask = ""
        txOpcao1.Text = ""
        cbCond2.ListIndex = -1
        txOpcao2.Mask = ""
        txOpcao2.Text = ""
        ' Field 13, Nome, allows only "Contendo o texto" (index 7), so the condition is fixed and
        ' locked. Every other field unlocks the condition with nothing selected.
        If iCampo = 13 Then
            cbCond1.ListIndex = 7
            cbCond1.Enabled = False
        Else
            cbCond1.ListIndex = -1
            cbCond1.Enabled = True

        End If

        Select Case iCampo
            ' For Data Rescisão, Data Nascimento, PIS, CPF and Matricula, the first two cmdPList
            ' buttons are disabled.
            Case 5, 6, 7, 8, 14
                cmdPList(0).Enabled = False
                cmdPList(1).Enabled = False
        End Select
    End Sub

End Class
