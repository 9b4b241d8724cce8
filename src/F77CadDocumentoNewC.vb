Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary

Friend Class f77CadDocumentoNewC
    Inherits VBLibrary.VB6Form


    Private mCadastroNormal As Boolean 'P/indicar se a pessoa já é colaborador
    Private mCodPessoa As Integer
    Private mMatricula As Integer
    Private mNomePessoa As String = ""
    Private mCandidato As Short
    Private mTipoPessoa As String = ""
    Private mNroFilial As Short
    Private mCodAgrupMatr As String = ""

    Private lsUsrPrivInd As String = ""

    Private fLoading As Boolean 'flag indicando se o form está em loading

    'Class If para Documentação detalhe

    Private oDCDet As New ZenbeTra.o77DocColabDetalhe

    Private oDCPar As New ZenbeTra.o77DocColabParametros

    'chaves dos documentos
    Private sCodGrupo As String = ""
    Private sCodDocumento As String = ""
    Private sCodIdentificacao As String = ""
    Private sArqDoc As String = ""
    Private vtTpArq() As String
    Private vtPrgVis() As String
    Private sPrgDoc As String = ""
    Private sIdPess As String = ""
    Private sNomeExterno As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    Public WriteOnly Property CR_PessoaFisica() As Boolean
        Set(ByVal Valor As Boolean)
            mPessoaFisica = Valor
        End Set
    End Property

    Public WriteOnly Property CR_CadastroNormal() As Boolean
        Set(ByVal Valor As Boolean)
            mCadastroNormal = Valor
        End Set
    End Property

    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal Valor As Integer)
            mCodPessoa = Valor
        End Set
    End Property

    Public WriteOnly Property CR_Matricula() As Integer
        Set(ByVal Valor As Integer)
            mMatricula = Valor
        End Set
    End Property

    Public WriteOnly Property CR_NroFilial() As Short
        Set(ByVal Valor As Short)
            mNroFilial = Valor
        End Set
    End Property

    Public WriteOnly Property CR_TipoPessoa() As String
        Set(ByVal Valor As String)
            mTipoPessoa = Valor
        End Set
    End Property

    Public WriteOnly Property CR_CodAgrupMatr() As String
        Set(ByVal Valor As String)
            mCodAgrupMatr = Valor
        End Set
    End Property

    Public WriteOnly Property CR_NomePessoa() As String
        Set(ByVal Valor As String)
            mNomePessoa = Valor
        End Set
    End Property

    Private mPessoaFisica As Boolean
    Public Sub CR_Unload(ByRef Autorizado As Boolean)
        '---------------------------------------------------------------
        'Utilizada esta sub para permitir forçar a saída do formulário
        '---------------------------------------------------------------
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSaida) Then
            ' Under Option Strict Off, 0 converts to False and 1 to True.
            Autorizado = 0 'Barra de saída acionada - Decide tela de origem
        Else
            Autorizado = 1 'Saída por força do formulário
        End If
    End Sub

    Public Function CR_Exibe() As Boolean
        On Error GoTo L1 'Erro de Lógica ou de Programação
        '   Tipo:           Progressivo sem zeros
        '   título:         Exibe
        '   código:         000015
        '   data:           Mai/00
        '-----------------------------------------------------------------------
        ' Carrega na tela as informações obtidas no banco de dados e inicializa
        '   as informações necessárias para o bom funcionamento do processo
        '-----------------------------------------------------------------------

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' The result stays True unless an error reaches L1.
        CR_Exibe = True

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault


        ' The selector shows the person without raising Resposta, so its answer is handed to the
        ' handler here, which lists the person's documents.
        CRMATR1_Resposta(CRMATR1.CR_SetPessoa(mCodPessoa))

        Me.Show()
        Me.ZOrder()
        ' DoEvents lets the form paint before the caller continues.
        VB6Methods.DoEvents6()
        '------------------------------------------------
L0:     Exit Function
        '------------------------------------------------
L1:
        Dim i_Resp As Short
        i_Resp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, System.Windows.Forms.MessageBoxIcon.Error, "Exibição", CRErro80.crEnumTipoLog.crLogSomenteTXT)
        CR_Exibe = False
        Resume L0
    End Function

    Private Sub cboTpDoc_Click() Handles cboTpDoc.Click
        Me.lblLocalDoc.Caption = ""

        With CR77Lib.oModObj

            ' The group code is read from column 201 of the combo text. Single quotes are doubled
            ' so the value stays inside the SQL literal.
            .CR_f77pCarregaCboGenerica("DOCUMENTO_DETALHE", "DENOMINACAO", "", "CODDOCUMENTO", "CODGRUPO = '" & Replace(Mid(Me.cboTpDoc.Text, 201, 10), "'", "''") & "'", True, "DENOMINACAO", Me.lstDenomDocumento)
        End With
    End Sub

    Private Sub cmdAbre_Click() Handles cmdAbre.Click
        'Rotina utilizada para realizar a abertura do arquivo selecionado
        Dim comando As String

        On Error GoTo L1

        If Trim(lbldoc.Caption) = "" Then Exit Sub

        ' A leading space means no viewer program was found, so the file is opened through its
        ' Windows association. Otherwise the viewer command before the path is run with the path
        ' quoted, so a folder with spaces reaches the viewer as one argument.
        If VB.Left(lbldoc.Caption, 1) = " " Then
            Call A_CCrl.ShellExecute(Me.hWnd, "open", Trim(lbldoc.Caption), vbNullString, vbNullString, 1)
        Else
            Call Shell(Trim(VB.Left(lbldoc.Caption, VB6Methods.Len6(lbldoc.Caption) - VB6Methods.Len6(sArqDoc))) & " """ & sArqDoc & """")
        End If
L0:     Exit Sub
' Failures to start the viewer are swallowed without a message.
L1:     Resume L0
    End Sub


    Private Sub cmdVincula_Click() Handles cmdVincula.Click
        'Variáveis utilizadas na rotina:
        Dim lsOrigDoc As String = ""
        Dim lsExtDoc As String = ""
        Dim lsNomeDoc As String = ""
        Dim vlCodPessoa As String = ""

        On Error GoTo L1

        If Me.cboTpDoc.ListIndex = -1 Then
            VB6Methods.MsgBox6("Selecione a Categoria do Documento!", MsgBoxStyle.Information)
            Me.cboTpDoc.SetFocus()
        ElseIf lstDenomDocumento.SelCount = 0 Then
            VB6Methods.MsgBox6("Selecione o Tipo do Documento!", MsgBoxStyle.Information)
            Me.lstDenomDocumento.SetFocus()
        Else

            'Buscando o nome do arquivo a ser exportado'
            With CR77LibConfig.oCmdDialog
                .DialogTitle = "Salvar arquivo de Exportação Como"
                .InitDir = CR77LibLogin.HSIS.DiretorioTemp
                .CancelError = True
                .Filter = "(*.*) | *.*"
                .FileName = "*.*"
                .Action = 2
                lsOrigDoc = UCase(.FileName)
                ' The dialog runs in save mode and CancelError is set, so cancelling raises an
                ' error, jumps to L1 and copies nothing. The chosen path is upper-cased before
                ' use.
                lsExtDoc = VB.Right(lsOrigDoc, VB6Methods.Len6(lsOrigDoc) - InStrRev(lsOrigDoc, "."))

                'Efetuando as inserções no banco de dados e a criação do diretório solicitado'
                Call sConsisteCaminho(lblLocalDoc.Caption)

                ' The destination name is the path prepared when the document type was picked,
                ' with the source extension added. Its timestamp is from that click, not from this
                ' copy.
                lsNomeDoc = lblLocalDoc.Caption & "." & lsExtDoc

                ' The file is read by the name as chosen: the upper-cased copy names no file where
                ' names are case-sensitive.
                Call FileCopy(.FileName, lsNomeDoc)
            End With

            VB6Methods.MsgBox6("Arquivo gerado com sucesso!", MsgBoxStyle.Information)

            'Apresentando os documentos na lista'
            'Alterando a varíavel que pega o codpessoa do colaborador

            If mPessoaFisica Then
                ' Stored file names are keyed by CPF for individuals and by CNPJ/CEI otherwise.
                vlCodPessoa = CR77Lib.oModObj.CR_f77BuscaCPF(mCodPessoa) 'Antes também nessa funcao estava sendo usado o codigo pessoa 
            Else
                vlCodPessoa = CR77Lib.oModObj.CR_f77BuscaCNPJCEI(mCodPessoa)
            End If

            Call sProcuraArquivos(vlCodPessoa)

            'Limpando a combo documentos
            Me.cboTpDoc.ListIndex = -1
            Me.lstDenomDocumento.ListIndex = -1
        End If

L0:     Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:     Resume L0
    End Sub

    Private Sub sConsisteCaminho(ByVal pCaminho As String)
        'Rotina utilizada para realizar a consistência do caminho passado das pastas, mesmo que uma ou
        '   mais pastas não existam.


        On Error Resume Next

        Dim vtPastas() As String
        Dim viQtdPasta As Short = 0
        Dim vsDirTrab As String = ""

        vtPastas = pCaminho.Split("\"c)

        ' The loop stops before the last segment, which is the file name stem and must not be
        ' created as a folder. For example, "C:\Docs\RG123_x" creates "C:\" and "C:\Docs\" only.
        For viQtdPasta = 0 To UBound(vtPastas) - 1
            vsDirTrab = vsDirTrab & vtPastas(viQtdPasta) & "\"
            If Not System.IO.Directory.Exists(vsDirTrab) Then
                System.IO.Directory.CreateDirectory(vsDirTrab)
            End If
        Next

    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim vResp As Short
        vResp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, System.Windows.Forms.MessageBoxIcon.Error, Onde, Tipo)
    End Sub

    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        Dim vlCodPessoa As String = ""

        Me.cmdAbre.Enabled = False 'Inicialização

        If Status = True Then
            With CRMATR1
                mCodPessoa = .CR_oCodPessoa
                mMatricula = .CR_oMatricula
                mNomePessoa = .CR_oNomePessoa
                mNroFilial = .CR_oNroFilial
                mCodAgrupMatr = .CR_oCodAgrupMatr
                If .CR_oTpPessoaCadastro = 1 Then
                    mCadastroNormal = True
                Else
                    mCadastroNormal = False
                End If
                If .CR_oTpPessoaFisica = 1 Then
                    mPessoaFisica = True
                Else
                    mPessoaFisica = False
                End If
                mTipoPessoa = .CR_oTpPessoaCodigo
                If mPessoaFisica Then
                    vlCodPessoa = CR77Lib.oModObj.CR_f77BuscaCPF(mCodPessoa) 'Antes também nessa funcao estava sendo usado o codigo pessoa 
                Else
                    vlCodPessoa = CR77Lib.oModObj.CR_f77BuscaCNPJCEI(mCodPessoa)
                End If

                Call sProcuraArquivos(vlCodPessoa)
            End With
        Else
            ' With no person selected, the code is reset and the document list is emptied.
            mCodPessoa = 0
            Me.lstDocsColab.Clear()
        End If

        'Limpando as variáveis dos nomes dos documentos
        Me.lbldoc.Caption = ""

        'Limpando as combos das tabelas de documentos
        Me.cboTpDoc.ListIndex = -1
        Me.lstDenomDocumento.ListIndex = -1

    End Sub

    Private Sub sProcuraArquivos(ByRef vPesq As String)
        'Rotina utilizada para realizar a pesquisa dos documentos
        Dim lsPesquisa As String = ""
        Dim lrsAux As ADODB.Recordset
        Dim lsProcura As String = ""
        Dim lsTmp As String = ""
        Dim lsCategoria As String = ""
        Dim lsDenominacao As String = ""
        Dim viCont As Integer
        Dim lsDoc As String = ""

        Me.lstDocsColab.Clear()

        ' Every detail row is scanned, not just the selected category. Each row's folder is
        ' searched for files of this person.
        lsPesquisa = lsPesquisa & "SELECT DISTINCT Localizacao, Denominacao, CodIdentificacao FROM DOCUMENTO_DETALHE "

        lrsAux = CR77LibLogin.HSIS.BDConexao.Execute(lsPesquisa, , 0)

        If lrsAux.EOF = False Then
            Do While lrsAux.EOF = False
                viCont = 0
                lsCategoria = (lrsAux.Fields("Localizacao").Value & "\").ToString.Replace("\\", "\") 'Coloquei para tirar a barra invertida dupla
                Dim strTemp As String = CStr(lrsAux.Fields("CodIdentificacao").Value)
                lsDenominacao = " - " & VB6Methods.StrConv6(lrsAux.Fields("Denominacao").Value, VBLibrary.VBA.VbStrConv.vbProperCase)
                lsProcura = (strTemp & vPesq & "*" & ".*")
                lsTmp = VB6Methods.Dir6(lsCategoria & lsProcura, FileAttribute.Normal)
                'Loop para procurar em todos arquivos com o comando dir
                Do While lsTmp <> ""
                    ' A heading row starting with " - " is added only when the first file of this
                    ' entry is found. Entries with no files leave no trace in the list.
                    If viCont = 0 Then
                        lstDocsColab.AddItem(lsDenominacao)
                    End If
                    lsDoc = Space(8) & lsTmp
                    ' The name is padded to 200 characters so the folder starts at column 201,
                    ' where lstDocsColab_Click reads it back. This layout holds only while the
                    ' indented name is shorter than 200 characters.
                    lsDoc = lsDoc & Space(200 - VB6Methods.Len6(lsDoc)) & (lrsAux.Fields("Localizacao").Value & "\").ToString.Replace("\\", "\")
                    lstDocsColab.AddItem(lsDoc)
                    viCont = viCont + 1
                    lsTmp = VB6Methods.Dir6()
                Loop 'Fim do Loop de procura de arquivos
                'Inserção de branco para separação de documentos
                If viCont <> 0 Then
                    ' The single-space row separates entries. lstDocsColab_Click recognises it and
                    ' ignores it.
                    lstDocsColab.AddItem(" ")
                End If
                lrsAux.MoveNext()
            Loop
        End If

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        'Sub que detem a chamada das funções a serem executadas após o click 
        '----------------------------------------------------------------------
        On Error GoTo L5 'Erro de Lógica ou de Programação
        '----------------------------------------------------------------------
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub

            Case "EDITA"

                Me.CRTBAR1.CR_SetBarra("0222200")
                ' Both program and file are quoted so paths with spaces survive the command line.
                Call Shell(("""" & sPrgDoc & """" & " " & """" & sArqDoc & """"), AppWinStyle.NormalNoFocus)

            Case "EXCLUI"
                If System.Windows.Forms.DialogResult.Yes <> System.Windows.Forms.MessageBox.Show("Deseja realmente remover o arquivo selecionado?", "Aviso", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) Then
                    GoTo L4
                End If
                ' The selected document's file (the path lbldoc ends with) is deleted, and the
                ' person's documents are listed again.
                If System.IO.File.Exists(sArqDoc) Then
                    System.IO.File.Delete(sArqDoc)
                    CRMATR1_Resposta(CRMATR1.CR_SetPessoa(mCodPessoa))
                End If
                Me.CRTBAR1.CR_SetBarra("0222200")
            Case "CANCELA"
                Me.CRTBAR1.CR_SetBarra("0222200")
        End Select

L4:     Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L5:
        Dim vResp As Short
        vResp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, System.Windows.Forms.MessageBoxIcon.Error, "Operação", CRErro80.crEnumTipoLog.crLogSomenteTXT)
        Resume L4
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        'setando o HelpContext do formulário.
        CR77Lib.setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon 'Evita Aggrgate
        Me.Top = 300 'Evita Aggrgate
        ' The form is centred horizontally on the MDI parent at a fixed top offset.
        Me.Left = (CR77LibView.FMDI.Width - Me.Width) / 2 'Evita Aggrgate

        'Setando BD para o obeto que vai atualizar a tabela Documento_Detalhe
        oDCDet.BD = CR77LibLogin.HSIS.BDConexao
        oDCDet.TipoBanco = CR77LibLogin.HSIS.BDClasse

        oDCPar.BD = CR77LibLogin.HSIS.BDConexao
        oDCPar.TipoBanco = CR77LibLogin.HSIS.BDClasse

        With CRLibMatric.MATRIC
            ' The selector is told whether the session works with candidates. 1 means candidates
            ' and 0 means not.
            .Candidato = CShort(If(CR77LibLogin.HSIS.IndCandidato, 1, 0))
            .Cadastro = 0
            .Pessoa = 0
            .Situacao = 0
            .PermiteSelecao = True
        End With

        Call CRLibMatric.CR_fStartMATRIC(Me.CRMATR1)

        If Not (CR77LibLogin.HSIS.IndCandidato) Then
            Me.HelpContextID = 0
        Else
            Me.HelpContextID = 0
        End If

        'Carrega a combo genérica
        CR77Lib.oModObj.CR_f77pCarregaCboGenerica("DOCUMENTO_GRUPO", "DENOMINACAO", "", "CODGRUPO", "", True, "DENOMINACAO", Me.cboTpDoc)
        lsUsrPrivInd = CR77Lib.I_PrivCad

        'inicializando o motor do CRWToolBar
        Me.CRTBAR1.CR_SetBarra("0222200")
    End Sub

    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        On Error Resume Next

        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSaida) Then 'Foi solicitada a saída pela TBAR
            ' 6 is the Yes answer. Cancel = -1 stops this close and passes the exit to the toolbar
            ' button instead.
            If CR77Lib.oErr.CR_Msg(1, 36, "Saída") = vbYes Then
                Cancel = -1
                Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSaida)
            End If
        End If

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub lstDocsColab_Click() Handles lstDocsColab.Click
        Dim vlConta As Integer
        Dim vlExtDoc As String = ""
        Dim vlRetorno As String = ""
        Dim vlId As String = ""

        Me.cmdAbre.Enabled = False

        If lstDocsColab.SelCount > 0 Then
            'Período if para retornar o nome do arquivo a ser pesquisado'
            For vlConta = 0 To lstDocsColab.ListCount() - 1
                If (lstDocsColab.Selected(vlConta)) Then
                    'Coletando as informações do registro selecionado'
                    vlRetorno = Trim(Microsoft.VisualBasic.Left(lstDocsColab.List(vlConta), 199))    'Nome do Documento
                    ' Columns 201 onward hold the folder written by sProcuraArquivos, ending in a
                    ' backslash, so folder plus name gives the full path.
                    vlId = Mid(lstDocsColab.List(vlConta), 201, 100)                'Id
                    vlExtDoc = VB.Right(vlRetorno, (VB6Methods.Len6(vlRetorno) - InStr(vlRetorno, ".")))

                    'Alteração feita para correção de erro devido a documentação sem o programa de associação
                    'Efetuando a pesquisa do programa associado a documentação'

                    CR77Lib.oModObj.CR_f77GetGenerica("DOCUMENTO_PARAMETROS", "programaVisualizador", "", "", "TipoArquivo = '" & Replace(vlExtDoc, "'", "''") & "'", False, "programaVisualizador", lbldoc.Text)
                    ' lbldoc becomes the viewer command, a space, then the full path. When no
                    ' viewer is configured it starts with the space, and cmdAbre_Click relies on
                    ' that.
                    sArqDoc = vlId & vlRetorno
                    lbldoc.Caption = lbldoc.Caption & " " & sArqDoc

                    ' A heading row yields " - ..." and a separator row yields " " here, as long
                    ' as the viewer lookup finds nothing for them. Both cases clear the label and
                    ' keep opening disabled.
                    If Microsoft.VisualBasic.Left(lbldoc.Caption, 3) = " - " Or Microsoft.VisualBasic.Left(lbldoc.Caption, 3) = " " Then
                        Me.lbldoc.Caption = ""
                        Me.cmdAbre.Enabled = False
                        Me.CRTBAR1.CR_SetBarra("0222200")
                    Else
                        Me.lbldoc.Caption = Me.lbldoc.Caption
                        Me.cmdAbre.Enabled = True
                        Me.CRTBAR1.CR_SetBarra("0212200")
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub List1_DblClick()
        Call cmdAbre_Click()
    End Sub

    Private Sub lstDenomDocumento_Click() Handles lstDenomDocumento.Click
        'Utilização das variáveis na rotina:
        Dim viConta As Integer 'variável de loop
        Dim vsCodDoc As String = "" 'código do documento
        Dim vsLocal As String = "" 'código do local

        'Rotina utilizada para a o apresentação do local de destino do arquivo
        On Error GoTo L1
        If lstDenomDocumento.SelCount > 0 Then
            For viConta = 0 To lstDenomDocumento.ListCount() - 1
                If (lstDenomDocumento.Selected(viConta)) Then
                    'coletando o código do documento'
                    vsCodDoc = Mid(lstDenomDocumento.List(viConta), 201, 20)
                End If
            Next
        End If

        'Coletando as informações de local e identificação do colaborador do documento 
        'GAMBI'
        vsLocal = ""

        CR77Lib.oModObj.CR_f77GetGenerica("DOCUMENTO_DETALHE", "localizacao", "", "", "CODGRUPO = '" & Replace(Mid(Me.cboTpDoc.Text, 201, 10), "'", "''") & "' AND CODDOCUMENTO = '" & Replace(vsCodDoc, "'", "''") & "'", False, "localizacao", lblLocalDoc.Text)

        ' lblLocalDoc is used as the buffer for both lookups, so the folder must be copied into
        ' vsLocal before the next lookup overwrites it. The Replace leaves a single trailing
        ' backslash whether or not the stored folder already has one.
        vsLocal = (lblLocalDoc.Caption & "\").Replace("\\", "\")

        CR77Lib.oModObj.CR_f77GetGenerica("DOCUMENTO_DETALHE", "codidentificacao", "", "", "CODGRUPO = '" & Replace(Mid(Me.cboTpDoc.Text, 201, 10), "'", "''") & "' AND CODDOCUMENTO = '" & Replace(vsCodDoc, "'", "''") & "'", False, "localizacao", lblLocalDoc.Text)

        vsLocal = vsLocal & lblLocalDoc.Caption
        If mPessoaFisica Then
            vsLocal = vsLocal & CR77Lib.oModObj.CR_f77BuscaCPF(mCodPessoa)
        Else
            vsLocal = vsLocal & CR77Lib.oModObj.CR_f77BuscaCNPJCEI(mCodPessoa)
        End If
        ' The stem is folder + CodIdentificacao + CPF or CNPJ/CEI + "_yyyymmdd_hhmmss".
        ' sProcuraArquivos searches for the same identification and person prefix, so both must
        ' stay in step. Names are distinct only down to the second.
        vsLocal = vsLocal & "_" & VB6Methods.Format6(Today, "yyyymmdd") & "_" & VB6Methods.Format6(TimeOfDay, "hhmmss")
        lblLocalDoc.Caption = vsLocal

L0:     Exit Sub
L1:     Resume L0
    End Sub

    Private Sub lstDocsColab_DblClick() Handles lstDocsColab.DblClick
        Call cmdAbre_Click()
    End Sub

    Private Sub TWDocumento_DblClick()
        'Rotina utilizada para apresentar quaisquer mensagens de erro que
        '   ocorram durante a execução do form TWDocumento (Delphi).

        If (CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBEdita)) Then
            'Chamada por CreateOLEObject pq a alteração estava sendo apresentada em negrito.
            Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEdita)
        End If

    End Sub
End Class
