' Shows the selected person's documents in a tree, with one node per group and one child per
' document. It marks each document by whether a matching file exists on disk, and lets the user
' open that file with the viewer program set up for its file type. CR_Exibe hands the selector's
' answer to CRMATR1_Resposta, which loads the file types into vtTpArq/vtPrgVis and then builds the
' tree. The tree needs the types first, because fTWDocumento_DocImagem checks every document
' against them. NodeClick and fTWDocumento_DocImagem decode the same node Tag format and both
' write the shared sArqDoc/sPrgDoc, which the EDITA toolbar case passes to Shell.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Friend Class f77CadDocumento
    Inherits VBLibrary.VB6Form
	'
	Private mPessoaFisica As Boolean
	''' <summary>
	''' These person fields are filled by the CR_ properties or by CRMATR1_Resposta. mPessoaFisica
	''' decides whether the identifier added to file names comes from CR_f77BuscaCPF or from
	''' CR_f77BuscaCNPJCEI.
	''' </summary>
	Private mCadastroNormal As Boolean
	''' <summary>
	''' Passed to CRMATR1.CR_SetPessoa in CR_Exibe and used in both identifier lookups; it is reset
	''' to 0 when the selector answers False.
	''' </summary>
	Private mCodPessoa As Integer
    Private mMatricula As Integer
   	Private mNomePessoa As String = ""
    Private mCandidato As Short
    Private mTipoPessoa As String = ""
    Private mNroFilial As Short
    Private mCodAgrupMatr As String = ""
    '
    Private lsUsrPrivInd As String = ""
    '
    Private fLoading As Boolean
    '
    Private oDCDet As New o77DocColabDetalhe ' Busca Documentos
    ''' <summary>
    ''' Both data objects get their connection and TipoBanco in Form_Load, which must run before any
    ''' MontaSet call.
    ''' </summary>
    Private oDCPar As New o77DocColabParametros ' Busca Documentos
    '
    Private sCodGrupo As String = ""
    ''' <summary>
    ''' These fields are overwritten on every Tag decode, both by NodeClick and by
    ''' fTWDocumento_DocImagem while the tree loads, so they hold the last node decoded.
    ''' </summary>
    Private sCodDocumento As String = ""
    Private sCodIdentificacao As String = ""
    Private sNomeExterno As String = ""
    '
    Private sArqDoc As String = ""
    ''' <summary>
    ''' Hold the full path and viewer of the last file found. Since fTWDocumento_DocImagem also sets
    ''' them, after loading they refer to the last document checked until a node is clicked.
    ''' </summary>
    Private sPrgDoc As String = ""
    Private sIdPess As String = ""
    '
    Private vtTpArq() As String
    ''' <summary>
    ''' These are parallel arrays: entry i of vtPrgVis is the viewer for extension i of vtTpArq.
    ''' Slot 0 is unused, so UBound 0 means no file types were loaded.
    ''' </summary>
    Private vtPrgVis() As String
    '
    Private Sub sCarregaTiposDoc()
        '
        On Error GoTo TrataErro
        '
        ReDim vtTpArq(0)
        ' Shrinking both arrays to the single empty slot drops the types from any earlier load
        ' before rows are read again.
        ReDim vtPrgVis(0)
        '
        With oDCPar
            '
            ' Tipo Arq Set Cadastro
            '
            .TotalSet = True
            '
            .MontaSet()
            '
            ' Verifica Retorno
            '
            If .Retorno = 0 Then
                Dim nCntTa As Short
                nCntTa = 0
                ' Each row read grows both arrays by one and stores its type and viewer; three
                ' rows, for example, give UBound 3 with entries 1 to 3 in read order.
                While .Retorno = 0
                    nCntTa = CShort(nCntTa + 1)
                    ReDim Preserve vtTpArq(nCntTa)
                    ReDim Preserve vtPrgVis(nCntTa)
                    vtTpArq(nCntTa) = .TipoArquivo
                    vtPrgVis(nCntTa) = .ProgramaVisualizador
                    .LeProximo()
                    ' DoEvents keeps the form responsive, but it also lets other events run while
                    ' the arrays are only partly filled.
                    VB6Methods.DoEvents6()
                End While
            End If
            '
        End With
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        '
        Exit Sub
' The error is reported and the pointer restored; the arrays keep whatever rows were read before
' the failure.
TrataErro: 
        '
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca Tipos Arquivo")
       	'
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        '
    End Sub
    '
    Private Sub sCarregaDocumentos()
        '
        Dim iIndex As Short
        '
        Dim mNDOBj As VB6Node
        Dim wsNode As String = ""
        Dim wsNodeChave As String = ""
        Dim wsNodeAntGrupo As String = ""
        '
        On Error GoTo TrataErro
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        '
        '
        ' Limpa TreeView
        '
        With TWDocumento
            ' Clearing the nodes and deactivating button 4 keeps a selection from the previous
            ' load from staying usable.
            .Nodes.Clear()
            CRTBAR1.CR_SetBotao(4, 2) ' Inativo
            .Style = VBLibrary.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
            .Indentation = 2
            .LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual
            .ImageList = FMDI.ImageList1
            '
            mNDOBj = .Nodes.Add(, 2, "Root", "Documentos", 0, 0)
            If HSIS.IndCandidato Then
                mNDOBj.Image = 12
            Else
                mNDOBj.Image = 5
            End If
            ' A group node, keyed "F" plus the group code, is added each time the row's group code
            ' differs from the previous row's, starting from "0". The rows of one group must
            ' therefore come together for their documents to share one node.
            mNDOBj.Expanded = True
            '
        End With
        '
        With oDCDet
            '
            .CodGrupo = ""
            '
            .TotalSet = True
            '
            .MontaSet("")
            '
            wsNodeAntGrupo = "0"
            '
            Do While .Retorno = 0
                '
                If .CodGrupo <> wsNodeAntGrupo Then
                    '
                    mNDOBj = TWDocumento.Nodes.Add("Root", 4, "F" & .CodGrupo, .CodGrupo & " - " & .GrupoDenominacao, 0, 0)
                    '
                    mNDOBj.Tag = "F" & .CodGrupo
                    '
                    If HSIS.IndCandidato Then
                        mNDOBj.Image = 17
                    Else
                        mNDOBj.Image = 12
                    End If
                    '
                    mNDOBj.Expanded = True
                    '
                    wsNodeAntGrupo = .CodGrupo
                    '
                End If
                '
                If .CodDocumento <> "" Then
                    '
                    wsNode = "F" & .CodGrupo
                    ' Only rows with a document code get a child. Its key "F" + group + "L" +
                    ' document is unique per group and document pair.
                    wsNodeChave = wsNode & "L" & .CodDocumento
                    '
                    mNDOBj = TWDocumento.Nodes.Add(wsNode, 4, wsNodeChave, .CodDocumento & " - " & VB.Trim(.Denominacao), 0, 0)
                    '
                    ' Node Arq Interno / Node Arq Externo / Denominacao
                    '
                    mNDOBj.Tag = "@" & .CodDocumento & "#" & .CodGrupo & "%" & .CodIdentificacao & "*" & .NomeExt
                    '
                    If HSIS.IndCandidato Then
                        ' The Tag is written as "@" document "#" group "%" identification "*"
                        ' external name, and NodeClick and fTWDocumento_DocImagem split it back on
                        ' those markers. The icon only shows whether a file exists for any loaded
                        ' type.
                        If fTWDocumento_DocImagem(mNDOBj.Tag) Then
                            mNDOBj.Image = 17
                        Else
                            mNDOBj.Image = 16
                        End If
                    Else
                        wsNodeChave = .NomeExt & .CodIdentificacao
                        If fTWDocumento_DocImagem(mNDOBj.Tag) Then
                            mNDOBj.Image = 12
                        Else
                            mNDOBj.Image = 16
                        End If
                    End If
                    '
                    mNDOBj.Expanded = True
                End If
                '
                .LeProximo()
                '
            Loop
            '
        End With
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        '
        Exit Sub
' When CR_TrataErros returns 5, Resume Next continues after the failing statement so the load goes
' on; otherwise the tree stays as built so far.
TrataErro: 
        '
        iIndex = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If iIndex = 5 Then
            Resume Next
        End If
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        '
    End Sub
    '
    Public WriteOnly Property CR_PessoaFisica() As Boolean
        Set(ByVal Value As Boolean)
            ' Values given through these properties are replaced by CRMATR1_Resposta whenever the
            ' selector answers True. CR_Exibe reads only mCodPessoa from them directly.
            mPessoaFisica = Value
        End Set
    End Property
    '
    Public WriteOnly Property CR_CadastroNormal() As Boolean
        Set(ByVal Value As Boolean)
            mCadastroNormal = Value
        End Set
    End Property
    '
    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property
    '
    Public WriteOnly Property CR_Matricula() As Integer
        Set(ByVal Value As Integer)
            mMatricula = Value
        End Set
    End Property
    '
    Public WriteOnly Property CR_NroFilial() As Short
        Set(ByVal Value As Short)
            mNroFilial = Value
        End Set
    End Property
    '
    Public WriteOnly Property CR_TipoPessoa() As String
        Set(ByVal Value As String)
            mTipoPessoa = Value
        End Set
    End Property
    '
    Public WriteOnly Property CR_CodAgrupMatr() As String
        Set(ByVal Value As String)
            mCodAgrupMatr = Value
        End Set
    End Property
    '
    Public WriteOnly Property CR_NomePessoa() As String
        Set(ByVal Value As String)
            mNomePessoa = Value
        End Set
    End Property
    '
    Public Sub CR_Unload(ByRef Autorizado As Boolean)
        '
        If CRTBAR1.CR_BotaoAtivo(6) Then
            '
            Autorizado = False
            '
        Else
            '
            Autorizado = True
            '
        End If
        '
    End Sub
    '
    Public Function CR_Exibe() As Boolean
        '
        On Error GoTo TrataErro
        '
        ' Seta Pointer MDI
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        '
        Dim lResp As Boolean
        '
        lResp = True
        '
        ' The selector shows the person without raising Resposta, so its answer is handed to the
        ' handler here, which lists the person's documents.
        CRMATR1_Resposta(CRMATR1.CR_SetPessoa(mCodPessoa))
        '
        ' Exibe Form
        '
        Me.Show(0, Nothing)
        '
        Me.ZOrder(0)
        '
        VB6Methods.DoEvents6()
        '
TrataSaida: 
        '
        CR_Exibe = lResp
        '
        Exit Function
' Any failure shows the error and makes CR_Exibe return False through TrataSaida.
TrataErro: 
        '
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical + vbOKOnly, "Exibição", 0)
        lResp = False
        '
        Resume TrataSaida
        '
    End Function
    '
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        ' Selector errors are shown through the same routine as the form's own errors.
        Call oErr.CR_ExibeErros(CodErro, Descricao, vbCritical + vbOKOnly, Onde, Tipo)
    End Sub
    '
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        '
        If Status Then
            '
            With CRMATR1
                ' The selected person's data replaces the values set through the CR_ properties.
                mCodPessoa = .CR_oCodPessoa
                mMatricula = .CR_oMatricula
                mNomePessoa = .CR_oNomePessoa
                mNroFilial = .CR_oNroFilial
                mCodAgrupMatr = .CR_oCodAgrupMatr
                ' Only code 1 counts as a normal registration, and only code 1 in
                ' CR_oTpPessoaFisica picks the CPF lookup; any other value picks CNPJCEI.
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
                ' Types must be loaded before the documents, because each document's icon check
                ' reads vtTpArq and vtPrgVis.
                Call sCarregaTiposDoc()
                Call sCarregaDocumentos()
            End With
            '
        Else
            '
            mCodPessoa = 0
            ' With no person, identifiers are looked up for code 0, and the other person fields
            ' keep their previous values.
            Call sCarregaTiposDoc()
            Call sCarregaDocumentos()
            '
        End If
        '
    End Sub
    '
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        '
        On Error GoTo TrataErro
        '
        Dim lErr As Integer
        '
        ' Trap Botao
        '
        Select Case Button.Key
            '
            Case "SAI"
                '
                VB6Methods.Unload6(Me)
                '
                Exit Sub
                '
            Case "EDITA"
                '
                CRTBAR1.CR_SetBarra("0222200")
                '
                lErr = Shell("""" & sPrgDoc & """ """ & sArqDoc & """", 4)
                '
            Case "CANCELA"
                '
                CRTBAR1.CR_SetBarra("0222200")
                '
        End Select
        '
TrataSaida: 
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        '
        Exit Sub
' Any failure in the cases lands here, including a Shell that cannot start the viewer. EDITA
' quotes both the viewer and the file so paths with spaces stay single arguments, and style 4
' opens the viewer in a normal window without focus.
TrataErro: 
        '
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical + vbOKOnly, "Operação", 0)
        Resume TrataSaida
        '
    End Sub
    '
    Private Sub Form_Load() Handles MyBase.Load
        '
        ' Help
        '
        Call setaHelpContextID(Me)
        '
        ' Seta ICON Path
        '
        Me.Icon = CType(FMDI, VBLibrary.VB6Form).Icon
        '
        ' Configura Tela
        '
        Me.Top = 800
        ' Centers the form horizontally in the main window; a width of 12000 and a form of 8000,
        ' for example, give Left 2000.
        Me.Left = (CType(FMDI, VBLibrary.VB6Form).Width - Me.Width) / 2
        '
        ' Seta Conexao Set Documento
        '
        With oDCDet
            ' Each data object gets its own connection before its set is built.
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With
        '
        ' Seta Conexao Set Parametros
        '
        With oDCPar
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With
        '
        With MATRIC
            ' The selector's filters are set before CR_fStartMATRIC starts CRMATR1, and Candidato
            ' follows IndCandidato as 1 or 0.
            .Candidato = If(HSIS.IndCandidato, 1, 0)
            .Cadastro = 0
            .Pessoa = 0
            .Situacao = 0
            .PermiteSelecao = True
        End With
        '
        Call CR_fStartMATRIC(CRMATR1)
        '
        ' Ajusta Help ID (Secao)
        '
        If HSIS.IndCandidato Then
            Me.HelpContextID = 0
        Else
            Me.HelpContextID = 0
        End If
        '
        ' Seta Privilegio
        '
        lsUsrPrivInd = I_PrivCad
        '
        ' Barra de Botoes
        '
        Call CRTBAR1.CR_SetBarra("0222200")
        '
    End Sub
    '
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        '
        On Error Resume Next
        '
        If CRTBAR1.CR_BotaoAtivo(6) Then
            ' If button 6 is active and the user answers Yes, closing is cancelled and button 6 is
            ' clicked instead; with No, the form closes.
            If oErr.CR_Msg(1, 36, "Saída") = MsgBoxResult.Yes Then
                Cancel = True
                CRTBAR1.CR_ClicaBotao(6)
            End If
        End If
        '
    End Sub
    '
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        '
        On Error Resume Next
        '
        ' Seta Pointer MDI
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        '
    End Sub
    '
    Private Sub TWDocumento_DblClick() Handles TWDocumento.DblClick
        '
        ' Botao Historico / Dados Especificos
        '
        If CRTBAR1.CR_BotaoAtivo(4) Then
            ' Button 4 is active only after NodeClick found a file, so a double-click does nothing
            ' on groups or missing files.
            CRTBAR1.CR_ClicaBotao(4)
        End If
        '
    End Sub
    '
    Private Sub TWDocumento_NodeClick(ByVal Node As VB6Node) Handles TWDocumento.NodeClick
        '
        ' Node Clique
        '
        On Error Resume Next
        '
        Dim iNdx As Short
        ' iNdx1 and iNdx2 hold marker positions in the Tag; iNdx1 is reused for "*".
        Dim iNdx1 As Short
        Dim iNdx2 As Short
        '
        If (VB.Left(Node.Tag, 1) <> "@") Then
            '
            CRTBAR1.CR_SetBotao(4, 2) ' Inativo
            '
        ElseIf (VB.Left(Node.Tag, 1) = "@") Then
            '
            ' Coleta Componentes
            '
            iNdx1 = CShort(InStr(2, Node.Tag, "#"))
            ' For the Tag "@12#3%RG*C:\d\rg_", "#" is at 4 and "%" at 6, so the document is
            ' Mid(2,2)="12" and the group is Mid(5,1)="3". Then "*" is at 9, giving the
            ' identification Mid(7,2)="RG" and the name from 10. None of the first three fields
            ' may contain these markers.
            iNdx2 = CShort(InStr(2, Node.Tag, "%"))
            '
            sCodDocumento = Mid(Node.Tag, 2, iNdx1 - 2)
            sCodGrupo = Mid(Node.Tag, iNdx1 + 1, iNdx2 - iNdx1 - 1)
            '
            iNdx1 = CShort(InStr(2, Node.Tag, "*"))
            '
            sCodIdentificacao = Mid(Node.Tag, iNdx2 + 1, iNdx1 - iNdx2 - 1)
            sNomeExterno = VB.Trim(Mid(Node.Tag, iNdx1 + 1))
            '
            sIdPess = sCodIdentificacao
            '
            If (mPessoaFisica) Then
                ' The file stem is the external name followed by the identification and the
                ' person's CPF, or CNPJCEI for other people.
                sIdPess = sIdPess + oModObj.CR_f77BuscaCPF(mCodPessoa)
            Else
                sIdPess = sIdPess + oModObj.CR_f77BuscaCNPJCEI(mCodPessoa)
            End If
            '
            If VB6ArrayMethods.UBound6(vtTpArq, 1) = 0 Then
                ' With no file types loaded, only the message is shown and button 4 keeps its
                ' current state.
                VB6Methods.MsgBox6("Não foi definido nenhum programa visualizador!", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Crítica")
            Else
                '
                Dim lGeraDoc As Boolean
                '
                lGeraDoc = False
                ' Extensions are tried in load order and the first existing file wins. With types
                ' pdf and jpg, the form looks for stem + ".pdf" and then stem + ".jpg".
                For iNdx = 1 To VB6ArrayMethods.UBound6(vtTpArq, 1)
                    '
                    sArqDoc = sNomeExterno & sIdPess & "." & vtTpArq(iNdx)
                    '
                    If VB6Methods.Dir6(sArqDoc, FileAttribute.Normal) <> "" Then
                        lGeraDoc = True
                        sPrgDoc = vtPrgVis(iNdx)
                        Exit For
                    End If
                    '
                Next iNdx
                '
                If Not lGeraDoc Then
                    ' The message shows the stem without an extension, because none of the
                    ' extensions matched. Button 4 is made inactive.
                    CRTBAR1.CR_SetBotao(4, 2) ' Inativo
                    ' Button 4 is made inactive and the message shows the stem without an
                    ' extension.
                    VB6Methods.MsgBox6("Arquivo não localizado: " & sNomeExterno & sIdPess, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Crítica")
                    Exit Sub
                End If
                '
                ' Ativa Botao
                '
                CRTBAR1.CR_SetBotao(4, 1) ' Ativo
                '
            End If
            '
        End If
        '
    End Sub
    '
    Private Function fTWDocumento_DocImagem(ByVal Node As String) As Boolean
        '
        On Error Resume Next
        '
        Dim iNdx As Short
        ' Tags without "@" leave the result False; that covers the root and the group nodes.
        Dim iNdx1 As Short
        Dim iNdx2 As Short
        '
        If (VB.Left(Node, 1) <> "@") Then
            '
            Exit Function
            '
        ElseIf (VB.Left(Node, 1) = "@") Then
            '
            ' Coleta Componentes
            '
            iNdx1 = CShort(InStr(2, Node, "#"))
            iNdx2 = CShort(InStr(2, Node, "%"))
            '
            sCodDocumento = Mid(Node, 2, iNdx1 - 2)
            sCodGrupo = Mid(Node, iNdx1 + 1, iNdx2 - iNdx1 - 1)
            '
            iNdx1 = CShort(InStr(2, Node, "*"))
            '
            sCodIdentificacao = Mid(Node, iNdx2 + 1, iNdx1 - iNdx2 - 1)
            ' The decode matches NodeClick, so the icon and the click agree on which file a
            ' document has.
            sNomeExterno = VB.Trim(Mid(Node, iNdx1 + 1))
            '
            sIdPess = sCodIdentificacao
            '
            If (mPessoaFisica) Then
                ' A CPF or CNPJCEI lookup runs for every document row while the tree loads.
                sIdPess = sIdPess + oModObj.CR_f77BuscaCPF(mCodPessoa)
            Else
                sIdPess = sIdPess + oModObj.CR_f77BuscaCNPJCEI(mCodPessoa)
            End If
            '
            If VB6ArrayMethods.UBound6(vtTpArq, 1) = 0 Then
                '
                VB6Methods.MsgBox6("Não foi definido nenhum programa visualizador!", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Crítica")
                ' During loading, this message appears once for each document row when no types
                ' exist.
                Exit Function
                '
            Else
                '
                fTWDocumento_DocImagem = False
                ' Besides returning True, a match leaves sArqDoc and sPrgDoc set to that file and
                ' its viewer.
                For iNdx = 1 To VB6ArrayMethods.UBound6(vtTpArq, 1)
                    '
                    sArqDoc = sNomeExterno & sIdPess & "." & vtTpArq(iNdx)
                    '
                    If VB6Methods.Dir6(sArqDoc, FileAttribute.Normal) <> "" Then
                        fTWDocumento_DocImagem = True
                        sPrgDoc = vtPrgVis(iNdx)
                        Exit For
                    End If
                    '
                Next iNdx
                '
            End If
            '
        End If
        '
    End Function
    '
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub
End Class
