' Runs a collective selection screen where criteria rows are built from a field, one or two
' conditions and one or two values. Form_Load connects the data objects, fills the field and
' condition combos and draws the five-column criteria grid. Clicking a grid row maps its field
' text back to a numeric code on oPesqAdm, loads that criterion into the editors and sets which
' picklist buttons are usable. Double-clicking deletes the criterion and redraws the grid.
' PL1_Change copies a picklist choice into the first or second value box. Codes 0 to 15 must match
' across cbCampo's item order, both Select Case blocks and PL1_Change.
Imports VB = Microsoft.VisualBasic

Partial Friend Class sSelAdm
    Inherits VBLibrary.VB6Form

    Dim lsCodAgrupMat As String = ""
    Dim sNomeColab As String = ""
    ''' <summary>
    ''' Most of the data objects below are given the login connection and, usually, the database
    ''' class in Form_Load; any object added here needs the same wiring there before it touches the
    ''' database.
    ''' </summary>
    Dim oSelInat As New oSelInativos
    Dim sMens As String = ""
    Dim lsUsrPrivInd As String = ""
    Dim lsDtCompetResc As String = ""
    ''' <summary>
    ''' Holds the current criterion; grid clicks read it through MontaSet and grid double-clicks
    ''' remove it through Exclui.
    ''' </summary>
    Dim oPesqAdm As New oPesqAdm
    Dim oPreCadAdm As New oPreCadAdm
    Dim oLoteInfo As oLoteInfoAdm = New oLoteInfoAdm '22/02/2006 09/09/2019
    Dim oCmpUsuAdm As New oCmpUsuAdm
    Dim oDepAdm As New oDepAdm
    Dim oDepend As o76Dependente = New o76Dependente
    Dim oDepVacina As o76DependVacina = New o76DependVacina
    Dim oDepSfAdm As New oDepSfAdm
    Dim oDepVacAdm As New oDepVacAdm
    Dim oDepSalFam As o76DependSalFam = New o76DependSalFam
    Dim oGratPess As New oGratPess
    Dim oPes As New oPesPes
    Dim oCampoUsuar As New oCampoUsuar
    Dim oEstrCmpUsr As New o76EstrutExtCadastro
    Dim oGratIndiv As New oGratIndiv
    Dim oGratValores As New oGratValores
    Dim oHistGrat As New o76HistGratifcacao
    Dim oBnfOpPes As oBenefOpcPessoa = New oBenefOpcPessoa
    Dim oBnfOpAdm As New oBnfOpAdm
    Dim oTpPess As o77TipoPessoa = New o77TipoPessoa
    Dim oExMedAdm As New oExMedAdm
    Dim oBenefDoc As oCstBnfDoc = New oCstBnfDoc
    Dim oMte As oMatrExterna = New oMatrExterna
    Dim oSauExmPess As New oSauExmPess
    Dim oHstBnf As oHistBenefIndiv = New oHistBenefIndiv
    Dim oPlanoValor As New oPlanoValor
    Dim sCodGrupo As String = ""
    Dim sCodClasse As String = ""
    Dim sCodTabela As String = ""
    Dim sCodSindicato As String = ""
    Dim sCodCargo As String = ""
    Dim TipoDeficiencia As String = ""
    Dim oPessoaDefic As o76PessoaDefic = New o76PessoaDefic
    Dim sVincMultplGRupoCargo As String = ""
    Dim sCodGrupoCad As String = ""

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' The base constructor runs first, so the VB6Form infrastructure exists before the
        ' controls are created.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponents()

        'Add any initialization after the InitializeComponent() call

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_001, cmdPList_000})
        Me.ObjectIsInitializing = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if disposing the component
            ' container throws.
            MyBase.Dispose(Disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    Public WithEvents cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    Private Sub Form_Load() Handles MyBase.Load
        Dim iRetorno As Short

        CR77Lib.setaHelpContextID(Me)
        Me.Icon = FMDI.Icon

        On Error GoTo Erro_Inicializacao

        Me.Top = 45
        Me.Left = 45

        ' Raised here and lowered in Form_Unload, so it counts how many of these forms are open at
        ' once.
        I_ProcGeracaoAtivo += 1


        CR77LibLogin.SetaConexao(oPessoaDefic.BDConexao)
        oPessoaDefic.BDClasse = HSIS.BDClasse

        I_sArgRet = ""
        ' Reads system parameter 4; a non-empty reply goes through Val, so "12" gives 12 and text
        ' with no leading digits gives 0, while an empty reply also gives 0.
        iRetorno = oFAD.CR_fGetParametrosSistema((crEnumFAD_TipoGEF.crGEF_MDP), "", crEnumFAD_CodigoSistema.crFAD_FAD, 4, I_sArgRet) 'matr.inic
        If I_sArgRet <> "" Then
            P_tbsParGbl4 = Val(I_sArgRet)
        Else
            P_tbsParGbl4 = 0
        End If

        CR77LibLogin.SetaConexao(oSelInat.BD)
        oSelInat.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oPreCadAdm.BD)
        Me.oPreCadAdm.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(oLoteInfo.BD)
        oLoteInfo.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oCmpUsuAdm.BD)
        Me.oCmpUsuAdm.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oExMedAdm.BD)
        Me.oExMedAdm.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(oMte.BD)

        CR77LibLogin.SetaConexao(Me.oSauExmPess.BD)
        Me.oSauExmPess.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(oHstBnf.BD)
        oHstBnf.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oPlanoValor.BD)
        Me.oPlanoValor.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oEstrCmpUsr.BD)
        Me.oEstrCmpUsr.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oDepAdm.BD)
        Me.oDepAdm.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oDepSfAdm.BD)
        Me.oDepSfAdm.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oDepVacAdm.BD)
        Me.oDepVacAdm.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(oDepend.BD)
        oDepend.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(oDepVacina.BD)
        oDepVacina.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(oDepSalFam.BD)
        oDepSalFam.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oGratPess.BD)
        Me.oGratPess.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oGratIndiv.BD)
        Me.oGratIndiv.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oGratValores.BD)
        Me.oGratValores.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(Me.oHistGrat.BD)
        Me.oHistGrat.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(oBnfOpPes.BD)

        CR77LibLogin.SetaConexao(Me.oBnfOpAdm.BD)
        Me.oBnfOpAdm.TipoBanco = HSIS.BDClasse

        CR77LibLogin.SetaConexao(oTpPess.BD)

        CR77LibLogin.SetaConexao(oPes.BD)

        ' Item order is the field code: ListIndex 0 is Empresa and 15 is Parecer Médico, which
        ' lets grCot_Click set ListIndex straight from oPesqAdm.Campo. Reordering or inserting
        ' here breaks that mapping and the Select Case blocks below.
        cbCampo.AddItem("Empresa", -1)
        cbCampo.AddItem("Filial", -1)
        cbCampo.AddItem("Lotação", -1)
        cbCampo.AddItem("Cargo", -1)
        cbCampo.AddItem("Tipo Pessoa", -1)
        cbCampo.AddItem("Data Admissão", -1)
        cbCampo.AddItem("Data Nascimento", -1)
        cbCampo.AddItem("PIS", -1)
        cbCampo.AddItem("CPF", -1)
        cbCampo.AddItem("Grau Instrução", -1)
        cbCampo.AddItem("Estado Civil", -1)
        cbCampo.AddItem("Tipo Contrato", -1)
        cbCampo.AddItem("Código Lote", -1)
        cbCampo.AddItem("Nome", -1)
        cbCampo.AddItem("Matricula", -1)
        cbCampo.AddItem("Parecer Médico", -1)
        cbCampo.ListIndex = -1

        ' ItemData equals the list position (0 to 7), so grCot_Click can set ListIndex straight
        ' from Condicao1.
        cbCond1.AddItem("Todos(as)", -1)
        cbCond1.ItemData(cbCond1.NewIndex) = 0
        cbCond1.AddItem("Igual a", -1)
        cbCond1.ItemData(cbCond1.NewIndex) = 1
        cbCond1.AddItem("Maior que", -1)
        cbCond1.ItemData(cbCond1.NewIndex) = 2
        cbCond1.AddItem("Menor que", -1)
        cbCond1.ItemData(cbCond1.NewIndex) = 3
        cbCond1.AddItem("Maior ou igual a", -1)
        cbCond1.ItemData(cbCond1.NewIndex) = 4
        cbCond1.AddItem("Menor ou igual a", -1)
        cbCond1.ItemData(cbCond1.NewIndex) = 5
        cbCond1.AddItem("Diferente de", -1)
        cbCond1.ItemData(cbCond1.NewIndex) = 6
        cbCond1.AddItem("Contendo o texto", -1)
        cbCond1.ItemData(cbCond1.NewIndex) = 7
        cbCond1.ListIndex = -1

        cbCond2.AddItem("Igual a", -1)
        cbCond2.ItemData(cbCond2.NewIndex) = 0
        cbCond2.AddItem("Maior que", -1)
        cbCond2.ItemData(cbCond2.NewIndex) = 1
        cbCond2.AddItem("Menor que", -1)
        cbCond2.ItemData(cbCond2.NewIndex) = 2
        cbCond2.AddItem("Maior ou igual a", -1)
        cbCond2.ItemData(cbCond2.NewIndex) = 3
        cbCond2.AddItem("Menor ou igual a", -1)
        cbCond2.ItemData(cbCond2.NewIndex) = 4
        cbCond2.AddItem("Diferente de", -1)
        cbCond2.ItemData(cbCond2.NewIndex) = 5
        cbCond2.ListIndex = -1


        CR77LibLogin.SetaConexao(Me.oPesqAdm.BD)
        Me.oPesqAdm.TipoBanco = HSIS.BDClasse

        ' The first-registration frame is shown only when the installation's custom ID equals this
        ' exact value.
        If HSIS.CustomID = "CST0002" Then
            frMatrInicial.Visible = True
        Else
            frMatrInicial.Visible = False
        End If

        With grcot
            .FixedCols = 0
            .Cols = 5
            ' The row count is fitted to the grid's height at 230 units per row; a height of 2300
            ' gives 10 rows, with row 0 kept for the header.
            .Rows = Me.grcot.Height / 230
            .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .ColWidth(0) = 1800
            .ColWidth(1) = 1500
            .ColWidth(2) = 1800
            .ColWidth(3) = 1500
            .ColWidth(4) = 1800
            ' With FixedCols at 0, only header row 0 is filled here, by moving the current cell
            ' across columns 0 to 4 and writing each title.
            .Row = 0
            .Col = 0
            .Text = "Campo"
            .Col = 1
            .Text = "Condição 1"
            .Col = 2
            .Text = "Opção 1"
            .Col = 3
            .Text = "Condição 2"
            .Col = 4
            .Text = "Opção 2"
        End With

        ' Called only after the header and column layout exist, since it works on this grid.
        Me.sMostraGrid()
        Exit Sub

Erro_Inicializacao:

        ' Any failure above is reported under the screen title and the form is closed instead of
        ' staying half set up.
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Seleção Coletiva")
        VBLibrary.VB6Methods.Unload6(Me)

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        ' Errors are ignored so that the counter decrement below still runs while the form closes.
        On Error Resume Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        I_ProcGeracaoAtivo -= 1

    End Sub

    ''' <summary>
    ''' Masks are cleared first so that the values loaded below are not rejected or reshaped by a
    ''' mask left from the previous field.
    ''' </summary>
    Private Sub grCot_Click() Handles grcot.Click
        txOpcao1.Mask = ""
        txOpcao2.Mask = ""

        With oPesqAdm
            grcot.Col = 0
            ' Column 0 of the clicked row holds the field name as written by cbCampo. Any other
            ' text, such as an empty row, gives -1, which clears the editors instead of loading a
            ' criterion.
            Select Case grcot.Text
                Case "Empresa"
                    .Campo = 0
                Case "Filial"
                    .Campo = 1
                Case "Lotação"
                    .Campo = 2
                Case "Cargo"
                    .Campo = 3
                Case "Tipo Pessoa"
                    .Campo = 4
                Case "Data Admissão"
                    .Campo = 5
                Case "Data Nascimento"
                    .Campo = 6
                Case "PIS"
                    .Campo = 7
                Case "CPF"
                    .Campo = 8
                Case "Grau Instrução"
                    .Campo = 9
                Case "Estado Civil"
                    .Campo = 10
                Case "Tipo Contrato"
                    .Campo = 11
                Case "Código Lote"
                    .Campo = 12
                Case "Nome"
                    .Campo = 13
                Case "Matricula"
                    .Campo = 14
                Case "Parecer Médico"
                    .Campo = 15
                Case Else
                    .Campo = -1
            End Select

            If .Campo > -1 Then
                ' Loads the stored criterion for the chosen field into Condicao1, Opcao1,
                ' Condicao2 and Opcao2.
                .MontaSet(crEnumModoBusca.cr1ModoExclusivo)
                cbCampo.ListIndex = .Campo
                cbCond1.ListIndex = .Condicao1
                txOpcao1.Text = .Opcao1

                ' When condition 1 is a lower bound ("Maior que" = 2 or "Maior ou igual a" = 4),
                ' cbCond2 is rebuilt with only the two upper-bound choices, tagged with cbCond1's
                ' numbering. Condicao2 of 2 selects the first entry and 4 the second; any other
                ' value leaves nothing selected. cbCond2 then keeps only these two entries.
                If .Condicao1 = 2 Or .Condicao1 = 4 Then
                    cbCond2.Clear()
                    cbCond2.AddItem("Menor que", -1)
                    cbCond2.ItemData(cbCond2.NewIndex) = 2
                    cbCond2.AddItem("Menor ou igual a", -1)
                    cbCond2.ItemData(cbCond2.NewIndex) = 4

                    If .Condicao2 = 2 Then
                        cbCond2.ListIndex = 0
                    End If
                    If .Condicao2 = 4 Then
                        cbCond2.ListIndex = 1
                    End If
                End If

                txOpcao2.Text = .Opcao2
            Else
                cbCampo.ListIndex = -1
                cbCond1.ListIndex = -1
                txOpcao1.Text = ""
                cbCond2.ListIndex = -1
                txOpcao2.Text = ""
            End If
        End With

        ' Both picklist buttons start enabled and are then switched off by the rules below. With
        ' iCond1 at 0, 1, 3, 5 or 6 the second button is off, and the first is also off when
        ' iCond1 is 0 or the field is a date (5 or 6). With 2 or 4 both stay on except for the
        ' date fields. Example: Cargo (3) with iCond1 2 leaves both on, while Data Admissão (5)
        ' turns both off. Any other iCond1, such as 7, leaves both on.
        cmdPList(0).Enabled = True
        cmdPList(1).Enabled = True

        If (Me.iCond1 = 0) Or (Me.iCond1 = 1) Or (Me.iCond1 = 3) Or (Me.iCond1 = 5) Or (Me.iCond1 = 6) Then
            If Me.iCond1 = 0 Then
                cmdPList(0).Enabled = False
            End If

            If (Me.iCampo = 5) Or (Me.iCampo = 6) Then
                cmdPList(0).Enabled = False
                cmdPList(1).Enabled = False
            End If

            cmdPList(1).Enabled = False
        End If

        If (Me.iCond1 = 2) Or (Me.iCond1 = 4) Then
            If (Me.iCampo = 5) Or (Me.iCampo = 6) Then
                cmdPList(0).Enabled = False
                cmdPList(1).Enabled = False
            End If
        End If

        ' Focus goes back to the field combo so the loaded criterion can be edited at once.
        cbCampo.SetFocus()

    End Sub

    Private Sub grCot_DblClick() Handles grcot.DblClick

        With oPesqAdm
            grcot.Col = 0
            ' Uses the same text-to-code mapping as grCot_Click, so the two must change together.
            Select Case grcot.Text
                Case "Empresa"
                    .Campo = 0
                Case "Filial"
                    .Campo = 1
                Case "Lotação"
                    .Campo = 2
                Case "Cargo"
                    .Campo = 3
                Case "Tipo Pessoa"
                    .Campo = 4
                Case "Data Admissão"
                    .Campo = 5
                Case "Data Nascimento"
                    .Campo = 6
                Case "PIS"
                    .Campo = 7
                Case "CPF"
                    .Campo = 8
                Case "Grau Instrução"
                    .Campo = 9
                Case "Estado Civil"
                    .Campo = 10
                Case "Tipo Contrato"
                    .Campo = 11
                Case "Código Lote"
                    .Campo = 12
                Case "Nome"
                    .Campo = 13
                Case "Matricula"
                    .Campo = 14
                Case "Parecer Médico"
                    .Campo = 15
            End Select
            ' Exclusive mode (1) makes Exclui act on the single criterion for the current Campo.
            .TpPesq = 1 'Exclusivo
            .Exclui()

            ' The grid is redrawn first and the editors are cleared afterwards, so no values from
            ' the deleted row stay on screen.
            sMostraGrid()

            cbCampo.ListIndex = -1
            cbCond1.ListIndex = -1
            txOpcao1.Text = ""
            cbCond2.ListIndex = -1
            txOpcao2.Text = ""
        End With

    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' A cancelled or empty picklist only restores the cursor and leaves both value boxes
        ' unchanged.
        If Status = False Then
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        ' Indice tells which button opened the picklist: 0 fills the first value box and 1 fills
        ' the second.
        Select Case Indice
            Case 0
                ' Filial, Lotação and Cargo (codes 1 to 3) take Retorno2 and the other listed
                ' fields take Retorno1. Fields 5 to 8, 13 and 14 have no case here, so their boxes
                ' keep their text.
                Select Case iCampo
                    Case 0 'Empresa
                        txOpcao1.Text = PL1.Retorno1
                    Case 1 'Filial
                        txOpcao1.Text = PL1.Retorno2
                    Case 2 'Lotação
                        txOpcao1.Text = PL1.Retorno2
                    Case 3  'Cargo
                        txOpcao1.Text = PL1.Retorno2
                    Case 4 'Tipo Funcionário
                        txOpcao1.Text = PL1.Retorno1
                    Case 9  'Grau de Instrução
                        txOpcao1.Text = PL1.Retorno1
                    Case 10   'Estado Civil
                        txOpcao1.Text = PL1.Retorno1
                    Case 11   'Tipo Contrato
                        txOpcao1.Text = PL1.Retorno1
                    Case 12   'Código Lote
                        txOpcao1.Text = PL1.Retorno1
                    Case 15   'Parecer Médico
                        txOpcao1.Text = PL1.Retorno1
                End Select
            Case 1
                ' Same field-to-return mapping as the first box, so a change to one branch needs
                ' the same change in the other.
                Select Case iCampo
                    Case 0 'Empresa
                        txOpcao2.Text = PL1.Retorno1
                    Case 1 'Filial
                        txOpcao2.Text = PL1.Retorno2
                    Case 2 'Lotação
                        txOpcao2.Text = PL1.Retorno2
                    Case 3  'Cargo
                        txOpcao2.Text = PL1.Retorno2
                    Case 4 'Tipo Funcionario
                        txOpcao2.Text = PL1.Retorno1
                    Case 9  'Grau de Instrução
                        txOpcao2.Text = PL1.Retorno1
                    Case 10   'Estado Civil
                        txOpcao2.Text = PL1.Retorno1
                    Case 11   'Tipo Contrato
                        txOpcao2.Text = PL1.Retorno1
                    Case 12   'Código Lote
                        txOpcao2.Text = PL1.Retorno1
                    Case 15   'Parecer Médico
                        txOpcao2.Text = PL1.Retorno1
                End Select
        End Select

        ' The cursor is restored only after the value is written.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Picklist failures go through the shared error handler with style 16 and the "Picklist"
        ' title, and the cursor is reset so the form does not stay busy.
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
