' Lets the user pick people from a termination selection and then edit or delete an exit-interview
' record (ficha) for one of them. The branch and person-type combos, the registration box, the
' competence box and the selection id set shared S_rsc* values. cmdBusca_Click checks these and
' calls sMostraSelecao, which fills the tree from oSelRsc. A node click stores the chosen person
' and enables edit and delete. Editing hands its data to f76EDFichaIndiv through the S_rsc*
' globals, and deleting goes through oFchInd and writes an audit entry. The PL1 picklist fills the
' text boxes and reruns the search.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary

Friend Class f76EDSelRescisaoGuia
	Inherits VB6Form

    ''' <summary>
    ''' A cursor-like reader: MontaSet opens the set, and LeProximo advances it until Retorno stops
    ''' being 0.
    ''' </summary>
    Private oSelRsc As New oSelecRescisao
    ''' <summary>
    ''' Used only for deletion; Form_Load gives it its connection and database type.
    ''' </summary>
    Private oFchInd As New o76EDFichaIndiv
    Private lfLoading As Boolean
    ''' <summary>
    ''' Privilege string loaded from S_Priv.EntrTabInd, checked before edit and delete and passed on
    ''' to the edit form.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Holds the person-type code cut from cbTpPes, the text before its hyphen.
    ''' </summary>
    Private PC_sTipoPessoa As String = ""
	
	''' <summary>
	''' Called whenever a filter changes, so results from an earlier search can't be edited or
	''' deleted; it also resets the stored registration.
	''' </summary>
	Private Sub sLimpaTela()

		TWSRsc.Nodes.Clear()
		cmdExclui.Enabled = False
		cmdEdita.Enabled = False
		S_rscMatricula = 0
		
	End Sub
	
	Private Sub cbFilial_Click() Handles cbFilial.Click
		
		sLimpaTela()
		' "TODAS" maps to branch 0, which picklist 0 treats as no branch filter because it tests
		' S_rscNroFilial > 0.
		If cbFilial.List(cbFilial.ListIndex) = "TODAS" Then
			S_rscNroFilial = 0
		Else
			S_rscNroFilial = cbFilial.ItemData(cbFilial.ListIndex)
		End If
		
	End Sub
	
	
	Private Sub cbTpPes_Click() Handles cbTpPes.Click
		
		Dim lsTpPess As String = ""
		Dim liPos As Short
		
        On Error Resume Next
		
		sLimpaTela()
		lsTpPess = cbTpPes.Text
		' For a combo text such as "1-Employee", liPos is 2 and the code kept is "1".
		liPos = InStr(lsTpPess, "-")
		lsTpPess = VB.Left(lsTpPess, liPos - 1)
		
		' Resolves the registration grouping for the type code with S_rscCodAgrup, the grouping
		' used later by the search and the picklists.
		liPos = oFAD.CR_fGetAgrupMatricula(lsTpPess, S_rscCodAgrup)
		PC_sTipoPessoa = lsTpPess
		
	End Sub
	
	Private Sub cmdBusca_Click() Handles cmdBusca.Click
		
		On Error Resume Next
		
		
		' -----------------------------------------
		' Buscando Codigo Pessoa a partir do número
		' da matrícula externa
		' -----------------------------------------
        If Trim(txMatric.Text) <> "" Then
            ' Non-numeric and zero registrations are rejected, and the box is cleared for a new
            ' entry.
            If Not VB6Methods.IsNumeric6(txMatric.Text) Or Val(txMatric.Text) = 0 Then
                oErr.CR_Msg(24, 16, "Crítica")
                MousePointer = VBRUN.MousePointerConstants.vbDefault
                txMatric.Text = ""
                txMatric.SetFocus()
                Exit Sub
            Else
                ' Values above 2147483647 get their own message before CLng converts the text.
                If Val(txMatric.Text) > 2147483647 Then
                    oErr.CR_Msg(466, 16, "Crítica")
                    txMatric.SetFocus()
                    Exit Sub
                End If
            End If
            ' When P_InsNumMatr is 1, branch 0 is passed so the registration is looked up without
            ' a branch; otherwise the selected branch is used. A result of -1 means no person was
            ' found.
            S_rscCodPessoa = oModObj.CR_fGetMatrOuPessoa((HSIS.CodEmpresa), If(P_InsNumMatr <> 1, S_rscNroFilial, 0), S_rscCodAgrup, 0, CLng(txMatric.Text), 1, 2)
            If S_rscCodPessoa = -1 Then
                oErr.CR_Msg(128, 16, "Crítica")
                MousePointer = VBRUN.MousePointerConstants.vbDefault
                txMatric.Text = ""
                txMatric.SetFocus()
                Exit Sub
            End If
        Else
            ' With an empty registration box, the person code is reset to 0 before the selection
            ' is built.
            S_rscCodPessoa = 0
        End If


        ' The competence is required; without it the tree is not rebuilt.
        If CRLib80.CRBiblioteca.GetTextBoxValue(txeDataCompet) = "" Then
            oErr.CR_Msg(130, 16, "Busca")
            txeDataCompet.SetFocus()
        Else
            MousePointer = VBRUN.MousePointerConstants.vbHourglass
            sLimpaTela()
            sMostraSelecao()
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If
		
	End Sub
	
	''' <summary>
	''' Runs after the privilege check and requires a ficha code. Show(1) opens the form modally, so
	''' the pointer reset below runs only after that form closes. Mode 1 and the S_rsc* values are
	''' how the edit form receives its input.
	''' </summary>
	Private Sub cmdEdita_Click() Handles cmdEdita.Click
		
		If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then Exit Sub
		
		If Trim(txCodFicha.Text) = "" Then
			oErr.CR_Msg(24, 16, "Crítica")
			cmdPlst(1).SetFocus()
			Exit Sub
		End If
		S_rscCodFicha = txCodFicha.Text
		MousePointer = VBRUN.MousePointerConstants.vbHourglass
		S_rscModoAbre = 1
        S_rscUsrPriv = lsUsrPrivInd
		f76EDFichaIndiv.Show(1, Nothing)
		VB6Methods.DoEvents6()
		MousePointer = VBRUN.MousePointerConstants.vbDefault

	End Sub
    ''' <summary>
    ''' Rebuilds the tree with one root keyed "Root" and one child (relationship 4) per person,
    ''' keyed "PES" plus the person code. Each node's Tag carries the code that TWSRsc_NodeClick
    ''' reads back.
    ''' </summary>
    Private Sub sMostraSelecao()
        Dim lsRaiz As String = ""
        Dim lsKey As String = ""
        Dim oNode As VB6Node

        On Error GoTo TrataErro

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With TWSRsc
            .Nodes.Clear()
            .Style = VBLibrary.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
            .LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual
            .ImageList = MDIZenbeTra.ImageList1
            .Indentation = 2
        End With

        lsRaiz = "Root"
        oNode = TWSRsc.Nodes.Add(, 2, lsRaiz, "Seleção de Rescisões", 0, 0)
        oNode.Image = 11
        oNode.Expanded = True

        With oSelRsc
            .NroFilial = S_rscNroFilial
            .CodAgrupMatric = S_rscCodAgrup
            .CompetRescisao = CRLib80.CRBiblioteca.GetTextBoxValue(txeDataCompet)
            .IdSelecao = txIdProc.Text
            .CodPessoa = S_rscCodPessoa
            ' The company code is passed to MontaSet; the loop then reads every returned row.
            .TotalSet = True
            .MontaSet(HSIS.CodEmpresa)
            Do While .Retorno = 0
                lsKey = "PES" & CStr(.CodPessoa)
                ' The text "registration - name" is the format TWSRsc_NodeClick splits on the
                ' first hyphen.
                oNode = TWSRsc.Nodes.Add(lsRaiz, 4, lsKey, .NroMatrExterno & " - " & .NomeExtenso, 0, 0)
                oNode.Image = 12
                oNode.Tag = .CodPessoa
                oNode.Expanded = True
                .LeProximo()
            Loop
        End With
Saida:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Any error is reported, and Resume Saida still restores the mouse pointer.
TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Exibe Programação")
        Resume Saida
    End Sub
	
	''' <summary>
	''' Checks the delete privilege and requires a ficha code. Only a Yes answer deletes, for the
	''' selected person with NroFicha 0, and the deletion is logged with the ficha and registration.
	''' Only the button is disabled afterwards; the tree node stays.
	''' </summary>
	Private Sub cmdExclui_Click() Handles cmdExclui.Click
		
		Dim liResp As Short
		
		If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExcluir, 0) Then Exit Sub
		
		
		If Trim(txCodFicha.Text) = "" Then
			oErr.CR_Msg(24, 16, "Crítica")
			cmdPlst(1).SetFocus()
			Exit Sub
		End If
		S_rscCodFicha = txCodFicha.Text
		
		liResp = oErr.CR_Msg(12, 292, "Exclusão")
		
		If liResp = System.Windows.Forms.DialogResult.Yes Then
			MousePointer = VBRUN.MousePointerConstants.vbHourglass
			With oFchInd
				.CodEmpresa = HSIS.CodEmpresa
				.CodPessoa = S_rscCodPessoa
				.CodFicha = txCodFicha.Text
				.NroFicha = 0
				.Exclui(0)
			End With
			' Registra Log de exclusão
            oAudit.CR_Registra("Entrevista de Desligamento/Exclusão/Ficha/Matrícula: " & txCodFicha.Text & "-" & S_rscMatricula)
			cmdExclui.Enabled = False
			MousePointer = VBRUN.MousePointerConstants.vbDefault
		End If
		
	End Sub
	
	Private Sub cmdOK_Click()
		
		VB6Methods.Unload6(Me)
		
	End Sub
	
	''' <summary>
	''' Sets up PL1 for the requested list. Index is echoed back to PL1_Change as Indice, which
	''' picks the box that receives the result.
	''' </summary>
	Private Sub cmdPLst_Click(ByRef Index As Short)

        Dim sSql As String = ""

        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .DBClasse = HSIS.BDClasse
            SetaConexao(.DBConexao)
            .Indice = Index

            Select Case Index

                Case 0
                    ' Número do Item
                    .Tipo = CRPLst80.crEnumTipoPickList.crSOMENTE_CODIGO
                    .Titulo = "Identificação de Seleção"
                    .TituloCol2 = "Cód. Empresa"
                    ' Only SQL Server gets the bracketed column name inside DISTINCT.
                    If HSIS.BDClasse = 0 Then 'SQL Server
                        .Campo1 = "DISTINCT [rscIdSelecao]"
                    Else    'Oracle
                        .Campo1 = "DISTINCT rscIdSelecao"
                    End If
                    .Campo2 = "mteCodEmpresa"
                    ' Tabela Principal
                    sSql = "SELECAO_RESCISAO, MATRICULA_EXTERNA "
                    ' Clausula WHERE
                    sSql = sSql & " WHERE mteCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                    If S_rscCodAgrup <> "" Then
                        sSql = sSql & " AND mteCodAgrupMatr='" & Replace(S_rscCodAgrup, "'", "''") & "'"
                    End If
                    sSql = sSql & " AND mteCandidato=0"
                    If S_rscNroFilial > 0 Then
                        sSql = sSql & " AND mteNroFilial=" & S_rscNroFilial
                    End If
                    sSql = sSql & " AND mteCodPessoa=rscCodPessoa"
                    ' The competence text is turned into a number with Val and CInt to compare
                    ' against rscCompetRescisao.
                    sSql = sSql & " AND rscCompetRescisao=" & CInt(Val(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataCompet)))
                    .Sql = sSql
                    ' Ordenação por Código
                    .SqlOrdCod = "ORDER BY rscIdSelecao ASC"

                Case 1
                    .Tipo = CRPLst80.crEnumTipoPickList.crSOMENTE_CODIGO
                    .Titulo = "Fichas de Entrevista de Desligamento"
                    .Campo1 = "efhCodFicha"
                    .Campo2 = "efhDenominacao"
                    .Sql = "RES_ENTRDESL_FICHAHDR"
                    .SqlOrdCod = "ORDER BY efhCodFicha ASC"
                    .SqlOrdAlfa = "ORDER BY efhDenominacao ASC"

                ' Unlike case 0, this list always filters by branch and grouping, even when they
                ' are 0 or empty.
                Case 2
                    .Tipo = CRPLst80.crEnumTipoPickList.crSOMENTE_CODIGO
                    .Titulo = "Matrículas"
                    .Campo1 = "mteNroMatrExterno"
                    .Campo2 = "mteNomeExtenso"
                    .TituloCol1 = "Matrícula"
                    .TituloCol2 = "Nome"
                    sSql = "SELECAO_RESCISAO, MATRICULA_EXTERNA WHERE mteCodEmpresa = '" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                    sSql = sSql & " and mteNroFilial = " & S_rscNroFilial & " and mteCodAgrupMatr = '" & Replace(S_rscCodAgrup, "'", "''") & "'"
                    sSql = sSql & " and mteCandidato =0"
                    sSql = sSql & " AND mteCodPessoa=rscCodPessoa"
                    sSql = sSql & " AND rscCompetRescisao=" & CInt(Val(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataCompet)))
                    .Sql = sSql
                    .SqlOrdCod = "ORDER BY mteNroMatrExterno ASC"
                    .SqlOrdAlfa = "ORDER BY mteNomeExtenso ASC"

            End Select

            .Ativa()
        End With

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro

        ' Only the "SAI" button is handled; it closes the form.
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
        End Select

Saida:
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        GoTo Saida
    End Sub
	
	''' <summary>
	''' Database connections are set here before any search or deletion uses the objects.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)
        lsUsrPrivInd = S_Priv.EntrTabInd
        Me.Icon = FMDI.Icon
        Me.Top = 45
        Me.Left = 45
        lblFicha.Caption = ""
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")
        With oFchInd
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With
        lfLoading = True
        With oSelRsc
            SetaConexao(.BD)
        End With
        ' The default competence is the current year padded to four digits followed by the month
        ' padded to two, formatted with a slash between them.
        txeDataCompet.Text = VB6Methods.Format6(VB.Right("0000" & CStr(Year(Today)), 4) & VB.Right("00" & CStr(Month(Today)), 2), "####\/##", 0, 0)
        oModObj.CR_sCarregaFiliais(cbFilial, 2)
        oModObj.CR_sCarregaTpPess(cbTpPes, 4)
        lfLoading = False

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
    End Sub
    ''' <summary>
    ''' When Status is False, the ID or registration box is cleared and no search runs. When it is
    ''' True, the chosen value is copied and cmdBusca_Click runs. Choosing a ficha can therefore
    ''' clear the tree and disable edit and delete until a person node is clicked again.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Not Status Then
            Select Case Indice
                Case 0 : txIdProc.Text = ""
                Case 2 : txMatric.Text = ""
            End Select
        Else

            Select Case Indice
                Case 0 : txIdProc.Text = PL1.Retorno1
                Case 1 : txCodFicha.Text = PL1.Retorno1 : lblFicha.Caption = PL1.Retorno2
                Case 2 : txMatric.Text = PL1.Retorno1
            End Select


            cmdBusca_Click()
        End If
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
    ''' <summary>
    ''' Double-click edits only after a person node has enabled the edit button.
    ''' </summary>
    Private Sub TWSRsc_DblClick() Handles TWSRsc.DblClick
        If cmdEdita.Enabled Then
            cmdEdita_Click()
        End If
    End Sub
	
	Private Sub TWSRsc_NodeClick(ByVal Node As VB6Node) Handles TWSRsc.NodeClick
		
		' The root has no parent, so clicking it leaves the buttons unchanged.
		If Not Node.Parent Is Nothing Then
			cmdEdita.Enabled = False
			cmdExclui.Enabled = False
			' For "1234 - ANA", the text before the hyphen, "1234 ", goes into S_rscMatricula, and
			' Mid from two past the hyphen gives "ANA".
			S_rscMatricula = VB.Left(Node.Text, InStr(Node.Text, "-") - 1)
			S_rscNomeColaborador = Mid(Node.Text, InStr(Node.Text, "-") + 2)
			S_rscCodPessoa = Node.Tag
			cmdEdita.Enabled = True
			cmdExclui.Enabled = True
		End If
		
	End Sub
	
	Private Sub txeDataCompet_KeyPress(ByRef KeyAscii As Short) Handles txeDataCompet.KeyPress
        Dim sData As String

        If KeyAscii = 13 Then


            sData = txeDataCompet.Text

            ' On Enter, when CR_fValidaCompetencia returns True, the key is discarded and a double
            ' beep sounds.
            If oLib.CR_fValidaCompetencia(sData) Then
                KeyAscii = 0
                Beep()
                Beep()
                Exit Sub
            End If

        End If
    End Sub
	
	''' <summary>
	''' A new selection id makes the listed people out of date, so they are cleared.
	''' </summary>
	Private Sub txIdProc_Change() Handles txIdProc.Change
		
		sLimpaTela()
		
	End Sub
	
	Private Sub txMatric_KeyPress(ByRef KeyAscii As Short) Handles txMatric.KeyPress
		
		' Enter in the registration box runs the search directly.
		If KeyAscii = 13 Then
			cmdBusca_Click()
		End If
		
	End Sub
End Class
