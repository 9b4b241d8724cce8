' Lists pre-registration records in a tree and lets the user search them by a code range or by
' name, open one, create one from just a name, or delete one record or every listed record along
' with its dependent data. Filter fields and pick lists fill oPreCadAdm. o_CarregaMatriculas then
' walks its cursor, asks oExMedAdm for each record's exam verdict, and adds one tree node per
' record. The node's Tag holds "code@branch" and its text holds the display fields. Clicking a
' node parses both back into the text boxes and into shared globals, and sMostraTela switches the
' buttons between idle, insert and consult states. iOperIncl marks an unsaved insertion and blocks
' the other actions until cmdSalva_Click or cmdCancela_Click clears it. Form_Load must connect
' every data object before any search runs.
Imports VBLibrary
Imports VBLibrary.VB6Methods

Friend Class sPessAcesso
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Used both as a search cursor (MontaSetEsp, MontaSetAlfa, LeProximo) and for inserting and
    ''' deleting, so its properties hold whatever the last call left behind.
    ''' </summary>
    Dim oPreCadAdm As New oPreCadAdm
    ''' <summary>
    ''' These seven objects hold data keyed by the pre-registration code, and cmdExclui_Click
    ''' deletes from each of them for every removed code; o_CarregaMatriculas also reads oExMedAdm
    ''' to derive the fitness label.
    ''' </summary>
    Dim oDepAdm As New oDepAdm
    Dim oDepSfAdm As New oDepSfAdm
    Dim oDepVacAdm As New oDepVacAdm
    Dim oGratPess As New oGratPess
    Dim oCmpUsuAdm As New oCmpUsuAdm
    Dim oExMedAdm As New oExMedAdm
    Dim oBnfOpAdm As New oBnfOpAdm
    Dim oTpPess As New o77TipoPessoa

    ''' <summary>
    ''' Set to True only inside Form_Load; while it is set, o_CarregaMatriculas does not move focus
    ''' to the tree.
    ''' </summary>
    Dim lfLoading As Short

    ''' <summary>
    ''' Set to -1 when sMostraTela(2) clears the selection and to 0 when a record is shown.
    ''' </summary>
    Dim lfTbVz As Short
    Dim liNroFilial As Short
    ''' <summary>
    ''' Nonzero while an insertion waits to be saved; cmdCadastros_Click, cmdOK_Click and the focus
    ''' handlers show message 202 and stop while it is set.
    ''' </summary>
    Dim iOperIncl As Short
    ''' <summary>
    ''' 0 for the first block, 1 for the next block, 2 otherwise, following optBusca; fSetMatriculas
    ''' and MontaSetEsp both receive it.
    ''' </summary>
    Dim liModoBusca As Short

    ''' <summary>
    ''' Highest code read in the last listing; next-block mode starts the following listing at
    ''' llMatrF + 1, so a block ending at 350 continues from 351.
    ''' </summary>
    Dim llMatrF As Integer

    ''' <summary>
    ''' 0 searches by code range and 1 searches by name; SSTab1_Click sets it.
    ''' </summary>
    Dim iTipoBusca As Short
    Dim iModoNome As Short
    ''' <summary>
    ''' Privilege string taken from I_PrivCad in Form_Load, checked before an insertion and passed
    ''' on to the child forms.
    ''' </summary>
    Dim lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Form_Load fills each mask and format pair; the GotFocus handlers apply the mask while the
    ''' user edits, and the format is used for display.
    ''' </summary>
    Dim DocIdentFormat As String = ""
    Dim DocIdentmask As String = ""
    Dim NroPisFormat As String = ""
    Dim NroPismask As String = ""
    '
    Private Sub sLimpaCampos()
        '
        oPreCadAdm.CodPreCad = 0
        ' Every property is reset to an empty string or zero, so that Salva in cmdSalva_Click
        ' writes only the code and name set afterward and nothing left over from the last search.
        oPreCadAdm.CodLote = ""
        oPreCadAdm.CodEmpresa = ""
        oPreCadAdm.NroFilial = 0
        oPreCadAdm.TipoPessoa = ""
        oPreCadAdm.CodAgrupMatr = ""
        oPreCadAdm.NomeExtenso = ""
        oPreCadAdm.NomeReduzido = ""
        '
        oPreCadAdm.EndRua = ""
        oPreCadAdm.EndNumero = ""
        oPreCadAdm.EndComplem = ""
        oPreCadAdm.EndBairro = ""
        oPreCadAdm.EndCidade = ""
        oPreCadAdm.EndEstado = ""
        oPreCadAdm.EndCEP = ""
        '
        oPreCadAdm.Telefone = ""
        oPreCadAdm.Ramal = ""
        oPreCadAdm.Fax = ""
        oPreCadAdm.Email = ""
        '
        oPreCadAdm.UserID = ""
        oPreCadAdm.UserPWD = ""
        oPreCadAdm.TelComercial = ""
        oPreCadAdm.TelCelular = ""
        oPreCadAdm.Localizacao = ""
        oPreCadAdm.NomeMae = ""
        oPreCadAdm.ProfissaoMae = ""
        oPreCadAdm.NacionalMae = ""
        oPreCadAdm.NomePai = ""
        oPreCadAdm.ProfissaoPai = ""
        oPreCadAdm.NacionalPai = ""
        oPreCadAdm.DataNascim = ""
        oPreCadAdm.LocalNascim = ""
        oPreCadAdm.EstadoNascim = ""
        oPreCadAdm.Sexo = ""
        oPreCadAdm.EstadoCivil = ""
        oPreCadAdm.Nacionalidade = ""
        oPreCadAdm.DINumero = ""
        oPreCadAdm.DIDtEmissao = ""
        oPreCadAdm.DIOrgaoEmissor = ""
        oPreCadAdm.DIEstado = ""
        oPreCadAdm.CPFNumeroDigito = ""
        oPreCadAdm.TENumero = ""
        oPreCadAdm.TEZona = ""
        oPreCadAdm.TESecao = ""
        oPreCadAdm.TEDtEmissao = ""
        oPreCadAdm.TEEstado = ""
        oPreCadAdm.CMNumero = ""
        oPreCadAdm.CMEspecie = ""
        oPreCadAdm.CMCategoria = ""
        oPreCadAdm.CMTpDispensa = ""
        oPreCadAdm.CMDtEmissao = ""
        oPreCadAdm.CMEstado = ""
        '
        oPreCadAdm.Profissao = ""
        oPreCadAdm.ProfisNomeConselho = ""
        oPreCadAdm.ProfisRegiaoConselho = ""
        oPreCadAdm.ProfisSiglaConselho = ""
        oPreCadAdm.NroRegProfis = ""
        oPreCadAdm.PISNumeroDigito = ""
        oPreCadAdm.PISDtCadastram = ""
        oPreCadAdm.PISCodBanco = ""
        oPreCadAdm.PISDescrBanco = ""
        oPreCadAdm.CTPSNumero = ""
        oPreCadAdm.CTPSSerie = ""
        oPreCadAdm.CTPSDtEmissao = ""
        oPreCadAdm.CTPSEstado = ""
        oPreCadAdm.GrauInstrucao = ""
        oPreCadAdm.CNHNumero = ""
        oPreCadAdm.CNHCategoria = ""
        oPreCadAdm.CNHDtVencimento = ""
        oPreCadAdm.TpFtrSangue = ""
        oPreCadAdm.Doador = 0
        oPreCadAdm.DataUltimaDoacao = ""
        oPreCadAdm.EstrangCartNro = ""
        oPreCadAdm.EstrangRENro = ""
        oPreCadAdm.Naturalizado = 0
        oPreCadAdm.Decreto = ""
        oPreCadAdm.TpVisto = 0
        oPreCadAdm.VenctoVisto = ""
        oPreCadAdm.VenctoCTPS = ""
        oPreCadAdm.VenctoDI = ""
        oPreCadAdm.CasadoBras = 0
        oPreCadAdm.DtChegada = ""
        oPreCadAdm.FisAltura = 0
        oPreCadAdm.FisPeso = 0
        oPreCadAdm.FisCorCabelo = ""
        oPreCadAdm.FisCorOlhos = ""
        oPreCadAdm.Manequim = 0
        oPreCadAdm.NumeroCalcado = 0
        oPreCadAdm.DeficFisico = 0
        '
        oPreCadAdm.CodSindicato = ""
        ' Position, class and schedule codes are reset to the text "0" rather than to an empty
        ' string.
        oPreCadAdm.CodCargo = CStr(0)
        oPreCadAdm.CodTabSalarial = ""
        oPreCadAdm.DtVigTabSal = ""
        oPreCadAdm.NivelSalarial = 0
        oPreCadAdm.CodClasse = CStr(0)
        oPreCadAdm.ValorSalario = 0
        oPreCadAdm.MotivoHistSalario = ""
        oPreCadAdm.CodHorario = CStr(0)
        oPreCadAdm.NroRegistro = 0
        oPreCadAdm.NroChapeira = ""
        oPreCadAdm.DiasVlTransp = 0
        oPreCadAdm.NroPontosBeneficio = 0
        oPreCadAdm.PerAquisitivo = ""
        oPreCadAdm.DataInicioATS = ""
        oPreCadAdm.RAISComissao = 0
        oPreCadAdm.RAISTpVinculo = ""
        oPreCadAdm.RAISTpAdmissao = ""
        oPreCadAdm.RAISTpSalario = ""
        oPreCadAdm.RAISPartcipa = 0
        oPreCadAdm.FGTSTpAdmissao = ""
        oPreCadAdm.FGTSCodBanco = ""
        oPreCadAdm.FGTSContaVinc = ""
        oPreCadAdm.FGTSDtOpcao = ""
        oPreCadAdm.CAGEDTpAdmissao = ""
        oPreCadAdm.RacaCor = ""
        oPreCadAdm.CodPessoaAnt = 0
        oPreCadAdm.CodBancoPgto = ""
        oPreCadAdm.NroDigCCorrente = ""
        oPreCadAdm.TipoSalario = ""
        oPreCadAdm.CodRecebimento = ""
        oPreCadAdm.CodLotacao = ""
        oPreCadAdm.DataHistLotacao = ""
        oPreCadAdm.CodMaoObra = ""
        oPreCadAdm.DtInicioContrato = ""
        oPreCadAdm.TipoContrato = ""
        oPreCadAdm.MotivoContrato = ""
        oPreCadAdm.DtTerminoContrato = ""
        oPreCadAdm.CodGRPS = 0
        oPreCadAdm.CategTrab = ""
        oPreCadAdm.ClasseContrib = ""
        oPreCadAdm.Ocorrencia = ""
        oPreCadAdm.Observacao = ""
        '
    End Sub
    '


    Private Sub o_CarregaMatriculas()
        ' Rebuilds the tree from scratch: a root node keyed "R", then one child per record read
        ' from oPreCadAdm, stopping after txQuantos records or when the cursor runs out. It also
        ' records the highest code it read and sets the two range labels.
        Dim objNoF, objNo As VBLibrary.VB6Node
        Dim i As Short
        Dim Resp As String = ""
        Dim RespNome As String = ""
        Dim TotPre As Short
        Dim lsApto As String = ""

        ' On error, CR_TrataErros decides the outcome: a result of 5 resumes at the next
        ' statement; any other result resets the pointer and ends the sub with the tree only
        ' partly built.
        On Error GoTo Erro_Monta_Listas
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        LWMatr.Nodes.Clear()
        LWMatr.Style = VBLibrary.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
        LWMatr.Indentation = 2
        LWMatr.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual
        LWMatr.ImageList = MDIZenbeTra.ImageList1

        lblArgIni.Caption = ""
        ' Reset so that the maximum computed in the loop covers only this block.
        llMatrF = 0

        '
        ' Monta Consulta
        With oPreCadAdm
            '
            .CodLote = txLote.Text
            .CodEmpresa = txEmp.Text
            ' An empty branch field becomes 0 so that the filter always receives a number.
            .NroFilial = If(txFil.Text = "", CObj(0), txFil.Text)
            .TipoPessoa = txTpPess.Text
            ' OrdemSet is 1 when the first ordering option is selected and 2 otherwise.
            .OrdemSet = If(opOrdem(0).Value = True, 1, 2)

            ' Habilita buscas por Matricula, Nome e Region da Empresa

            If iTipoBusca = 0 Then ' Matrícula 
                .CodPreCad = txMatrInicial.Text
                .MontaSetEsp(txQuantos.Text, liModoBusca)
            Else
                .MontaSetAlfa(txQuantos.Text, txArgumento.Text, iModoNome)
            End If

            ' A nonzero Retorno ends the listing here, leaving the tree cleared and the start
            ' label blank.
            If .Retorno <> 0 Then
                MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                Exit Sub
            End If

            ' The label shows the first 10 characters of the first record's name; after the loop,
            ' the last record's name is appended, as in "ANA MARIA  --> PEDRO SOUZ".
            lblArgIni.Caption = Strings.Left(.NomeExtenso, 10) & " --> "

        End With

        ' The root is always Nodes.Item(1), so record nodes start at index 2, which the general
        ' deletion loop relies on.
        objNoF = LWMatr.Nodes.Add(Nothing, VBLibrary.MSComctlLib.TreeRelationshipConstants.tvwNext, "R", "Pré-Cadastros", 0, 0)
        objNoF.Expanded = True
        objNoF.Image = 7
        '
        RespNome = ""
        ' TotPre counts the records already added, starting at 1 for the record the search
        ' positioned on.
        TotPre = 1
        '
        Do
            ' A key of "P" plus the code lets cmdProcura_Click find the node by code.
            Resp = "P" & oPreCadAdm.CodPreCad

            ' The label stays "Apto" when every exam row has Parecer 1. The first row with another
            ' value gives "Inapto". When the search finds no exam rows, the label is "Não
            ' Examinado". For example, verdicts 1, 1, 2 give "Inapto" once the third row is read.
            lsApto = "Apto"

            With oExMedAdm
                .CodPreCad = oPreCadAdm.CodPreCad
                .MontaSet()

                If .Retorno = 0 Then
                    Do While .Retorno = 0
                        If .Parecer <> 1 Then
                            lsApto = "Inapto"
                            Exit Do
                        Else
                            .LeProximo()
                        End If
                    Loop
                Else
                    lsApto = "Não Examinado"
                End If

            End With

            ' The text has the layout "company/branch/type/code - name - verdict".
            ' LWMatr_NodeClick and cmdProcura_Click locate fields by the positions of "/" and "-",
            ' so changing this layout breaks them.
            objNo = LWMatr.Nodes.Add("R", VBLibrary.MSComctlLib.TreeRelationshipConstants.tvwChild, Resp, oPreCadAdm.CodEmpresa & "/" & oPreCadAdm.NroFilial & "/" & oPreCadAdm.TipoPessoa & "/" & oPreCadAdm.CodPreCad & " - " & oPreCadAdm.NomeExtenso & " - " & lsApto, 0, 0)
            ' Tag is "code@branch", for example "123@4"; every reader splits it at "@".
            objNo.Tag = oPreCadAdm.CodPreCad & "@" & oPreCadAdm.NroFilial
            objNo.Image = 12
            objNo.Expanded = True

            RespNome = Strings.Left(oPreCadAdm.NomeExtenso, 10)

            If oPreCadAdm.CodPreCad > llMatrF Then llMatrF = oPreCadAdm.CodPreCad
            oPreCadAdm.LeProximo()

            ' With txQuantos set to 100, the 100th record is added, LeProximo still succeeds, and
            ' TotPre becomes 101, which is greater than 100, so the loop exits. Exactly 100 nodes
            ' are added.
            If oPreCadAdm.Retorno = 0 Then
                TotPre = TotPre + 1
                If TotPre > Val(txQuantos.Text) Then Exit Do
            Else
                Exit Do
            End If

        Loop
        '
        lblArgIni.Caption = lblArgIni.Caption & RespNome
        ' Both ends of the range are padded with the format "000000000#", so 5 becomes
        ' "0000000005".
        lblFxMatr.Caption = Format6(txMatrInicial.Text, "000000000#", 0, 0) & " --> " & Format6(llMatrF, "000000000#", 0, 0)

        ' More than one node means at least one record was added; the root node is then selected.
        If LWMatr.Nodes.Count > 1 Then
            LWMatr.SelectedItem = LWMatr.Nodes.Item(1)
        End If
        '
        If Not lfLoading Then
            LWMatr.SetFocus()
        End If
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Erro_Monta_Listas:
        i = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Monta Lista Matrículas")
        If i = 5 Then Resume Next
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Returns the index, from 0 to 4, of the first S_Filhacad entry whose Modo is 1. When pModo is
    ''' nonzero, that entry must also have Status -1. Returns -1 when no entry matches. Errors are
    ''' ignored, so an unreadable entry counts as no match.
    ''' </summary>
    Private Function fTelaFilhaAberta(ByVal pModo As Short) As Short
        On Error Resume Next

        Dim i As Short

        fTelaFilhaAberta = -1

        For i = 0 To 4
            If pModo = 0 Then
                If S_Filhacad(i).Modo = 1 Then
                    fTelaFilhaAberta = i
                    Exit For
                End If
            ElseIf S_Filhacad(i).Modo = 1 And S_Filhacad(i).Status = -1 Then
                fTelaFilhaAberta = i
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Switches the screen between three states. Mode 1 is insertion with an automatically
    ''' generated code, mode 2 is idle with no record selected, and any other value, which callers
    ''' pass as 0, is consult with the pre-registration buttons enabled.
    ''' </summary>
    Public Sub sMostraTela(ByVal pModo As Short)

        Dim Resp As Integer
        Dim i As Short

        On Error GoTo Erro_Mostra_Consulta

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        '
        Select Case pModo

            Case 1 ' Inclusão

                ' BuscaProxChave gives the next free code; a negative result stops the switch to
                ' insertion mode.
                Resp = oPreCadAdm.BuscaProxChave()

                P_CodPreCad = Resp ' Codigo do preCadastro

                If Resp < 0 Then ' Erro ao calcular proxima matricula 
                    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                Else
                    txMatric.Text = CStr(Resp)
                End If
                '
                For i = 0 To 3
                    cmdCadastros(i).Enabled = False
                Next
                '
                stBar.Panels.Item(1).Text = ""
                stBar.Panels.Item(2).Text = "Inclusão"
                '
                cmdProcura.Enabled = False
                cmdInclui.Visible = False
                cmdExclui.Enabled = False
                cmdCancela.Visible = True
                cmdSalva.Visible = True
                '
                txNome.Enabled = True
                ' PIS and RG lose their mask and text so the new record starts blank; the GotFocus
                ' handlers put the masks back.
                txPIS.Mask = ""
                txPIS.Text = ""
                txRG.Mask = ""
                txRG.Text = ""
                '

                txNome.SetFocus()
                MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                Exit Sub
                '
            Case 2 ' Sem posição estabelecida
                '
                For i = 0 To 3
                    cmdCadastros(i).Enabled = False
                Next
                '
                stBar.Panels.Item(1).Text = ""
                stBar.Panels.Item(2).Text = ""
                '
                cmdProcura.Enabled = True
                cmdInclui.Visible = True
                cmdExclui.Enabled = False
                cmdCancela.Visible = False
                cmdSalva.Visible = False
                '
                txNome.Enabled = False
                txPIS.Mask = ""
                txPIS.Text = ""
                txRG.Mask = ""
                txRG.Text = ""
                '
                lfTbVz = -1
                '
                MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                Exit Sub
                '
            Case Else ' Consultas - Habilita opções de Cadastro
                '
                txNome.Enabled = False
                P_colNomePessoa = txNome.Text
                cmdCadastros(1).Visible = True ' Cadastro complementar não funciona na chamada pela Provisória
                cmdCadastros(3).Visible = False ' Dados do candidato saiu da Admissão
                cmdCadastros(3).Enabled = False ' Dados do candidato saiu da Admissão
                cmdCadastros(0).Enabled = True
                cmdCadastros(1).Enabled = True
                cmdCadastros(2).Enabled = True
                '
                If P_colPesFisJur = 2 Then
                    cmdCadastros(3).Enabled = False
                Else
                    cmdCadastros(3).Enabled = False
                End If
                '
                stBar.Panels.Item(2).Text = "Consulta"
                '
                lfTbVz = 0
                cmdProcura.Enabled = True
                cmdInclui.Visible = True
                cmdExclui.Enabled = True
                cmdCancela.Visible = False
                cmdSalva.Visible = False
                '
                MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                Exit Sub
        End Select
        '

Erro_Mostra_Consulta:
        i = oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Exibição da Tela")

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' txLote_Change, txEmp_Change, Form_Activate and the deletion paths also call this handler, so
    ''' any of them reruns the listing.
    ''' </summary>
    Private Sub cmdBusca_Click() Handles cmdBusca.Click

        ' Verifica se o intervalo de matriculas digitado pelo usuário está ok
        If fSetMatriculas(liModoBusca) = True Then
            '   
            o_CarregaMatriculas()
            '
        End If
    End Sub

    Private Sub cmdBuscaNome_Click() Handles cmdBuscaNome.Click

        ' A name search needs a non-blank argument; otherwise message 429 is shown and focus
        ' returns to the argument box.
        If Trim(txArgumento.Text) = "" Then
            oErr.CR_Msg(429, vbInformation, "Crítica")
            txArgumento.SetFocus()
            Exit Sub
        End If

        o_CarregaMatriculas()

    End Sub

    ''' <summary>
    ''' Opens a child form for the listed person: index 0 opens the basic form and index 1 the
    ''' functional form. Indexes 2 and 3 open nothing, but the MDI parent is still maximized and
    ''' this form minimized.
    ''' </summary>
    Private Sub cmdCadastros_Click(ByRef Index As Short)
        '
        On Error GoTo Erro_cmdCadastros

        ' Refused while an insertion waits to be saved; cmdSalva_Click clears the flag before it
        ' calls this with index 0.
        If iOperIncl Then
            oErr.CR_Msg(202, vbInformation, "Crítica")
            Exit Sub
        End If
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        '
        If CPes.Status <> 1 Then CPes.Status = 0
        '
        P_colNomePessoa = txNome.Text
        P_colUsrPrivInd = lsUsrPrivInd
        '
        FMDI.WindowState = System.Windows.Forms.FormWindowState.Maximized

        Select Case Index

            Case 0 ' Cadastro Básico
                sCadBasico.Show(0, Nothing)
                ' 
            Case 1 ' Cadastro Funcional

                P_colOperacao = 0
                sCadFunc.Show(0, Nothing)

            Case 2 ' Extensão

            Case 3 ' Complementar

        End Select

        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub
        '
Erro_cmdCadastros:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Cadastros de Pessoal")
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Abandons a pending insertion: the flag is cleared, the form returns to idle and the code and
    ''' name are emptied. The code box is re-enabled only for the custom ID tested here.
    ''' </summary>
    Private Sub cmdCancela_Click() Handles cmdCancela.Click

        iOperIncl = 0
        sMostraTela(2)
        txMatric.Text = ""
        If (HSIS.CustomID = "CST0001") Then
            txMatric.Enabled = True
        End If


        txNome.Text = ""

    End Sub

    ''' <summary>
    ''' A code in txMatric means a single deletion; an empty code deletes every record in the tree.
    ''' Both paths ask for confirmation with No as the default button, remove the main record and
    ''' then the seven dependent sets for each code, and relist afterward.
    ''' </summary>
    Private Sub cmdExclui_Click() Handles cmdExclui.Click
        '
        Dim i As Integer
        Dim kix As Integer
        Dim liProg As Single

        If txMatric.Text <> "" Then
            i = MsgBox6("Cofirma Exclusão Individual?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Nothing)
            If i = MsgBoxResult.Yes Then
                GoTo excluiIND
            Else
                Exit Sub
            End If
        Else
            i = MsgBox6("Cofirma Exclusão Geral?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Nothing)
            If i = MsgBoxResult.No Then
                Exit Sub
            Else
                i = CR_fSetProgresso("Pré-cadastro", 0, "Excluindo Pré-Cadastros...", "", 0)
            End If

            ' Percent per node, counting the root. With 5 nodes the step is 20, and kix from 2 to
            ' 5 reports 40, 60, 80 and 100.
            liProg = 100 / LWMatr.Nodes.Count

            ' Starts at 2 to skip the root node.
            For kix = 2 To LWMatr.Nodes.Count

                i = CR_fSetProgresso("Pré-cadastro", 1, "Excluindo Pré-Cadastros...", "", kix * liProg)

                ' The code is the part of the Tag before "@", so "123@4" gives "123".
                P_CodPreCad = Strings.Left(LWMatr.Nodes.Item(kix).Tag, InStr(LWMatr.Nodes.Item(kix).Tag, "@") - 1)

                With oPreCadAdm
                    .CodPreCad = P_CodPreCad
                    .Exclui()
                End With

                With oDepAdm
                    .CodPreCad = P_CodPreCad
                    ' Deleta todos os dependentes do Colaborador se ele existir
                    .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
                End With

                With oDepSfAdm
                    .CodPreCad = P_CodPreCad
                    ' Deleta todo o Salário-Familia do Colaborador se ele existir
                    .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
                End With

                With oDepVacAdm
                    .CodPreCad = P_CodPreCad
                    ' Deleta todas as Férias previstas do Colaborador se ele existir
                    .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
                End With

                With oGratPess
                    .CodPreCad = P_CodPreCad
                    ' Deleta todas as Graduações se existirem
                    .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
                End With

                With oCmpUsuAdm
                    .CodPreCad = P_CodPreCad
                    ' Deleta todos os Campos de Usuário se existirem
                    .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
                End With

                With oExMedAdm
                    .CodPreCad = P_CodPreCad
                    ' Deleta todos os Exames Médicos se existirem
                    .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
                End With

                'Deleta todos os BenefOpcionais se existirem
                With oBnfOpAdm
                    .CodPreCad = P_CodPreCad
                    .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
                End With

            Next 'For Contador

            ' Reconsulta para Recarregar a Lista Sem Exigir Lote e Dados da
            '  Empresa Referentes As Matrículas Excluídas
            CR_sResetProgresso()
            ' Relists with the same filters so the deleted rows disappear.
            cmdBusca_Click()
            Exit Sub

        End If 'Matric

' Single deletion follows the same order as the loop, using the code in txMatric.
excluiIND:

        With oPreCadAdm
            .CodPreCad = txMatric.Text
            .Exclui()
        End With

        With oDepAdm
            .CodPreCad = txMatric.Text
            ' Deleta todos os dependentes do Colaborador se ele existir
            .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
        End With

        With oDepSfAdm
            .CodPreCad = txMatric.Text
            ' Deleta todo o Salário-Familia do Colaborador se ele existir
            .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
        End With

        With oDepVacAdm
            .CodPreCad = txMatric.Text
            ' Deleta todas as Férias previstas do Colaborador se ele existir
            .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
        End With

        With oGratPess
            .CodPreCad = txMatric.Text
            ' Deleta todas as Graduações se existirem
            .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
        End With

        With oCmpUsuAdm
            .CodPreCad = txMatric.Text
            ' Deleta todos os Campos de Usuário se existirem
            .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
        End With

        With oExMedAdm
            .CodPreCad = txMatric.Text
            ' Deleta todos os Exames Médicos se existirem
            .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
        End With

        'Deleta todos os BenefOpcionais se existirem
        With oBnfOpAdm
            .CodPreCad = txMatric.Text
            .Exclui(VB6SpecialMethods.ByVal6(.CodPreCad))
        End With

        CR_sResetProgresso()
        cmdBusca_Click()
        '

    End Sub

    ''' <summary>
    ''' Starting an insertion requires the insert privilege and no open child form; when a child
    ''' form is open, message 193 is shown and focus goes to OK. The code box is locked because
    ''' sMostraTela(1) fills it with the next free code.
    ''' </summary>
    Private Sub cmdInclui_Click() Handles cmdInclui.Click

        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crOperInclusao, 0) = False Then Exit Sub
        '
        If fTelaFilhaAberta(0) <> -1 Then
            oErr.CR_Msg(193, vbInformation, "Tipo de Pessoa")
            cmdOK.SetFocus()
            Exit Sub
        End If

        ' P_Incluir is set before the name is cleared, so txNome_Change shows the Save button.
        P_Incluir = True
        txMatric.Enabled = False
        txNome.Text = ""

        iOperIncl = 1

        sMostraTela(1)

    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        If iOperIncl Then
            oErr.CR_Msg(202, vbInformation, "Crítica")
            Exit Sub
        End If
        ' Closing is refused while an insertion is pending.
        Unload6(Me)
    End Sub

    ''' <summary>
    ''' Configures the pick list for the field behind the button: 0 lots, 1 companies, 2 enabled
    ''' branches of the company in txEmp, 3 person types. The choice comes back through PL1_Change
    ''' with the same index.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Define como Pick List será executada


        PL1.DBClasse = HSIS.BDClasse
        SetaConexao(PL1.DBConexao)
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLSelecao

        PL1.Indice = Index


        ' Define Parametros P/ Selecao
        Select Case Index


            ' Código do Lote
            Case 0
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPListaFixaLimite
                PL1.Titulo = "Lotes de Informação"
                PL1.Campo1 = "liaCodLote"
                PL1.Campo2 = "liaDenomLote"
                PL1.Sql = "LOTE_INFO_ADM"
                PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
                PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"


                ' Código da Empresa
            Case 1
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPListaFixaLimite
                PL1.Titulo = "Empresas"
                PL1.Sql = "EMPRESA"


                ' Código da Filial
            Case 2
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPListaFixaLimite
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                PL1.TituloCol1 = "Filial"
                PL1.TituloCol2 = "Nome da Filial"
                ' Single quotes in the company code are doubled inside the SQL text, so A'B
                ' becomes A''B. Only branches whose filHabilitado is null or 0 are offered.
                PL1.Sql = "FILIAL WHERE FILCODEMPRESA='" & Replace(txEmp.Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.Titulo = "Filial"

                ' Tipo Pessoa
            Case 3
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPListaFixaLimite
                PL1.Titulo = "Tipo Pessoa"
                PL1.Sql = "TIPO_PESSOA"

        End Select

        PL1.Ativa() ' Chama Pick List

        ' Pick List monta o SQL, executa a query e preenche a Coleção de acordo
        '   com o número de campos selecionados + Descrição


    End Sub

    ''' <summary>
    ''' Finds the node keyed "P" plus the typed code in the current tree and loads it as if it had
    ''' been clicked. A missing key raises error 35601, which the handler below deals with.
    ''' </summary>
    Private Sub cmdProcura_Click() Handles cmdProcura.Click

        Dim il1 As Short
        Dim lsCodPre As String = ""

        On Error GoTo Erro_cmdProc

        opOrdem(1).Value = True

        lsCodPre = "P" & Trim(txMatric.Text)

        Dim ifNo As Integer

        '' Retorna indice do Nó Parent
        ifNo = LWMatr.Nodes.Item(lsCodPre).Index
        '

        LWMatr.SelectedItem = LWMatr.Nodes.Item(ifNo)
        LWMatr.SetFocus()

        P_CodPreCad = Strings.Left(LWMatr.Nodes.Item(ifNo).Tag, InStr(LWMatr.Nodes.Item(ifNo).Tag, "@") - 1)

        ' The branch after "@" is padded with "000#", so 4 becomes "0004".
        txFilial.Text = Format6(CShort(Mid(LWMatr.Nodes.Item(ifNo).Tag, InStr(LWMatr.Nodes.Item(ifNo).Tag, "@") + 1)), "000#", 0, 0)

        il1 = InStr(LWMatr.Nodes.Item(ifNo).Text, "-")


        txMatric.Text = P_CodPreCad

        il1 = InStr(LWMatr.Nodes.Item(ifNo).Text, "-") 'Código Pessoa

        Dim i2 As Short

        i2 = InStr(il1 + 1, LWMatr.Nodes.Item(ifNo).Text, "-")

        ' The name lies between the first two dashes, with a space trimmed on each side. In
        ' "01/1/PF/123 - JOAO - Apto" the dashes are at 13 and 20, so Mid from 15 for 20-13-3 = 4
        ' characters gives "JOAO".
        txNome.Text = Mid(LWMatr.Nodes.Item(ifNo).Text, il1 + 2, i2 - il1 - 3)

        sMostraTela(0)

        Exit Sub

Erro_cmdProc:

        ' Error 35601 means the code is not in the tree. If the user answers Yes to message 457,
        ' whose style 36 is question plus Yes/No, llMatrF becomes the code minus 1 so the next
        ' listing starts at that code, for example 250 gives 249, and the lookup is retried. Other
        ' errors end the sub without a message.
        If Err.Number = 35601 Then
            If oErr.CR_Msg(457, 36, "Identificação") = vbYes Then
                optBusca(1).Value = True
                llMatrF = Val(txMatric.Text) - 1
                txMatrInicial.Text = txMatric.Text
                cmdBusca_Click()
                cmdProcura_Click()
            Else
                txMatric.SetFocus()
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets the start code to the lowest stored code and selects first-block mode; a negative
    ''' result from the query leaves both fields unchanged.
    ''' </summary>
    Private Sub cmdReset_Click() Handles cmdReset.Click
        Dim lMatrInicial As Integer

        lMatrInicial = fBuscaMatrInicial()

        If lMatrInicial > 0 Then
            txMatrInicial.Text = CStr(lMatrInicial)
            optBusca(0).Value = True
        End If

    End Sub

    ''' <summary>
    ''' Validates in order: code present, numeric, nonzero, then a non-blank name. It saves the new
    ''' record only after checking that no other record already uses the code, then opens the basic
    ''' form for it.
    ''' </summary>
    Private Sub cmdSalva_Click() Handles cmdSalva.Click
        '
        Dim il1 As Integer
        '
        If Trim(txMatric.Text) = "" Then
            oErr.CR_Msg(313, vbCritical, "Crítica")
            txMatric.SetFocus()
            Exit Sub
        End If

        If Not IsNumeric6(txMatric.Text) Then
            oErr.CR_Msg(168, vbCritical, "Crítica")
            txMatric.SetFocus()
            Exit Sub
        End If

        If Val(txMatric.Text) = 0 Then
            oErr.CR_Msg(24, vbCritical, "Crítica")
            txMatric.SetFocus()
            Exit Sub
        End If

        If Trim(txNome.Text) = "" Then
            oErr.CR_Msg(14, vbCritical, "Crítica")
            txNome.SetFocus()
            Exit Sub
        End If

        On Error GoTo Erro_cmdSalva

        ' Cleared before saving because cmdCadastros_Click, called at the end, refuses while the
        ' flag is set.
        iOperIncl = 0 'Inclusao realizada com Sucesso.

        With oPreCadAdm

            sLimpaCampos()

            .CodPreCad = txMatric.Text
            .CodPessoaAnt = 0
            .NomeExtenso = txNome.Text

            .BuscaChave() ' Verifica se já existe outra com esse mesmo código 

            ' A Retorno of 1 means the code is already taken. A new code is fetched and the flag
            ' is set back to 1, so the user must save again.
            If .Retorno = 1 Then
                MsgBox6("Pré-Cadastro incluido por outro usuário! " & vbLf & vbLf & "Um novo Código de Pré-Cadastro será gerado - Salve novamente", MsgBoxStyle.Critical, "Pré-Cadastro")
                '
                MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                '
                il1 = oPreCadAdm.BuscaProxChave()

                P_CodPreCad = il1

                txMatric.Text = CStr(il1)

                cmdSalva.SetFocus()

                iOperIncl = 1

                Exit Sub

            End If

            .Salva(1, 0)

            If (HSIS.CustomID = "CST0001") Then
                txMatric.Enabled = True
            End If

        End With

        '-----------------------------------------------------------------	
        ' Fim de Transação
        '-----------------------------------------------------------------
        sMostraTela(0)
        P_Incluir = True
        ' P_Incluir stays True while the basic form opens for the new record.
        cmdCadastros_Click(0)

Fim_cmdSalva:

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Erro_cmdSalva:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Inclusão")
        ' Any error is reported and then execution jumps to Fim_cmdSalva, so the pointer is always
        ' restored.
        Resume Fim_cmdSalva

    End Sub

    Private Sub Form_Activate() Handles MyBase.Activate
        'Procedure Activate que chama as rotinas que são necessárias 
        ' executar quando a tela se torna a tela corrente
        '

        On Error Resume Next

        ' A Status of 1 means another program asked for a new entry: its code and name fill the
        ' form and the functional form opens. Any nonzero Status is then reset to 0 and the list
        ' is reloaded.
        If CPes.Status <> 0 Then
            If CPes.Status = 1 Then
                '
                'Chamada da Ativação pelo AddNew no Programa de Pessoas ou Empregados
                '
                llMatrF = CPes.MATRIC - 1
                txMatrInicial.Text = CPes.MATRIC
                txMatric.Text = CPes.MATRIC
                txNome.Text = CPes.Nome
                optBusca(1).Value = True
                cmdCadastros_Click(1)
            End If
            CPes.Status = 0
            cmdBusca_Click()
        End If

        ' bListaNegra is reset before the call, so deletion runs only once per request; the
        ' deletion flow still asks for confirmation.
        If bListaNegra Then
            bListaNegra = False
            cmdExclui_Click()
        End If

        LWMatr.SetFocus()

    End Sub

    ''' <summary>
    ''' Sets the start code for a listing and returns False to cancel it. A non-numeric block size
    ''' becomes 100. An empty start becomes the lowest stored code. A non-numeric start gives
    ''' message 168, and a start above 2147483647 gives message 466. Mode 0 always replaces the
    ''' start with the lowest code, mode 1 uses llMatrF + 1, and mode 2 keeps the typed value.
    ''' Because errors resume at the next line, a failing step does not stop the function.
    ''' </summary>
    Private Function fSetMatriculas(ByVal pModo As Short) As Boolean

        On Error Resume Next

        '' Monta intervalo de Matrículas a serem lidas
        '
        ' Se o valor de registros por bloco não for preenchido ou contiver 
        ' Valor não numérico A quantidade de registrors p bloco será zero

        Dim lMatrInicial As Integer

        If Not IsNumeric6(txQuantos.Text) Then
            txQuantos.Text = 100
        End If

        If txMatrInicial.Text = "" Then
            lMatrInicial = fBuscaMatrInicial()
            If lMatrInicial < 0 Then
                fSetMatriculas = False
                Exit Function
            Else
                txMatrInicial.Text = CStr(lMatrInicial)
            End If
        End If

        If Not IsNumeric6(txMatrInicial.Text) Then
            oErr.CR_Msg(168, vbCritical, "Crítica")
            fSetMatriculas = False
            Exit Function
        End If

        '' Este sistema não permite matrículas maiores que 2.147.483.647 
        If Val(txMatrInicial.Text) > 2147483647 Then
            oErr.CR_Msg(466, vbCritical, "Crítica")
            fSetMatriculas = False
            Exit Function
        End If

        '' Primeiro Bloco
        If pModo = 0 Then
            lMatrInicial = fBuscaMatrInicial()
            If lMatrInicial < 0 Then
                fSetMatriculas = False
                Exit Function
            Else
                txMatrInicial.Text = CStr(lMatrInicial)
            End If
            '' Próximo bloco
        ElseIf pModo = 1 Then
            txMatrInicial.Text = CStr(llMatrF + 1)
        End If

        fSetMatriculas = True

    End Function

    ''' <summary>
    ''' Returns the lowest stored code, 1 when the table is empty or the minimum is NULL, and -1
    ''' when the query fails. The recordset is closed on every path.
    ''' </summary>
    Public Function fBuscaMatrInicial() As Object
        Dim sSQL As String = ""
        Dim tbPreCad As ADODB.Recordset

        On Error GoTo erro_Prox_Matricula
        '
        sSQL = "SELECT Min(prcCodPreCad) as M FROM PRE_CADASTRO_ADM "

        '
        tbPreCad = HSIS.BDConexao.Execute(sSQL)
        '
        If tbPreCad.EOF Then
            fBuscaMatrInicial = 1
        Else
            If IsDBNull(tbPreCad.Fields("m").Value) Then
                fBuscaMatrInicial = 1
            Else
                fBuscaMatrInicial = tbPreCad.Fields("m").Value
            End If
        End If
        '
Fim_Prox_Matricula:
        '
        If tbPreCad IsNot Nothing Then tbPreCad.Close()
        tbPreCad = Nothing
        '
        Exit Function
        '
erro_Prox_Matricula:
        '
        fBuscaMatrInicial = -1
        '
        Resume Fim_Prox_Matricula
        '
    End Function
    '
    Private Sub Form_Load() Handles MyBase.Load
        ' Grants privileges, connects all nine data objects and sets the database type on eight of
        ' them, restores the block size, and loads the PIS and RG edit masks. It then shows the
        ' form in its idle state; any failure after error handling starts unloads the form.
        Dim lsQtdReg As String

        setaHelpContextID(Me)

        Icon = FMDI.Icon

        Dim lsPriv As String = ""
        '
        lsUsrPrivInd = I_PrivCad

        ' A result of "*" leaves P_colPrivCmpSal empty; any other result is stored as returned.
        lsPriv = CR_f76BuscaPrivilegios(4, "4101001", 1)
        '
        If lsPriv = "*" Then
            P_colPrivCmpSal = ""
        Else
            P_colPrivCmpSal = lsPriv
        End If

        SetaConexao(oPreCadAdm.BD)
        oPreCadAdm.TipoBanco = HSIS.BDClasse
        '
        SetaConexao(oDepAdm.BD)
        oDepAdm.TipoBanco = HSIS.BDClasse
        '
        SetaConexao(oDepSfAdm.BD)
        oDepSfAdm.TipoBanco = HSIS.BDClasse
        '
        SetaConexao(oDepVacAdm.BD)
        oDepVacAdm.TipoBanco = HSIS.BDClasse
        '
        SetaConexao(oGratPess.BD)
        oGratPess.TipoBanco = HSIS.BDClasse
        '
        SetaConexao(oCmpUsuAdm.BD)
        oCmpUsuAdm.TipoBanco = HSIS.BDClasse
        '
        SetaConexao(oExMedAdm.BD)
        oExMedAdm.TipoBanco = HSIS.BDClasse
        '
        SetaConexao(oBnfOpAdm.BD)
        oBnfOpAdm.TipoBanco = HSIS.BDClasse
        '
        '
        With oTpPess
            SetaConexao(.BD)
        End With
        '
        Me.Left = 10 + 35
        Me.Top = 10 + 35
        '
        SSTab1.Tab = 0

        On Error GoTo Erro_Load

        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        iOperIncl = 0  '0-Inclusão não executada com sucesso

        optBusca(0).Value = True
        optArgNome(0).Value = True

        iTipoBusca = 0
        lblArgIni.Caption = ""

        Icon = FMDI.Icon


        P_colControle = 2

        ' Torna invisivel Botão de Inclusão
        cmdSalva.Visible = False

        lfLoading = True

        ' A nonzero Status makes the next Form_Activate run one search and reset it to 0.
        CPes.Status = 2


        lsQtdReg = "     "

        ' The block size comes from the registry under HKEY_LOCAL_MACHINE\SOFTWARE for this
        ' version. An empty value becomes "100", and Val keeps the leading digits, so "50" gives
        ' 50 and "abc" gives 0. Setting txQuantos.Text fires txQuantos_Change, which writes the
        ' value straight back.
        With CR77Lib.oRegistry
            .CR_HKEY = CRRegMgr80.crEnumTipoHKEY.crHKEY_LOCAL_MACHINE
            .CR_PermanentKey = "SOFTWARE"
            .CR_SubKey = "Humanus\" & HSIS.VERSAO
            lsQtdReg = .CR_LeValor("Opcoes", "TamBlocoBusca")
        End With

        If lsQtdReg = "" Then lsQtdReg = "100"
        txQuantos.Text = CStr(Val(lsQtdReg))

        ' A result greater than 0 means the masks could not be read; message 34 is shown and the
        ' form unloads through Erro_Load.
        If oModObj.CR_fGetMascEdicao(14, "global", NroPismask, NroPisFormat) > 0 Then
            oErr.CR_Msg(34, vbCritical, "Crítica")
            GoTo Erro_Load
        End If

        txPIS.Format = NroPisFormat

        If oModObj.CR_fGetMascEdicao(13, "global", DocIdentmask, DocIdentFormat) > 0 Then
            oErr.CR_Msg(34, vbCritical, "Crítica")
            GoTo Erro_Load
        End If
        txRG.Format = DocIdentFormat
        P_colPesFisJur = 1
        Me.Show(0, Nothing)
        '
        Me.Refresh()
        DoEvents6()
        '
        sMostraTela(2)
        lfLoading = False
        '
        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Erro_Load:

        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
        Unload6(Me)

    End Sub

    ''' <summary>
    ''' Closing is refused, with message 193, while a child entry has Modo 1 and Status -1.
    ''' Otherwise both child forms are unloaded with this one. The error number is cleared so no
    ''' error remains after the handler.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        Dim lfRet As Short
        '
        On Error Resume Next

        lfRet = fTelaFilhaAberta(1)

        If lfRet >= 0 Then
            '
            lfRet = oErr.CR_Msg(193, vbCritical, "Encerramento")

            Cancel = True

        Else
            'Finalizar instancias
            Unload6(sCadBasico)
            Unload6(sCadFunc)
        End If

        Err.Number = 0

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        On Error Resume Next

        ' Load sets P_colControle to 2 and closing sets it back to 0.
        P_colControle = 0 '' Fechar a Tela

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub LWMatr_GotFocus() Handles LWMatr.GotFocus
        '
        If iOperIncl Then
            oErr.CR_Msg(202, vbInformation, "Crítica")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The root has no parent and is ignored, although the delete button is enabled first. For a
    ''' record node, the code and branch come from the Tag, and the name and person type come from
    ''' the text. The person type is the two characters after the second "/", so "01/1/PF/123 ..."
    ''' gives "PF".
    ''' </summary>
    Private Sub LWMatr_NodeClick(ByVal Node As VBLibrary.VB6Node) Handles LWMatr.NodeClick
        Dim il1 As Short

        cmdExclui.Enabled = True

        On Error Resume Next
        If Node.Parent Is Nothing Then Exit Sub

        P_CodPreCad = Strings.Left(Node.Tag, InStr(Node.Tag, "@") - 1)
        txMatric.Text = P_CodPreCad

        il1 = InStr(Node.Text, "-")
        Dim i2 As Short
        i2 = InStr(il1 + 1, Node.Text, "-")
        txNome.Text = Mid(Node.Text, il1 + 2, i2 - il1 - 3)

        txFilial.Text = Format6(CInt(Mid(Node.Tag, InStr(Node.Tag, "@") + 1)), "000#", 0, 0)

        il1 = InStr(Node.Text, "/")
        il1 = InStr(il1 + 1, Node.Text, "/")
        P_colTipoPessoa = Mid(Node.Text, il1 + 1, 2)

        '' Busca cadastros que não podem ser exibidos/acertados na solicitação
        sMostraTela(0) '' Exibe Cadastro selecionado
        txPIS.Format = NroPisFormat
        ' PIS and RG are looked up by code; a blank result removes the mask so the field shows
        ' empty.
        txPIS.Text = Trim(oModObj.CR_fBuscaPIS(P_CodPreCad))
        If CRLib80.CRBiblioteca.GetTextBoxValue(txPIS) = "" Then
            txPIS.Mask = ""
            txPIS.Format = NroPisFormat
            txPIS.Text = ""
        End If

        txRG.Text = Trim(oModObj.CR_fBuscaRG(P_CodPreCad))
        If CRLib80.CRBiblioteca.GetTextBoxValue(txRG) = "" Then
            txRG.Mask = ""
            txRG.Text = ""
        End If
        ''
        P_Incluir = False
    End Sub

    ''' <summary>
    ''' The first ordering option allows only first-block mode, so the next-block option is
    ''' disabled; any click reloads the list.
    ''' </summary>
    Private Sub opOrdem_Click(ByRef Index As Short)
        '

        If opOrdem(0).Value = True Then
            optBusca(1).Enabled = False
            optBusca(0).Value = True
        Else
            optBusca(1).Enabled = True
        End If

        o_CarregaMatriculas()

    End Sub

    Private Sub opOrdem_GotFocus(ByRef Index As Short)
        If iOperIncl Then
            oErr.CR_Msg(202, vbInformation, "Crítica")
            Exit Sub
        End If
    End Sub

    Private Sub optArgNome_Click(ByRef Index As Short)

        If optArgNome(0).Value = True Then
            iModoNome = 0
        Else
            iModoNome = 1
        End If

    End Sub

    Private Sub optBusca_Click(ByRef Index As Short)

        If optBusca(0).Value = True Then
            liModoBusca = 0
        ElseIf optBusca(1).Value = True Then
            liModoBusca = 1
        Else
            liModoBusca = 2
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen code into the field matching Indice. Choosing a company clears the branch
    ''' first, because branches belong to a company. Changing the lot or company fires that field's
    ''' Change handler, which reloads the list.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        '
        Select Case Indice

            Case 0
                txLote.Text = PL1.Retorno1
                sCodLote = PL1.Retorno1
            Case 1
                txFil.Text = ""
                txEmp.Text = PL1.Retorno1
            Case 2
                txFil.Text = PL1.Retorno1
            Case 3
                txTpPess.Text = PL1.Retorno1


        End Select

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault 'Normal 
        '
    End Sub

    ''' <summary>
    ''' Tab 1 selects code search and tab 2 selects name search; any other tab leaves the search
    ''' type unchanged.
    ''' </summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
        '
        If SSTab1.Tab = 1 Then
            iTipoBusca = 0

        ElseIf SSTab1.Tab = 2 Then
            iTipoBusca = 1

        End If

    End Sub

    ''' <summary>
    ''' The listed characters, which include the LIKE wildcards % and _, are discarded with two
    ''' beeps and never reach the name argument.
    ''' </summary>
    Private Sub txArgumento_KeyPress(ByRef KeyAscii As Short) Handles txArgumento.KeyPress

        Select Case VB6VariantMethods.Chr6(KeyAscii)
            Case ",", ";", "*", "%", "\", "|", "#", "_", "&"
                Beep()
                Beep()
                KeyAscii = 0
        End Select

    End Sub

    ''' <summary>
    ''' Each edit of the company, including every keystroke, reloads the list at once.
    ''' </summary>
    Private Sub txEmp_Change() Handles txEmp.Change
        '
        cmdBusca_Click()
        '
    End Sub

    Private Sub txLote_Change() Handles txLote.Change
        '
        cmdBusca_Click()
        '
    End Sub

    Private Sub txMatric_Change() Handles txMatric.Change
        '
        P_colNroMatric = Val(txMatric.Text)
        '
    End Sub

    Private Sub txMatric_GotFocus() Handles txMatric.GotFocus

        ' Only a warning: focus still moves to the code box.
        If fTelaFilhaAberta(0) <> -1 Then
            oErr.CR_Msg(193, vbInformation, "Matrícula")
        End If

    End Sub

    Private Sub txMatric_KeyPress(ByRef KeyAscii As Short) Handles txMatric.KeyPress

        If KeyAscii = Keys.Return Then
            cmdProcura_Click()
        End If

    End Sub

    ''' <summary>
    ''' The Save button appears only while P_Incluir is set; LWMatr_NodeClick clears the flag after
    ''' filling the name.
    ''' </summary>
    Private Sub txNome_Change() Handles txNome.Change
        '
        P_colNomePessoa = txNome.Text

        If P_Incluir = True Then
            cmdSalva.Visible = True
        End If

    End Sub

    Private Sub txPIS_GotFocus() Handles txPIS.GotFocus
        txPIS.Mask = NroPismask
        txPIS.Format = ""
    End Sub

    Private Sub txPIS_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txPIS.KeyDown
        Dim esPis As String = ""

        ' Pressing Enter validates the PIS: anything other than 11 characters, or a failing check
        ' digit from CR_fCalcDgPIS, shows message 277 and keeps focus in the field.
        If KeyCode = 13 Then
            esPis = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txPIS))

            If Len6(esPis) = 11 Then
                If Not CShort(oLib.CR_fCalcDgPIS(esPis)) Then
                    oErr.CR_Msg(277, vbCritical, "Crítica")
                    txPIS.SetFocus()
                End If
            Else
                oErr.CR_Msg(277, vbCritical, "Crítica")
                txPIS.SetFocus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A field left empty loses its mask so that it displays blank; the same rule applies to RG
    ''' below.
    ''' </summary>
    Private Sub txPIS_LostFocus() Handles txPIS.LostFocus

        If CRLib80.CRBiblioteca.GetTextBoxValue(txPIS) = "" Then
            txPIS.Mask = ""
            txPIS.Text = ""
        End If
        '
    End Sub

    ''' <summary>
    ''' Every change is written to the registry value that Form_Load reads, so the block size
    ''' persists; write errors are ignored.
    ''' </summary>
    Private Sub txQuantos_Change() Handles txQuantos.Change

        Dim fvQtos As String = ""

        On Error Resume Next

        fvQtos = txQuantos.Text

        With CR77Lib.oRegistry
            .CR_HKEY = CRRegMgr80.crEnumTipoHKEY.crHKEY_LOCAL_MACHINE
            .CR_PermanentKey = "SOFTWARE"
            .CR_SubKey = "Humanus\" & HSIS.VERSAO

            Dim lfTest As Short

            lfTest = .CR_GravaValor("Opcoes", "TamBlocoBusca", fvQtos)
        End With

    End Sub
    Private Sub txRG_GotFocus() Handles txRG.GotFocus
        txRG.Mask = DocIdentmask
        txRG.Format = ""
    End Sub

    Private Sub txRG_LostFocus() Handles txRG.LostFocus
        '
        If CRLib80.CRBiblioteca.GetTextBoxValue(txRG) = "" Then
            txRG.Mask = ""
            txRG.Text = ""
        End If
        '
    End Sub
End Class
