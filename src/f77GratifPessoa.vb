' Lets the user choose a gratification table, a gratification value within that table, and a
' payroll rubric, each through the shared picklist PL1, then returns the choices through
' module-level variables. Each picklist button sets PL1's table, columns and WHERE clause and
' opens it, and PL1_Change writes the returned columns into the text boxes. The table must be
' chosen first, because the value lookup filters on its code and validity date. Saving sets
' P_CodRetorno to -1, and Form_Unload copies the fields out only in that case.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class f77GratifPessoa
	Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_002, cmdPList_001, cmdPList_000})
        Me.ObjectIsInitializing = False
    End Sub
    
    ''' <summary>
    ''' Index picks the lookup: 0 tables, 1 values, 2 rubrics. The hourglass set here is reset in
    ''' PL1_Change or PL1_TrapError.
    ''' </summary>
    Private Sub cmdPlist_Click(ByRef Index As Short)
        Dim Condicao As String = ""
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        '-> Define as propriedades do PickList
        Me.PL1.DBClasse = HSIS.BDClasse
        SetaConexao(Me.PL1.DBConexao)
        Me.PL1.Tipo = 0
        ' Indice is handed back by PL1.Change, so PL1_Change knows which fields to fill.
        Me.PL1.Indice = Index
        Select Case Index
            Case 0 '-> Tabela de Gratificações
                Me.PL1.Titulo = "Tabelas de Gratificações"
                Me.PL1.Campo1 = "DISTINCT gtfCodTabela"
                Me.PL1.Campo2 = "gtfDenominacao"
                Me.PL1.Campo3 = "gtfDataVigencia"
                Me.PL1.TituloCol3 = "Vigência"
                Condicao = "GRATIFICACAO"

                ' Sql holds the table name plus the WHERE clause. Single quotes are doubled so an
                ' apostrophe in the value cannot end the SQL literal.
                Condicao = Condicao & " WHERE gtfCodEmpresa='" & Replace(P_EmpTabSalar, "'", "''") & "'"

                Me.PL1.Sql = Condicao
                Me.PL1.SqlOrdCod = "ORDER BY gtfCodTabela ASC"
            Case 1 '-> Valores de Gratificações
                Me.PL1.Titulo = "Valores de Gratificações"
                Me.PL1.Campo1 = "gvlCodGratificacao"
                Me.PL1.Campo2 = "gvlDenominacao"
                Me.PL1.Campo3 = "gvlValorGratificacao"
                Me.PL1.TituloCol3 = "Valor"
                Condicao = "GRATIF_VALOR"
                Condicao = Condicao & " WHERE gvlCodEmpresa='" & Replace(P_EmpTabSalar, "'", "''") & "'"
                ' Uses the table code and date filled in by the case 0 selection. The button is
                ' kept disabled while the date box is empty.
                Condicao = Condicao & " AND gvlCodTabela='" & Replace(Me.txCodTab.Text, "'", "''") & "'"
                Condicao = Condicao & " AND gvlDataVigencia=" & oLib.CR_FormatData(Me.txDtVig.Text, HSIS.BDClasse)

                Me.PL1.Sql = Condicao
            Case 2 '-> Rubricas
                Me.PL1.Titulo = "Rubricas"
                Me.PL1.Campo1 = "rubCodigoRubrica"
                Me.PL1.Campo2 = "rubDenominacao"

                Condicao = "RUBRICA WHERE rubCodEmpresa='" & Replace(P_EmpRubrica, "'", "''") & "'"
                ' Lists only rubrics of type P or A whose rubHabilitada flag is 0 or null.
                Condicao = Condicao & " AND (rubTipo='P' OR rubTipo='A')"
                Condicao = Condicao & " AND (rubHabilitada=0 OR rubHabilitada is null)"

                Me.PL1.Sql = Condicao
                Me.PL1.SqlOrdCod = "ORDER BY rubCodigoRubrica ASC"
                Me.PL1.SqlOrdAlfa = "ORDER BY rubDenominacao ASC"
        End Select
        Me.PL1.Ativa()
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo VAL_Err

        Dim Value As Short
        Select Case Button.Key

            Case "SAI"
                '-> Sai do Form sem retornar nada
                P_CodRetorno = 0
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI", "EDITA", "EXCLUI" 'Incluir

            Case "SALVA" 'Salvar o registro
                ' Checks run in order: table, gratification, rubric. On a failure, focus goes to
                ' the field or to the picklist button that fills it, and the form stays open.
                If Trim(txCodTab.Text) = "" Then
                    oErr.CR_Msg(13, 16, "Crítica")
                    txCodTab.SetFocus()
                    Exit Sub
                End If
                If Trim(txCodGratif.Text) = "" Then
                    oErr.CR_Msg(13, 16, "Crítica")
                    cmdPList(1).SetFocus()
                    Exit Sub
                End If
                If Trim(txCodRub.Text) = "" Then
                    oErr.CR_Msg(13, 16, "Crítica")
                    cmdPList(2).SetFocus()
                    Exit Sub
                End If
                ' -1 is True in VB, which Form_Unload tests with Not.
                P_CodRetorno = -1
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "CANCELA"
                P_CodRetorno = 0
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
        End Select
VAL_Exit:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Shows the error, then resumes at VAL_Exit so the mouse pointer is restored.
VAL_Err:
        Value = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume VAL_Exit
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        '-> Define a Icone
        Me.Icon = FMDI.Icon

        '-> Centraliza o Formulário
        CR_s76CenterForm(Me)

        Me.CRTBAR1.CR_MostraTitulo((HSIS.MostraTituloTBar))
        '-> Define as opcoes disponíveis para o usuario na barra
        Me.CRTBAR1.CR_SetBarra("0001100")

        ' Starts with empty selections, so nothing is carried over from a previous use of the
        ' form.
        Me.txCodTab.Text = ""
        Me.txDtVig.Text = ""
        Me.txCodGratif.Text = ""
        Me.txCodRub.Text = ""

    End Sub

    '-> Evento ocorre quando o form é descarregado
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' With 0 (exit or cancel), Not 0 is -1 and the form is released without output. With -1
        ' (save), Not -1 is 0 and the values are copied out.
        If Not P_CodRetorno Then
            sGratPess = Nothing
            Exit Sub
        End If
        P_gpsCodTabGtf = Me.txCodTab.Text
        P_gpsDtCompetencia = Me.txDtVig.Text
        P_gpsCodGratif = Me.txCodGratif.Text
        P_gtfDenomGratif = Me.txDenom.Text
        ' Numeric outputs are converted from the text boxes: the value as Double, the rubric code
        ' as Short.
        P_gpsValor = CDbl(Me.txValor.Text)
        P_gpsCodRub = CShort(Me.txCodRub.Text)

        '-> Na saída só libera o form
        sGratPess = Nothing
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' Status False means the picklist closed without a selection, so only the pointer is
        ' reset.
        If Status = False Then
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Select Case Indice
            Case 0 '-> Tabela de Gratificações
                ' A new table invalidates the gratification chosen earlier, so its code, name and
                ' value are cleared.
                Me.txCodTab.Text = Me.PL1.Retorno1
                Me.txDtVig.Text = Me.PL1.Retorno3
                Me.txCodGratif.Text = ""
                Me.txDenom.Text = ""
                Me.txValor.Text = ""
            Case 1 
                Me.txCodGratif.Text = Me.PL1.Retorno1
                Me.txDenom.Text = Me.PL1.Retorno2
                ' Retorno3 is the value column set in case 1, formatted for display.
                Me.txValor.Text = oLib.CR_fFormataValor((Me.PL1.Retorno3))
            Case 2 'Rubricas
                Me.txCodRub.Text = Me.PL1.Retorno1
        End Select
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Reports picklist failures and restores the pointer set when the lookup started.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub txCodTab_Change() Handles txCodTab.Change
        If Me.txCodTab.Text = "" Then
            ' Emptying the table code disables the value lookup, which needs that code.
            cmdPList(1).Enabled = False
        End If
    End Sub
    Private Sub txDtVig_Change() Handles txDtVig.Change
        ' Enables the value lookup only when a validity date is present.
        If Me.txDtVig.Text = "" Then
            cmdPList(1).Enabled = False
        Else
            cmdPList(1).Enabled = True
        End If
    End Sub

    Private Sub Label1_Click() Handles Label1.Click

    End Sub

    Private Sub Label2_Click() Handles Label2.Click

    End Sub

    Private Sub Label3_Click() Handles Label3.Click

    End Sub
End Class
