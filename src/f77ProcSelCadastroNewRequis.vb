' Shows existing selection processes in a tree that is filtered by situation and branch, and lays
' out the header of a 19-column grid. sCarregaProcessos clears the screen, sets up the tree and
' reads oProcSel's result set row by row into tree nodes. The two filter combos reload the tree,
' but they refuse to while iModoEdicao is 1. The edit combos and the checkbox call
' CRTBAR1.CR_SetBarra only when lfLoading is False, so filling controls from code does not change
' the toolbar.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class f77ProcSelCadastroNewRequis
    Inherits VBLibrary.VB6Form

#Region " "

    ''' <summary>
    ''' True while code fills the controls, so the Click handlers below skip their toolbar update.
    ''' </summary>
    Private lfLoading As Boolean
    ''' <summary>
    ''' Only the value 1 is tested here, and it blocks both filter combos from reloading the tree.
    ''' </summary>
    Private iModoEdicao As Short ' 0 = Nao | 1 = Inclusao
    ''' <summary>
    ''' Set on each reload and passed to oProcSel as 1 or 0.
    ''' </summary>
    Private CodProcSeletivoNumerico As Boolean
    Private lMatricula As Integer
    Private lNroFilial As Short
    Private lCodPessoa As Integer
    Private WithEvents fCadRV As f77CadRequisVaga
    Private lNroRequisicao As Integer
    Private lCodPessoaConsResp As Integer
    Private mExisteRequisitos As Boolean
    Private mNroVagasVinc As Short

    Private components As System.ComponentModel.IContainer

    Public opLimite As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPlst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opPerVaga As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    ''' <summary>
    ''' Writes the captions of header row 0 by moving .Col across all 19 columns and applying
    ''' centred-style alignment 4 to columns 0 to 17.
    ''' </summary>
    Private Sub sCabec()
        With grGrid
            .Cols = 19
            .Row = 0
            .Col = 0
            .set_FixedAlignment(0, 4)
            .set_ColWidth(0, 1200)
            .Text = "Requisição"

            .Col = 1
            .set_FixedAlignment(1, 4)
            .set_ColWidth(1, 1200)
            .Text = "Data Inclusão"

            .Col = 2
            .set_FixedAlignment(2, 4)
            .set_ColWidth(2, 1800)
            .Text = "Tipo Requisição"

            .Col = 3
            .set_FixedAlignment(3, 4)
            .set_ColWidth(3, 1800)
            .Text = "Tipo Substituição"

            .Col = 4
            .set_FixedAlignment(4, 4)
            .set_ColWidth(4, 1200)
            .Text = "Situação"

            .Col = 5
            .set_FixedAlignment(5, 4)
            .set_ColWidth(5, 1500)
            .Text = "Previsto Quadro"

            .Col = 6
            .set_FixedAlignment(6, 4)
            .set_ColWidth(6, 1200)
            .Text = "Nro.Vaga"

            .Col = 7
            .set_FixedAlignment(7, 4)
            .set_ColWidth(7, 1800)
            .Text = "Origem Requisição"

            .Col = 8
            .set_FixedAlignment(8, 4)
            .set_ColWidth(8, 2500)
            .Text = "Requisitante"

            .Col = 9
            .set_FixedAlignment(9, 4)
            .set_ColWidth(9, 2000)
            .Text = "Filial"

            .Col = 10
            .set_FixedAlignment(10, 4)
            .set_ColWidth(10, 2000)
            .Text = "Lotação"

            .Col = 11
            .set_FixedAlignment(11, 4)
            .set_ColWidth(11, 2000)
            .Text = "Cargo"

            .Col = 12
            .set_FixedAlignment(12, 4)
            .set_ColWidth(12, 1200)
            .Text = "Turno"

            .Col = 13
            .set_FixedAlignment(13, 4)
            .set_ColWidth(13, 1800)
            .Text = "Tipo Salário"

            .Col = 14
            .set_FixedAlignment(14, 4)
            .set_ColWidth(14, 1500)
            .Text = "Salário"

            .Col = 15
            .set_FixedAlignment(15, 4)
            .set_ColWidth(15, 2000)
            .Text = "Horário"

            .Col = 16
            .set_FixedAlignment(16, 4)
            .set_ColWidth(16, 2500)
            .Text = "Aprovador"

            .Col = 17
            .set_FixedAlignment(17, 4)
            .set_ColWidth(17, 1800)
            .Text = "Data Ação Aprovador"

            ' Column 18 gets width 0 and an empty caption, so it cannot be seen in the grid.
            .Col = 18
            .set_ColWidth(18, 0)
            .Text = ""
        End With

    End Sub

    ''' <summary>
    ''' Each process row produces two nodes, for example code 15 with status 1 gives
    ''' "(15)-&lt;Denominacao&gt; - Encerrado" under key P15 and a child P15#1 holding its dates.
    ''' </summary>
    Private Sub sCarregaProcessos()
        Dim n As VBLibrary.VB6Node
        Dim nid As Short
        Dim sChave As String
        Dim sChaveFilho As String
        Dim sComplemento As String
        ' Any error jumps to TrataErro, which reports it and resumes at Saida so the hourglass
        ' pointer is always reset.
        On Error GoTo TrataErro
        sLimpaTela()
        With TWProcSel
            .Nodes.Clear()
            .Indentation = 2

            .Style = VBLibrary.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
            .ImageList = MDIZenbeTra.ImageList1
            .LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual

            ' Definição da Raiz
            n = .Nodes.Add(, 2, "Root", "Processos Seletivos Existentes", 0, 0)
            ' The root node is keyed "Root", which is the parent key given to every process node
            ' added in the loop.
            n.Expanded = True
            n.Image = 10
        End With
        CodProcSeletivoNumerico = CR77Lib.oModObj.CR_f76CodProcSeletivoNumerico()
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oProcSel
            .CodEmpresa = lsCodEmpresa
            If CodProcSeletivoNumerico Then
                .ProcSeletivoNumerico = 1
            Else
                .ProcSeletivoNumerico = 0
            End If

            'Total Set
            .TotalSet = True

            ' Pega o Status
            .Status = cbSelSituacao.ListIndex

            ' Seleciona Classificação da filial
            If cbSelFilial.ListIndex = -1 Then
                .NroFilial = 0
            Else
                .NroFilial = cbSelFilial.ItemData(cbSelFilial.ListIndex)
            End If


            ' Counts the process nodes added, and at the end also receives the return value of
            ' CR_ExibeErros.
            nid = 0
            ' Preenchimento do outline
            .MontaSet()

            ' MontaSet opens the set, and LeProximo advances it until Retorno becomes non-zero.
            ' DoEvents keeps the form responsive during long loads.
            While .Retorno = 0
                ' Um Processo Seletivo
                sChave = "Root"
                sChaveFilho = "P" & .CodProcSeletivo
                Select Case .Status
                    Case 0
                        sComplemento = "Em Aberto"
                    Case 1
                        sComplemento = "Encerrado"
                    Case 2
                        sComplemento = "Suspenso"
                    ' Any status other than 0, 1 or 2 is shown as Cancelado.
                    Case Else
                        sComplemento = "Cancelado"
                End Select

                nid = nid + 1

                ' Adiciona a Chave
                n = TWProcSel.Nodes.Add(sChave, 4, sChaveFilho, "(" & .CodProcSeletivo & ")-" & .Denominacao & " - " & sComplemento, 0, 0)
                ' The process code is kept in Tag, while the date child keeps DataInicio in its
                ' Tag.
                n.Tag = .CodProcSeletivo
                n.Expanded = True
                n.Image = 10

                sChave = "P" & .CodProcSeletivo
                sChaveFilho = sChave & "#1"

                ' Adiciona a Chave
                n = TWProcSel.Nodes.Add(sChave, 4, sChaveFilho, "Datas: " & .DataInicio & " - " & .DataEncerramento, 0, 0)
                n.Tag = .DataInicio
                n.Expanded = True
                n.Image = 11

                oProcSel.LeProximo()
                VBLibrary.VB6Methods.DoEvents6()
            End While
        End With

        ' Node 1 is the root, so a count above 1 means at least one process exists, and the first
        ' one is selected.
        If TWProcSel.Nodes.Count > 1 Then TWProcSel.SelectedItem = TWProcSel.Nodes(2)

        TWProcSel.SetFocus()

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBAtualizar, CRToolBar80.crEnumTBBotaoStatus.crTBHabilitado)

Saida:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        nid = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Montagem da Lista", 0)
        Resume Saida
        ' This line is never reached because Resume Saida comes first.
        Resume
    End Sub

    ''' <summary>
    ''' Changing a field while not loading puts the toolbar into the fixed state "2221102".
    ''' </summary>
    Private Sub cbFilial_Click() Handles cbFilial.Click
        If Not lfLoading Then
            With CRTBAR1
                .CR_SetBarra("2221102")
            End With
        End If
    End Sub

    ''' <summary>
    ''' In mode 1 this shows message 202 and keeps the current tree. Otherwise it stores the chosen
    ''' branch and rebuilds the list.
    ''' </summary>
    Private Sub cbSelFilial_Click() Handles cbSelFilial.Click
        If iModoEdicao = 1 Then
            CR77Lib.oErr.CR_Msg(202, 16, "Crítica")
            Exit Sub
        End If
        lNroFilial = cbSelFilial.ItemData(cbSelFilial.ListIndex)
        sCarregaProcessos()
    End Sub


    ''' <summary>
    ''' Uses the same mode-1 guard as the branch combo, then reloads with the new situation.
    ''' </summary>
    Private Sub cbSelSituacao_Click() Handles cbSelSituacao.Click
        If iModoEdicao = 1 Then
            CR77Lib.oErr.CR_Msg(202, 16, "Crítica")
            Exit Sub
        End If
        sCarregaProcessos()
    End Sub

    Private Sub cbSituacao_Click() Handles cbSituacao.Click
        If Not lfLoading Then
            With CRTBAR1
                .CR_SetBarra("2221102")
            End With
        End If

    End Sub

    Private Sub cbTipoProcSeletivo_Click() Handles cbTipoProcSeletivo.Click
        If Not lfLoading Then
            With CRTBAR1
                .CR_SetBarra("2221102")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Except when CustomID is "CST0027", checking the box hides tabs 0 and 1 and shows and selects
    ''' tab 3, and unchecking reverses this. The toolbar update below runs in every case that is not
    ''' loading.
    ''' </summary>
    Private Sub chkVincRequisVaga_Click() Handles chkVincRequisVaga.Click
        If CR77LibLogin.HSIS.CustomID <> "CST0027" Then
            If chkVincRequisVaga.Value = 1 Then
                SSTab1.set_TabVisible(0, False)
                SSTab1.set_TabVisible(1, False)
                SSTab1.set_TabVisible(3, True)
                SSTab1.Tab = 3
            Else
                SSTab1.set_TabVisible(0, True)
                SSTab1.set_TabVisible(1, True)
                SSTab1.set_TabVisible(3, False)
            End If
        End If

        If Not lfLoading Then
            With CRTBAR1
                .CR_SetBarra("2221102")
            End With
        End If
    End Sub

#End Region

End Class
