' Form code that lists selection processes in a tree and fills pick lists for its edit fields.
' sCarregaProcessos rebuilds the tree from oProcSel, filtered by the company held in lsCodEmpresa
' and by the branch and situation combos. A company chosen in CREMP1 or a change to either filter
' combo triggers that reload. A filter change is refused while iModoEdicao is 1. Each cmdPlst
' button index selects a different PL1 pick-list configuration.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class f76ProcSelCadastroNew
    Inherits VB6.VB6Form

    ''' <summary>
    ''' While True, the edit-combo handlers leave the toolbar alone and a company answer does not
    ''' reload the tree.
    ''' </summary>
    Dim lfLoading As Boolean
    ''' <summary>
    ''' A value of 1 makes both filter combos refuse reloads with message 202.
    ''' </summary>
    Dim iModoEdicao As Short
    ''' <summary>
    ''' Refreshed on each tree load and passed to oProcSel as 1 or 0.
    ''' </summary>
    Dim CodProcSeletivoNumerico As Boolean
    Dim lMatricula As Integer
    Dim lNroFilial As Short
    Dim lCodPessoa As Integer
    Dim lCodPessoaConsResp As Integer
    Dim mExisteRequisitos As Boolean

    'Required by the Visual Basic Form Designer
    Private components As System.ComponentModel.IContainer
    Public opLimite As VB6.VB6ControlArray(Of VB6.VB6OptionButton)
    Public cmdPlst As VB6.VB6ControlArray(Of VB6.VB6CommandButton)
    Public opPerVaga As VB6.VB6ControlArray(Of VB6.VB6OptionButton)

    ''' <summary>
    ''' Builds a "Root" node, then a node keyed "P" plus the process code for each record, with a
    ''' dates child keyed by that key plus "#1". For code 15 this gives keys "P15" and "P15#1", and
    ''' the label "(15)-Denominacao - Em Aberto" when the status is 0.
    ''' </summary>
    Private Sub sCarregaProcessos()
        On Error GoTo Erro

        Dim ObjnodeS As VB6.VB6Node
        Dim iVoltaX As Short
        Dim sCodNode As String = ""
        Dim sCodKey As String = ""
        Dim sStatus As String = ""

        Call sLimpaTela()

        Dim tmpVB6Ctl0 As VB6.VB6TreeView = TWProcSel
        Call tmpVB6Ctl0.Nodes.Clear()
        tmpVB6Ctl0.Indentation = 2.0F
        tmpVB6Ctl0.Style = VB6.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
        tmpVB6Ctl0.ImageList = MDIZenbeTra.ImageList1
        tmpVB6Ctl0.LabelEdit = VB6.MSComctlLib.LabelEditConstants.tvwManual
        ' Every process node is added under the "Root" key, so this node must exist before the
        ' loop.
        ObjnodeS = tmpVB6Ctl0.Nodes.Add(Nothing, 2, "Root", "Processos Seletivos Existentes", 0, 0)
        ObjnodeS.Expanded = True
        ObjnodeS.Image = 10
        tmpVB6Ctl0 = Nothing


        CodProcSeletivoNumerico = CR77Lib.oModObj.CR_f76CodProcSeletivoNumerico()

        MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass

        With oProcSel
            .CodEmpresa = lsCodEmpresa
            If CodProcSeletivoNumerico Then
                .ProcSeletivoNumerico = 1
            Else
                .ProcSeletivoNumerico = 0
            End If
            .TotalSet = True
            ' The situation filter is sent as the combo's list position.
            .Status = cbSelSituacao.ListIndex
            ' With no branch selected, 0 is sent as the branch number.
            If cbSelFilial.ListIndex = -1 Then
                .NroFilial = 0
            Else
                .NroFilial = cbSelFilial.ItemData(cbSelFilial.ListIndex)
            End If

            iVoltaX = 0
            ' MontaSet opens the result set. The loop runs while Retorno is 0, and LeProximo
            ' advances it, so removing that call would loop forever on the first record.
            Call .MontaSet()

            Do While .Retorno = 0

                sCodNode = "Root"
                sCodKey = "P" & .CodProcSeletivo
                ' Statuses 0, 1 and 2 have labels; any other value is shown as cancelled.
                If .Status = 0 Then
                    sStatus = "Em Aberto"
                ElseIf .Status = 1 Then
                    sStatus = "Encerrado"
                ElseIf .Status = 2 Then
                    sStatus = "Suspenso"
                Else
                    sStatus = "Cancelado"
                End If
                iVoltaX = iVoltaX + 1
                ObjnodeS = TWProcSel.Nodes.Add(sCodNode, VB6.MSComctlLib.TreeRelationshipConstants.tvwChild, sCodKey, "(" & .CodProcSeletivo & ")" & "-" & .Denominacao & " - " & sStatus, 0, 0)
                ObjnodeS.Tag = .CodProcSeletivo
                ObjnodeS.Expanded = True
                ObjnodeS.Image = 10

                ' The parent key must equal the process node key built above, or the Add call
                ' fails and the error handler ends the load.
                sCodNode = "P" & .CodProcSeletivo
                sCodKey = sCodNode & "#1"
                ObjnodeS = TWProcSel.Nodes.Add(sCodNode, VB6.MSComctlLib.TreeRelationshipConstants.tvwChild, sCodKey, "Datas: " & .DataInicio & " - " & .DataEncerramento, 0, 0)
                ObjnodeS.Tag = .DataInicio
                ObjnodeS.Expanded = True
                ObjnodeS.Image = 11

                .LeProximo()

                ' Lets pending window messages run between records during a long load.
                VB6.VB6Methods.DoEvents6()
            Loop
        End With


        ' Item 1 is the root, so a count above 1 means at least one process was added, and item 2
        ' is the first process.
        If TWProcSel.Nodes.Count > 1 Then 'Na segunda vez q entra no form, o
            '  primeiro node está vazio e o form já está montado no 1 caso
            TWProcSel.SelectedItem = TWProcSel.Nodes.Item(2)
        End If

        TWProcSel.SetFocus()

        ' The consult button is enabled only after a load that reaches this point.
        Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CTE_CONSULTAR, CRToolBar80.crEnumTBBotaoStatus.CTE_BOTAO_STATUS_HABILITADO)

Sair:
        MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' Any failure in the load shows the error under the title "Montagem da Lista" and then jumps to
' Sair, so the hourglass pointer is always reset.
Erro:
        Dim X As Short
        X = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, System.Windows.Forms.MessageBoxIcon.Stop, "Montagem da Lista", 0)

        Resume Sair
        Resume

    End Sub

    ''' <summary>
    ''' Any change to an edit combo outside loading sets the toolbar to the "2221102" button
    ''' pattern.
    ''' </summary>
    Private Sub cbFilial_Click() Handles cbFilial.Click

        If lfLoading = True Then Exit Sub

        Call CRTBAR1.CR_SetBarra("2221102")

    End Sub

    ''' <summary>
    ''' A branch filter change reloads the whole tree unless the form is in edit mode 1.
    ''' </summary>
    Private Sub cbSelFilial_Click() Handles cbSelFilial.Click
        If iModoEdicao = 1 Then
            Call CR77Lib.oErr.CR_Msg(202, System.Windows.Forms.MessageBoxIcon.Stop, "Crítica")
            Exit Sub
        End If
        Call sCarregaProcessos()
    End Sub

    Private Sub cbSelSituacao_Click() Handles cbSelSituacao.Click
        If iModoEdicao = 1 Then
            Call CR77Lib.oErr.CR_Msg(202, System.Windows.Forms.MessageBoxIcon.Stop, "Crítica")
            Exit Sub
        End If
        Call sCarregaProcessos()
    End Sub

    Private Sub cbSituacao_Click() Handles cbSituacao.Click
        If lfLoading = True Then Exit Sub

        Call CRTBAR1.CR_SetBarra("2221102")

    End Sub

    Private Sub cbTipoProcSeletivo_Click() Handles cbTipoProcSeletivo.Click

        If lfLoading = True Then Exit Sub

        Call CRTBAR1.CR_SetBarra("2221102")

    End Sub

    ''' <summary>
    ''' Needs a cargo code first; without one it shows message 24 and moves focus to the cargo
    ''' pick-list button, which is index 3.
    ''' </summary>
    Private Sub cmdPerfilCargo_Click() Handles cmdPerfilCargo.Click

        If Trim(txCodCargo.Text) = "" Then
            Call CR77Lib.oErr.CR_Msg(24, System.Windows.Forms.MessageBoxIcon.Stop, "Crítica")
            cmdPlst(3).SetFocus()
            Exit Sub
        End If

        ' The description form is opened in consult mode for the typed cargo code.
        f76CargoDescricaoNovo.Show(0, Nothing)
        With f76CargoDescricaoNovo
            .CR_CodCargo = txCodCargo.Text
            .CR_ModoConsulta = True
            .CR_Exibe()
        End With

    End Sub

    ''' <summary>
    ''' Sets PL1's connection, list type, titles, fields, filter and sort clauses for the clicked
    ''' button index, then opens it. An index outside 0 to 5 matches no case, so PL1 keeps its
    ''' earlier settings apart from Indice and still opens.
    ''' </summary>
    Private Sub cmdPLst_Click(ByRef Index As Short)

        Dim Sql1 As String = ""

        MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        With PL1
            Call CR77LibLogin.SetaConexao(.DBConexao)
        End With

        PL1.Indice = Index

        Select Case Index

            Case 0 'Lotação
                PL1.Tipo = CRPLst80.crEnumTipoPickList.CTE_PK_DB
                PL1.Titulo = "Lotação"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"
                ' Apostrophes in the company code are doubled, so O'X becomes O''X inside the SQL
                ' literal.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"

                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"


            Case 1 'Matrículas Requisitantes

                PL1.Tipo = CRPLst80.crEnumTipoPickList.CTE_PK_DB
                PL1.Titulo = "Matrículas Requisitantes"
                PL1.TituloCol1 = "Filial"
                PL1.TituloCol2 = "Tipo Pessoa"
                PL1.TituloCol3 = "Matrícula"
                PL1.TituloCol4 = "Nome Colaborador"

                PL1.Campo1 = "mteNroFilial"
                PL1.Campo2 = "pesTipoPessoa"
                PL1.Campo3 = "mteNroMatrExterno"
                PL1.Campo4 = "mteNomeExtenso"

                ' Joins the three tables on the person code. It excludes candidates and situation
                ' '3', and keeps only people flagged as vacancy requisitioners.
                Sql1 = "MATRICULA_EXTERNA, PESSOA_FUNC, PESSOA_PESS "

                Sql1 = Sql1 & " WHERE mteCodPessoa = pfuCodPessoa"
                Sql1 = Sql1 & " AND mteCodPessoa = pesCodPessoa"
                Sql1 = Sql1 & " AND mteCandidato =0"
                Sql1 = Sql1 & " AND  mteUltSituacao<>'3'"
                Sql1 = Sql1 & " AND pfuRequisVaga = 1"

                'Não enviar colaboradores desligados

                PL1.Sql = Sql1
                PL1.SqlOrdAlfa = "ORDER BY mteNroFilial,pesTipoPessoa,mteNomeExtenso ASC"
                PL1.SqlOrdCod = "ORDER BY mteNroFilial,pesTipoPessoa,mteNroMatrExterno ASC"


            Case 2 'Tipo de Salário
                ' A fixed list, so Sql names the list "TIPOSAL" instead of holding a table filter.
                PL1.Tipo = CRPLst80.crEnumTipoPickList.CTE_PK_FX
                PL1.Titulo = "Tipos de Salário"
                PL1.Sql = "TIPOSAL"

            Case 3 'Cargos
                PL1.Tipo = CRPLst80.crEnumTipoPickList.CTE_PK_DB
                PL1.Titulo = "Cargos"
                PL1.Campo1 = "CodCargo"
                PL1.Campo2 = "Denominacao"
                PL1.Sql = "CES_CARGO WHERE CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND Habilitado=0"


                ' Numeric cargo codes need a numeric sort, so "10" follows "9". The cast syntax
                ' depends on BDClasse: 0 uses Val, 1 and unknown classes use TO_NUMBER, and 2 to 4
                ' use Cast.
                If CR77Lib.oModObj.CR_f76CodCargoNumerico = True Then

                    If CR77LibLogin.HSIS.BDClasse = 0 Then
                        PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
                    ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then
                        PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                    ElseIf CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4 Then
                        PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
                    Else
                        PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                    End If
                Else
                    PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
                End If

                PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"

            Case 4 'Horários
                PL1.Tipo = CRPLst80.crEnumTipoPickList.CTE_PK_DB
                PL1.Titulo = "Horários"
                PL1.Campo1 = "CodHorario"
                PL1.Campo2 = "Descricao"
                ' Horários with a null Habilitado are also listed.
                PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(P_EmpHorar, "'", "''") & "' AND (Habilitado = 0 OR Habilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY  CodHorario ASC"

            Case 5 'Matrículas 
                PL1.Tipo = CRPLst80.crEnumTipoPickList.CTE_PK_DB
                PL1.Titulo = "Matrícula"
                PL1.TituloCol3 = "Cód. Interno"
                PL1.Campo1 = "mteNroMatrExterno"
                PL1.Campo2 = "mteNomeExtenso"
                PL1.Campo3 = "mteCodPessoa"

                ' Unlike index 1, this list has no requisitioner filter.
                PL1.Sql = "MATRICULA_EXTERNA WHERE mteCandidato = 0 AND mteUltSituacao <> '3'"


                PL1.SqlOrdCod = "ORDER BY mteNroMatrExterno ASC"
                PL1.SqlOrdAlfa = "ORDER BY mteNomeExtenso ASC"


        End Select

        PL1.Ativa()

    End Sub

    ''' <summary>
    ''' Passes the component's error details to the shared error display.
    ''' </summary>
    Private Sub CREMP1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CREMP1.Erro

        Dim X As Short
        X = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, System.Windows.Forms.MessageBoxIcon.Stop, OndeOcorreu, Tipo)

    End Sub

    ''' <summary>
    ''' Focus on the company selector empties the tree. The toolbar pattern then depends on CustomID
    ''' being "CST0049".
    ''' </summary>
    Private Sub CREMP1_GotFocus() Handles CREMP1.GotFocus

        Call TWProcSel.Nodes.Clear()

        If CR77LibLogin.HSIS.CustomID = "CST0049" Then
            Call CRTBAR1.CR_SetBarra("2022202")
        Else
            Call CRTBAR1.CR_SetBarra("2022201")
        End If

    End Sub

    ''' <summary>
    ''' Only a True answer is handled: it stores the chosen company, then reloads the tree unless
    ''' the form is still loading.
    ''' </summary>
    Private Sub CREMP1_Resposta(ByVal pModo As Boolean) Handles CREMP1.Resposta

        If pModo Then

            lsCodEmpresa = CREMP1.CR_CodEmpresa

            If lfLoading = False Then
                Call sCarregaProcessos()
            End If
        End If

    End Sub

End Class
