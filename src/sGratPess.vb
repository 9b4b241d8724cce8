''' <summary>
''' Dialog that collects a gratification table with its effective date, a gratification code and a
''' payroll rubric, filled mostly through the shared picklist PL1. Each picklist button sets PL1's
''' title, columns and query for its index and activates it. PL1_Change then writes the chosen row
''' into the text boxes for that same index. OK checks the three codes and sets P_CodRetorno to -1
''' before unloading, and Form_Unload copies the fields into the shared P_gps variables only in that
''' case, so callers read them after the form closes.
''' </summary>
Friend Class sGratPess
    Inherits VBLibrary.VB6Form

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        P_CodRetorno = 0
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click

        On Error Resume Next

        ' Fields are checked in order, and only the first blank one is reported; focus moves to
        ' that field's picklist button (or the table box) and the form stays open.
        If Trim(txCodTab.Text) = "" Then
            oErr.CR_Msg(13, vbCritical, "Crítica")
            txCodTab.SetFocus()
        ElseIf Trim(txCodGratif.Text) = "" Then
            oErr.CR_Msg(13, vbCritical, "Crítica")
            cmdPList(1).SetFocus()
        ElseIf Trim(txCodRub.Text) = "" Then
            oErr.CR_Msg(13, vbCritical, "Crítica")
            cmdPList(2).SetFocus()
        Else
            ' This must be set before Unload6, because Form_Unload reads it to decide whether to
            ' publish the fields.
            P_CodRetorno = -1
            VBLibrary.VB6Methods.Unload6(Me)
        End If

    End Sub

    ''' <summary>
    ''' Index 0 lists tables, 1 lists values within the chosen table and date, and 2 lists rubrics;
    ''' every literal doubles single quotes so a quote cannot end the string.
    ''' </summary>
    Private Sub cmdPlist_Click(ByRef Index As Short)

        Dim sSql As String = ""
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        CR77LibLogin.SetaConexao(PL1.DBConexao)
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLstPadrao
        PL1.Indice = Index

        Select Case Index
            Case 0
                PL1.Titulo = "Tabelas de Gratificações"
                PL1.Campo1 = "DISTINCT gtfCodTabela"
                PL1.Campo2 = "gtfDenominacao"
                PL1.Campo3 = "gtfDataVigencia"
                PL1.TituloCol3 = "Vigência"

                sSql = "GRATIFICACAO"
                sSql = sSql & " WHERE gtfCodEmpresa='" & Replace(P_EmpTabSalar, "'", "''") & "'"
                PL1.Sql = sSql
                PL1.SqlOrdCod = "ORDER BY gtfCodTabela ASC"

            Case 1
                PL1.Titulo = "Valores de Gratificações"
                PL1.Campo1 = "gvlCodGratificacao"
                PL1.Campo2 = "gvlDenominacao"
                PL1.Campo3 = "gvlValorGratificacao"
                PL1.TituloCol3 = "Valor"

                sSql = "GRATIF_VALOR"
                sSql = sSql & " WHERE gvlCodEmpresa='" & Replace(P_EmpTabSalar, "'", "''") & "'"
                sSql = sSql & " AND gvlCodTabela='" & Replace(txCodTab.Text, "'", "''") & "'"
                ' The date goes through CR_FormatData with the database class, so the value lookup
                ' only matches rows of the table and date picked at index 0.
                sSql = sSql & " AND gvlDataVigencia=" & oLib.CR_FormatData(txDtVig.Text, HSIS.BDClasse)
                PL1.Sql = sSql

            Case 2
                PL1.Titulo = "Rubricas"
                PL1.Campo1 = "rubCodigoRubrica"
                PL1.Campo2 = "rubDenominacao"

                sSql = "RUBRICA WHERE rubCodEmpresa='" & Replace(P_EmpRubrica, "'", "''") & "'"
                sSql = sSql & " AND (rubTipo='P' OR rubTipo='A')"
                sSql = sSql & " AND (rubHabilitada=0 OR rubHabilitada is null)"
                PL1.Sql = sSql
                PL1.SqlOrdCod = "ORDER BY rubCodigoRubrica ASC"
                PL1.SqlOrdAlfa = "ORDER BY rubDenominacao ASC"

        End Select
        PL1.Ativa()

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = (VisualBasic6_Support.Screen6.Height - Me.Height) / 2
        Me.Left = (VisualBasic6_Support.Screen6.Width - Me.Width) / 2

        txCodTab.Text = ""
        txDtVig.Text = ""
        txCodGratif.Text = ""
        txCodRub.Text = ""

    End Sub

    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload

        ' Mode 1 means the unload came from code, so closing the window any other way clears the
        ' return code and nothing is published.
        If UnloadMode <> 1 Then P_CodRetorno = 0

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload

        ' Value and rubric are converted to Double and Short here, so both boxes must hold numeric
        ' text when OK succeeds.
        If P_CodRetorno = -1 Then
            P_gpsCodTabGtf = txCodTab.Text
            P_gpsDtCompetencia = txDtVig.Text
            P_gpsCodGratif = txCodGratif.Text
            P_gtfDenomGratif = txDenom.Text
            P_gpsValor = CDbl(txValor.Text)
            P_gpsCodRub = CShort(txCodRub.Text)
        End If

    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' False means no row was chosen; only the hourglass set when the list opened is cleared.
        If Status = False Then
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0 ' Tabela de Gratificação
                txCodTab.Text = PL1.Retorno1
                txDtVig.Text = PL1.Retorno3
            Case 1 ' Código Gratificação
                txCodGratif.Text = PL1.Retorno1
                txDenom.Text = PL1.Retorno2
                txValor.Text = oLib.CR_fFormataValor(PL1.Retorno3)
            Case 2 ' Rubrica associada
                txCodRub.Text = PL1.Retorno1
        End Select
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub txCodTab_Change() Handles txCodTab.Change

        ' A new table makes the chosen gratification stale, so its code, name and value are
        ' cleared, and the value button is disabled while no table is given.
        txCodGratif.Text = ""
        txDenom.Text = ""
        txValor.Text = ""
        If txCodTab.Text = "" Then
            cmdPList(1).Enabled = False
        End If

    End Sub

    Private Sub txDtVig_Change() Handles txDtVig.Change

        ' The value list filters on this date, so its button is enabled only while a date is
        ' present.
        If txDtVig.Text = "" Then
            cmdPList(1).Enabled = False
        Else
            cmdPList(1).Enabled = True
        End If

    End Sub

End Class
