' Lets the user build a list of filter criteria, each made of a field, a first condition and
' value, and an optional second condition and value. The criteria are shown in grid grCot and
' read, loaded and deleted through oPesqAdm. Form_Load binds each data object to the shared
' connection, fills the field and condition combos, titles the grid and calls sMostraGrid. A click
' on a grid row loads that criterion into the editors, a double-click deletes it, and picklist PL1
' writes chosen values back into the editors. CR77Lib.I_ProcGeracaoAtivo goes up on load and down
' on unload.
Option Strict Off
Option Explicit On
Imports CR77LibView
Imports CR77Lib
Partial Friend Class sSelInativos
    Inherits VBLibrary.VB6Form
    Dim lsCodAgrupMat As String = ""
    Dim sNomeColab As String = ""
    Dim sMens As String = ""
    Dim lsUsrPrivInd As String = ""
    Dim lsDtCompetResc As String = ""

    ''' <summary>
    ''' Every data object below is created with the form but gets its connection and TipoBanco only
    ''' in Form_Load, so none of them should be used before the form loads.
    ''' </summary>
    Dim oSelInat As ZenbeTra.oSelInativos = New ZenbeTra.oSelInativos

    ''' <summary>
    ''' Holds the criterion being edited: Campo, Condicao1/2 and Opcao1/2 are filled by MontaSet in
    ''' grCot_Click, and Campo and TpPesq pick the row that Exclui removes in grCot_DblClick.
    ''' </summary>
    Dim oPesqAdm As ZenbeTra.oPesqAdm = New ZenbeTra.oPesqAdm
    Dim oPreCadAdm As ZenbeTra.oPreCadAdm = New ZenbeTra.oPreCadAdm
    Dim oExMedAdm As ZenbeTra.oExMedAdm = New ZenbeTra.oExMedAdm
    Dim oLoteInfo As ZenbeTra.oLoteInfoAdm = New ZenbeTra.oLoteInfoAdm
    Dim oCmpUsuAdm As ZenbeTra.oCmpUsuAdm = New ZenbeTra.oCmpUsuAdm
    Dim oDepAdm As ZenbeTra.oDepAdm = New ZenbeTra.oDepAdm

    Dim oDepend As ZenbeTra.o76Dependente = New ZenbeTra.o76Dependente
    Dim oDepVacina As ZenbeTra.o76DependVacina = New ZenbeTra.o76DependVacina
    Dim oDepSfAdm As ZenbeTra.oDepSfAdm = New ZenbeTra.oDepSfAdm
    Dim oDepVacAdm As ZenbeTra.oDepVacAdm = New ZenbeTra.oDepVacAdm
    Dim oDepSalFam As ZenbeTra.o76DependSalFam = New ZenbeTra.o76DependSalFam
    Dim oGratPess As ZenbeTra.oGratPess = New ZenbeTra.oGratPess
    Dim oBnfOpAdm As ZenbeTra.oBnfOpAdm = New ZenbeTra.oBnfOpAdm

    Dim oTipoDepend As ZenbeTra.oTipoDepend = New ZenbeTra.oTipoDepend

    Dim sVincMultplGRupoCargo As String = ""
    Dim sCodGrupoCad As String = ""

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' The constructor runs InitializeComponents, which raises ObjectIsInitializing while the
    ''' designer controls are built and then groups the three picklist buttons into the cmdPList
    ''' control array used by grCot_Click.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_002, cmdPList_001, cmdPList_000})
        Me.ObjectIsInitializing = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component list
        ' throws.
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim iCont As Short

        ' Hiding the list while selecting avoids a repaint for each item. With an empty list the
        ' loop runs zero times. iCont is a Short, so the loop only reaches lists of up to 32767
        ' items.
        List1.Visible = False

        For iCont = 0 To List1.ListCount - 1
            List1.Selected(iCont) = True
        Next

        List1.Visible = True
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        ' These calls come before On Error, so a failure here is not caught by Erro_Form_Load.
        Call setaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        On Error GoTo Erro_Form_Load

        fExisteTd = 0

        ' Raised here and lowered in Form_Unload, so it counts open instances of this form.
        CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo + 1
        Me.Top = 45
        Me.Left = 45

        Call SetaConexao(oSelInat.BD)
        oSelInat.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oPreCadAdm.BD)
        oPreCadAdm.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oExMedAdm.BD)
        oExMedAdm.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oLoteInfo.BD)
        oLoteInfo.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oCmpUsuAdm.BD)
        oCmpUsuAdm.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oDepAdm.BD)
        oDepAdm.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oDepSfAdm.BD)
        oDepSfAdm.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oDepVacAdm.BD)
        oDepVacAdm.TipoBanco = HSIS.BDClasse

        Call SetaConexao(oDepend.BD)
        oDepend.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oDepVacina.BD)
        oDepVacina.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oDepSalFam.BD)
        oDepSalFam.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oGratPess.BD)
        oGratPess.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oBnfOpAdm.BD)
        oBnfOpAdm.TipoBanco = HSIS.BDClasse
        Call SetaConexao(oTipoDepend.BD)
        oTipoDepend.TipoBanco = HSIS.BDClasse

        ' The order is significant: grCot_Click sets cbCampo.ListIndex straight from Campo, so
        ' item positions must match its codes, Empresa 0 through Matricula 14.
        cbCampo.AddItem("Empresa")
        cbCampo.AddItem("Filial")
        cbCampo.AddItem("Lotação")
        cbCampo.AddItem("Cargo")
        cbCampo.AddItem("Tipo Pessoa")
        cbCampo.AddItem("Data Rescisão")
        cbCampo.AddItem("Data Nascimento")
        cbCampo.AddItem("PIS")
        cbCampo.AddItem("CPF")
        cbCampo.AddItem("Grau Instrução")
        cbCampo.AddItem("Estado Civil")
        cbCampo.AddItem("Tipo Contrato")
        cbCampo.AddItem("Motivo Desligamento")
        cbCampo.AddItem("Nome")
        cbCampo.AddItem("Matricula")
        cbCampo.ListIndex = -1

        ' ItemData equals the list position (0 to 7), because grCot_Click sets cbCond1.ListIndex
        ' straight from Condicao1.
        cbCond1.AddItem("Todos(as)")
        cbCond1.Itemdata(cbCond1.Newindex) = 0
        cbCond1.AddItem("Igual a")
        cbCond1.Itemdata(cbCond1.Newindex) = 1
        cbCond1.AddItem("Maior que")
        cbCond1.Itemdata(cbCond1.Newindex) = 2
        cbCond1.AddItem("Menor que")
        cbCond1.Itemdata(cbCond1.Newindex) = 3
        cbCond1.AddItem("Maior ou igual a")
        cbCond1.Itemdata(cbCond1.Newindex) = 4
        cbCond1.AddItem("Menor ou igual a")
        cbCond1.Itemdata(cbCond1.Newindex) = 5
        cbCond1.AddItem("Diferente de")
        cbCond1.Itemdata(cbCond1.Newindex) = 6
        cbCond1.AddItem("Contendo o texto")
        cbCond1.Itemdata(cbCond1.Newindex) = 7
        cbCond1.ListIndex = -1

        ' cbCond2 uses its own codes. "Igual a" is 0 here but 1 in cbCond1, so a code is read
        ' against the combo it came from.
        cbCond2.AddItem("Igual a")
        cbCond2.Itemdata(cbCond2.Newindex) = 0
        cbCond2.AddItem("Maior que")
        cbCond2.Itemdata(cbCond2.Newindex) = 1
        cbCond2.AddItem("Menor que")
        cbCond2.Itemdata(cbCond2.Newindex) = 2
        cbCond2.AddItem("Maior ou igual a")
        cbCond2.Itemdata(cbCond2.Newindex) = 3
        cbCond2.AddItem("Menor ou igual a")
        cbCond2.Itemdata(cbCond2.Newindex) = 4
        cbCond2.AddItem("Diferente de")
        cbCond2.Itemdata(cbCond2.Newindex) = 5
        cbCond2.ListIndex = -1

        Call SetaConexao(oPesqAdm.BD)
        oPesqAdm.TipoBanco = HSIS.BDClasse

        With grCot
            .FixedCols = 0
            .Cols = 5
            ' Sizes the row count to fit the control at 230 twips per row. For example, a height
            ' of 2300 gives 10 rows. The Double result is converted implicitly under Option Strict
            ' Off.
            .Rows = grCot.Height / 230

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

            ' Row 0 holds the column titles. Column 0 later carries the field caption that
            ' grCot_Click and grCot_DblClick match on.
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

        Call sMostraGrid()
        Exit Sub

' Any error after On Error is reported under "Seleção Coletiva" and the form is unloaded, so a
' half-initialized form is not left open.
Erro_Form_Load:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Seleção Coletiva")
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Resume Next makes sure the counter decrement below still runs if something fails during
        ' unload.
        On Error Resume Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo - 1

    End Sub
    Private Sub grCot_Click() Handles grCot.Click
        ' The masks are cleared before the text so the stored values can be written without being
        ' held to a previous field's mask.
        txOpcao1.Mask = ""
        txOpcao1.Text = ""

        txOpcao2.Mask = ""
        txOpcao2.Text = ""

        With oPesqAdm

            ' Reading column 0 of the clicked row gives the field caption. The Select maps it to
            ' the same codes used by the cbCampo order.
            grCot.Col = 0

            Select Case grCot.Text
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
                Case "Data Rescisão"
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
                Case "Motivo Desligamento"
                    .Campo = 12
                Case "Nome"
                    .Campo = 13
                Case "Matricula"
                    .Campo = 14
                Case Else
                    ' A blank or unknown caption, such as an empty grid row, gives -1, and the
                    ' Else branch below clears the editors.
                    .Campo = -1
            End Select

            If .Campo > -1 Then

                ' Loads the stored criterion for Campo into Condicao1/2 and Opcao1/2.
                .MontaSet(crEnumModoBusca.cr1ModoExclusivo)

                cbCampo.ListIndex = .Campo
                cbCond1.ListIndex = .Condicao1
                txOpcao1.Text = .Opcao1
                ' Codes 2 and 4 are "Maior que" and "Maior ou igual a" in cbCond1. A lower bound
                ' then offers only upper-bound choices, with ItemData 2 and 4 as in cbCond2's
                ' codes. For example, Condicao2 = 4 selects index 1 ("Menor ou igual a"). Any
                ' other Condicao2 leaves nothing selected.
                If .Condicao1 = 2 Or .Condicao1 = 4 Then
                    Call cbCond2.Clear() 'CLEAR A SEGUNDA COMBO
                    cbCond2.AddItem("Menor que")
                    cbCond2.Itemdata(cbCond2.Newindex) = 2
                    cbCond2.AddItem("Menor ou igual a")
                    cbCond2.Itemdata(cbCond2.Newindex) = 4

                    If .Condicao2 = 2 Then
                        cbCond2.ListIndex = 0
                    End If
                    If .Condicao2 = 4 Then
                        cbCond2.ListIndex = 1
                    End If

                End If

                ' The stored second value is written only when the box reads empty. The mask is
                ' cleared again first so the raw value fits.
                If CRLib80.CRBiblioteca.GetTextBoxValue(txOpcao2) = "" Then
                    txOpcao2.Mask = ""
                    txOpcao2.Text = .Opcao2
                End If

            Else
                cbCampo.ListIndex = -1
                cbCond1.ListIndex = -1
                txOpcao1.Text = ""
                cbCond2.ListIndex = -1
                txOpcao2.Text = ""
            End If

        End With

        ' Both picklist buttons start enabled, then are disabled by the current iCond1 and iCampo.
        cmdPList(0).Enabled = True
        cmdPList(1).Enabled = True

        ' Example: iCond1 = 1 with iCampo = 0 keeps button 0 and disables button 1. iCond1 = 0
        ' disables both. Date fields 5 and 6 disable both for these conditions. Condition 7 skips
        ' both blocks, so both buttons stay enabled.
        If iCond1 = 0 Or iCond1 = 1 Or iCond1 = 3 Or iCond1 = 5 Or iCond1 = 6 Then
            If iCond1 = 0 Then
                cmdPList(0).Enabled = False
            End If
            If iCampo = 5 Or iCampo = 6 Then
                cmdPList(0).Enabled = False
                cmdPList(1).Enabled = False
            End If

            cmdPList(1).Enabled = False
        End If

        If iCond1 = 2 Or iCond1 = 4 Then

            ' For ranges on dates, PIS, CPF or Matricula (5, 6, 7, 8, 14), both buttons are off
            ' and the values must be typed. PL1_Change has no case for these fields either.
            If iCampo = 5 Or iCampo = 6 Or iCampo = 7 Or iCampo = 8 Or iCampo = 14 Then
                cmdPList(0).Enabled = False
                cmdPList(1).Enabled = False
            End If

        End If

        cbCampo.SetFocus()

    End Sub
    Private Sub grCot_DblClick() Handles grCot.DblClick
        With oPesqAdm

            grCot.Col = 0

            Select Case grCot.Text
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
                Case "Data Rescisão"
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
                Case "Motivo Desligamento"
                    .Campo = 12
                Case "Nome"
                    .Campo = 13
                Case "Matricula"
                    .Campo = 14
            End Select

            ' Exclui deletes the stored criterion picked by Campo with TpPesq 0. The grid is then
            ' redrawn, and the editors are cleared so they no longer show the deleted entry.
            .TpPesq = 0
            .Exclui()

            Call sMostraGrid()

            cbCampo.ListIndex = -1
            cbCond1.ListIndex = -1
            txOpcao1.Text = ""
            cbCond2.ListIndex = -1
            txOpcao2.Text = ""
        End With
    End Sub
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' Status False ends the picklist without a choice, so only the cursor is restored.
        If Status = False Then
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        ' Indice tells which target the picklist was opened for: 0 fills txOpcao1, 1 fills
        ' txOpcao2, and 2 fills LblCodLote.
        Select Case Indice

            Case 0 'CAMPO 1

                ' Empresa and the coded fields take Retorno1. Filial, Lotação and Cargo take
                ' Retorno2. Fields without a case (5 to 8, 13, 14) leave the box untouched.
                Select Case iCampo
                    Case 0 'EMPRESA

                        txOpcao1.Text = PL1.Retorno1

                    Case 1 'FILIAL

                        txOpcao1.Text = PL1.Retorno2

                    Case 2 'LOTACAO

                        txOpcao1.Text = PL1.Retorno2

                    Case 3 'CARGO

                        txOpcao1.Text = PL1.Retorno2

                    Case 4 'TIPO PESSOA

                        txOpcao1.Text = PL1.Retorno1

                    Case 9 'GRAU DE INSTRUÇÃO

                        txOpcao1.Text = PL1.Retorno1

                    Case 10 'ESTADO CIVIL

                        txOpcao1.Text = PL1.Retorno1

                    Case 11 'TIPO DE CONTRATO

                        txOpcao1.Text = PL1.Retorno1

                    Case 12 'MOTIVO DO DESLIGAMENTO

                        txOpcao1.Text = PL1.Retorno1

                End Select

            Case 1 'CAMPO 2

                Select Case iCampo

                    Case 0 'EMPRESA

                        txOpcao2.Text = PL1.Retorno1

                    Case 1 'FILIAL

                        txOpcao2.Text = PL1.Retorno2

                    Case 2 'LOTACAO

                        txOpcao2.Text = PL1.Retorno2

                    Case 3 'CARGO

                        txOpcao2.Text = PL1.Retorno2

                    Case 4 'TIPO PESSOA

                        txOpcao2.Text = PL1.Retorno1

                    Case 9 'GRAU DE INSTRUÇÃO

                        txOpcao2.Text = PL1.Retorno1

                    Case 10 'ESTADO CIVIL

                        txOpcao2.Text = PL1.Retorno1

                    Case 11 'TIPO DE CONTRATO

                        txOpcao2.Text = PL1.Retorno1

                    Case 12 'MOTIVO DO DESLIGAMENTO

                        txOpcao2.Text = PL1.Retorno1

                End Select

            Case 2

                LblCodLote.Caption = PL1.Retorno1

        End Select

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        ' Picklist errors are reported under "Picklist", and the cursor is reset so it does not
        ' stay busy after the failure.
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub
End Class
