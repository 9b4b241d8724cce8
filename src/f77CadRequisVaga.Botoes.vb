' Handles the requisition form's setup, searching, lookups and process links. sMontaTela builds a
' 20-column grid header and fills the situation combos. cmdBusca_Click checks the optional date
' range before calling sCarregaGrade. cmdPLst_Click sets up the shared PL1 lookup for the chosen
' index and opens it. The CRMATR1–4 Resposta handlers copy each person lookup's result into its
' own form field. When not loading, the handlers and cbSituacao_Click set CRTBAR1 to the same bar
' string. The two process helpers link or unlink a requisition through oProcSelReqVaga and write
' an audit entry.
#Region "Option..."
Option Explicit On
#End Region
#Region "Imports..."
Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary.VB6Methods
Imports VBRUN = VBLibrary.VBRUN
#End Region
Partial Friend Class f77CadRequisVaga
    Inherits VBLibrary.VB6Form

#Region "Procedimentos Locais..."
    ''' <summary>
    ''' Builds row 0 of the grid as a header and puts the form's combos and labels in a blank state.
    ''' </summary>
    Private Sub sMontaTela()
        With grGrid
            ' The column count has to be set before any column up to 19 is selected below.
            .Cols = 20
            ' Text writes to the cell at the current Row and Col, so every header lands in row 0
            ' of whichever column was just chosen.
            .Row = 0
            .Col = 0
            ' Columns 0 through 18 all use the same alignment value; column 19 gets none.
            .FixedAlignment(0) = 4
            .ColWidth(0) = 2500
            .Text = "Requisição"
            '
            .Col = 1
            .FixedAlignment(1) = 4
            .ColWidth(1) = 1200
            .Text = "Data Inclusão"
            '
            .Col = 2
            .FixedAlignment(2) = 4
            .ColWidth(2) = 1800
            .Text = "Tipo Requisição"
            '
            .Col = 3
            .FixedAlignment(3) = 4
            .ColWidth(3) = 1800
            .Text = "Tipo Substituição"
            '
            .Col = 4
            .FixedAlignment(4) = 4
            .ColWidth(4) = 1200
            .Text = "Situação"
            '
            .Col = 5
            .FixedAlignment(5) = 4
            .ColWidth(5) = 1500
            .Text = "Previsto Quadro"
            '
            .Col = 6
            .FixedAlignment(6) = 4
            .ColWidth(6) = 1200
            .Text = "Nro.Vaga"
            '
            .Col = 7
            .FixedAlignment(7) = 4
            .ColWidth(7) = 1800
            .Text = "Origem Requisição"
            '
            .Col = 8
            .FixedAlignment(8) = 4
            .ColWidth(8) = 2500
            .Text = "Requisitante"
            '
            .Col = 9
            .FixedAlignment(9) = 4
            .ColWidth(9) = 2000
            .Text = "Filial"
            '
            .Col = 10
            .FixedAlignment(10) = 4
            .ColWidth(10) = 2000
            .Text = "Lotação"
            '
            .Col = 11
            .FixedAlignment(11) = 4
            .ColWidth(11) = 2000
            .Text = "Cargo"
            '
            .Col = 12
            .FixedAlignment(12) = 4
            .ColWidth(12) = 1200
            .Text = "Turno"
            '
            .Col = 13
            .FixedAlignment(13) = 4
            .ColWidth(13) = 1800
            .Text = "Tipo Salário"
            '
            .Col = 14
            .FixedAlignment(14) = 4
            .ColWidth(14) = 1500
            .Text = "Salário"
            '
            .Col = 15
            .FixedAlignment(15) = 4
            .ColWidth(15) = 2000
            .Text = "Horário"
            '
            .Col = 16
            .FixedAlignment(16) = 4
            .ColWidth(16) = 2500
            .Text = "Aprovador"
            '
            .Col = 17
            .FixedAlignment(17) = 4
            .ColWidth(17) = 1800
            .Text = "Data Ação Aprovador"
            '
            .Col = 18
            .FixedAlignment(18) = 4
            .ColWidth(18) = 3500
            .Text = "Processo Seletivo"
            '
            .Col = 19
            ' Zero width with an empty header keeps this last column out of sight while it still
            ' exists in the grid.
            .ColWidth(19) = 0
            .Text = ""
            '
        End With
        '
        cbSituacao.AddItem("Aberta", -1)
        cbSituacao.AddItem("Aprovada", -1)
        cbSituacao.AddItem("Em Seleção", -1)
        cbSituacao.AddItem("Preenchida", -1)
        cbSituacao.AddItem("Não Aprovada", -1)
        cbSituacao.AddItem("Cancelada", -1)
        cbSelSituacao.AddItem("Aberta", -1)
        cbSelSituacao.AddItem("Aprovada", -1)
        cbSelSituacao.AddItem("Em Seleção", -1)
        cbSelSituacao.AddItem("Preenchida", -1)
        cbSelSituacao.AddItem("Não Aprovada", -1)
        cbSelSituacao.AddItem("Cancelada", -1)
        cbSelSituacao.AddItem("Todos", -1)
        '
        lblNomeHorario.Caption = ""
        lblTipoSalario.Caption = ""
        lblProcessoSeletivo.Caption = ""
        '
        txNroVaga.Text = ""
        lblFilial.Caption = ""
        lblLotacao.Caption = ""
        lblCargo.Caption = ""
        lblTipoPessoa.Caption = ""
        lblDataAprovacao.Caption = ""
        lblDataVaga.Caption = ""
        '
        txTpContr.Text = ""
        ' These labels are cast to a WinForms Label and cleared through Text, unlike the labels
        ' above, which use Caption.
        CType(lblTpContr, Windows.Forms.Label).Text = ""
        '
        txMotivoContr.Text = ""
        CType(lblMotivoContr, Windows.Forms.Label).Text = ""
        '
        txCdReceb.Text = ""
        CType(lblCdReceb, Windows.Forms.Label).Text = ""
        '
        txBancoPagto.Text = ""
        CType(lblBanco, Windows.Forms.Label).Text = ""
    End Sub
#End Region

#Region "Eventos dos Campos..."
    ''' <summary>
    ''' The fLoading check stops changes made while data is being loaded from setting the toolbar to
    ''' its save state.
    ''' </summary>
    Private Sub cbSituacao_Click() Handles cbSituacao.Click
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122") ' GRAVAR
        End If
    End Sub
#End Region

#Region "Procedimentos dos Botões..."
    ''' <summary>
    ''' Both dates are optional but must be given together. Each must parse as a date, and the start
    ''' may not be after the end. Message 22 covers a bad or missing date; 238 covers a reversed
    ''' range. Each failure puts focus on the field at fault and leaves without searching.
    ''' </summary>
    Private Sub cmdBusca_Click() Handles cmdBusca.Click
        If CR77Lib.oModObj.GetTextBoxValue(mskDataIni(0)) <> "" Then
            If Not VB6.IsDate6(mskDataIni(0).FormattedText) Then
                Call CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                mskDataIni(0).SetFocus()
                Exit Sub
            End If
        End If
        '
        If CR77Lib.oModObj.GetTextBoxValue(mskDataFim(0)) <> "" Then
            If Not VB6.IsDate6(mskDataFim(0).FormattedText) Then
                Call CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                mskDataFim(0).SetFocus()
                Exit Sub
            End If
        End If
        '
        If (CR77Lib.oModObj.GetTextBoxValue(mskDataIni(0)) <> "" And CR77Lib.oModObj.GetTextBoxValue(mskDataFim(0)) = "") Then
            Call CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
            mskDataFim(0).SetFocus()
            Exit Sub
        End If
        '
        If (CR77Lib.oModObj.GetTextBoxValue(mskDataIni(0)) = "" And CR77Lib.oModObj.GetTextBoxValue(mskDataFim(0)) <> "") Then
            Call CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
            mskDataIni(0).SetFocus()
            Exit Sub
        End If
        '
        If (CR77Lib.oModObj.GetTextBoxValue(mskDataIni(0)) <> "" Or CR77Lib.oModObj.GetTextBoxValue(mskDataFim(0)) <> "") Then
            ' Example: start 10/05, end 01/05 gives a day difference of -9, so message 238 shows.
            ' Equal dates give 0 and are accepted.
            If VBLibrary.VB6VariantMethods.DateDiff6("d", mskDataIni(0).FormattedText, mskDataFim(0).FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                Call CR77Lib.oErr.CR_Msg(238, 16, "Crítica")
                mskDataIni(0).SetFocus()
                Exit Sub
            End If
        End If
        '
        Call sCarregaGrade()

    End Sub
#End Region

    ''' <summary>
    ''' Index picks which lookup PL1 shows. The database class, connection and index are set first,
    ''' for every index, and then the branch fills in title, columns and query. Properties a branch
    ''' does not set keep whatever value PL1 already holds. Index 1 has no branch.
    ''' </summary>
    Private Sub cmdPLst_Click(ByRef Index As Short)
        Dim sSql As String
        Dim sSqlResp As String

        sSql = ""
        sSqlResp = ""

        ' The hourglass is set here and is not reset in this method.
        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        Call CR77LibLogin.SetaConexao(PL1.DBConexao)

        PL1.Indice = Index


        Select Case Index

            ' Tipo 0 branches pass a table plus a WHERE clause with column fields and ORDER BY
            ' clauses. Tipo 1 branches pass only a code in Sql.
            Case 0 'Vagas
                PL1.Tipo = 0
                PL1.Titulo = "Vagas"
                PL1.TituloCol1 = "Vaga"
                PL1.TituloCol2 = "Data Criação"
                PL1.Campo1 = "NroVaga"
                PL1.Campo2 = "DataCriacao"
                ' Single quotes in the company code are doubled so it stays a valid SQL literal.
                ' Only vacancies with Desabilitada=0, Situacao=1 and Ocupada=0 are listed.
                sSql = "CES_QL_VAGA WHERE CodEmpresa='" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "' AND " + _
                    "Desabilitada=0 AND Situacao=1 AND Ocupada=0"
                ' For these two custom IDs, a restriction on NroFilial and CodLotacao is appended.
                ' Anything from "AND (PESTIPOPESSOA" onward is cut off first, so only the text
                ' before that marker is added.
                If CR77LibLogin.HSIS.CustomID = "CST0226" Or CR77LibLogin.HSIS.CustomID = "DMS0000" Then
                    sSqlResp = CR77Lib.CR_GetSqlAplRestricao(CR77LibLogin.HSIS.CodEmpresa, "NroFilial", "CodLotacao", CR77Lib.oModObj.CR_TipoRestricao)
                    If InStr(sSqlResp, "AND (PESTIPOPESSOA") > 0 Then
                        sSqlResp = VB.Left(sSqlResp, InStr(sSqlResp, "AND (PESTIPOPESSOA") - 1)
                    End If
                    sSql = sSql & sSqlResp
                End If
                PL1.Sql = sSql
                PL1.SqlOrdCod = "ORDER BY NroVaga ASC"
                ' Alphabetical ordering is left empty for vacancies; only the code ordering is
                ' given.
                PL1.SqlOrdAlfa = ""

            Case 2 'Tipos de Salário
                PL1.Tipo = 1
                PL1.Titulo = "Tipos de Salário"
                PL1.Sql = "TIPOSAL"

            Case 3 'Cargos
                PL1.Tipo = 0
                PL1.Titulo = "Cargos"
                PL1.Campo1 = "CodCargo"
                PL1.Campo2 = "Denominacao"
                ' Cargos are filtered by P_EmpCargo rather than the session company code.
                PL1.Sql = "CES_CARGO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND Habilitado=0"
                ' Numeric cargo codes are ordered as numbers, with the cast syntax chosen by
                ' database class: 0 uses Val, 1 and any unlisted class use TO_NUMBER, and 2–4 use
                ' Cast as int. Text ordering would put "10" before "9"; the cast puts 9 first.
                If CR77Lib.oModObj.CR_f76CodCargoNumerico() Then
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
                PL1.Tipo = 0
                PL1.Titulo = "Horários"
                PL1.Campo1 = "CodHorario"
                PL1.Campo2 = "Descricao"
                ' A null Habilitado counts as enabled here, and no alphabetical ordering is set.
                PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpHorar, "'", "''") & "' AND (Habilitado = 0 OR Habilitado Is Null)"

                PL1.SqlOrdCod = "ORDER BY  CodHorario ASC"

            Case 5 'Processos Seletivos Abertos
                PL1.Tipo = 0
                PL1.Titulo = "Processos Seletivos Abertos"
                PL1.Campo1 = "pslCodProcSeletivo"
                PL1.Campo2 = "pslDenominacao"
                ' A third column shows the start date; only processes with pslStatus = 0 are
                ' listed.
                PL1.Campo3 = "pslDataInicio"
                PL1.TituloCol3 = "Data Início"
                PL1.Sql = "RES_PROC_SELETIVO WHERE pslCodEmpresa = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "' AND  pslStatus = 0"
                PL1.SqlOrdCod = "ORDER BY pslCodProcSeletivo ASC"
                PL1.SqlOrdAlfa = "ORDER BY pslDenominacao ASC"

            Case 6 'Tipo de Contrato
                PL1.Tipo = 1
                PL1.Sql = "TIPCONTR"
                PL1.Titulo = "Tipos de Contrato"

            Case 7 'Motivos de Contrato
                PL1.Tipo = 1
                PL1.Sql = "MOTCONTR"
                PL1.Titulo = "Motivos de Contrato"


            Case 8 'Códigos de Recebimento
                PL1.Tipo = 1
                PL1.Sql = "CODRECEB"
                PL1.Titulo = "Códigos de Recebimento"

            Case 9 'Bancos
                PL1.Tipo = 0 'Objeto
                PL1.Titulo = "Bancos"
                ' The bank lookup fills four columns but sets no title for the first.
                PL1.Campo1 = "bcoCodBancoAgencia"
                PL1.TituloCol2 = "Banco"
                PL1.Campo2 = "bcoNomeBanco"
                PL1.TituloCol3 = "Nro.Agência"
                PL1.Campo3 = "bcoNroAgenciaDigito"
                PL1.TituloCol4 = "Nome Agência"
                PL1.Campo4 = "bcoNomeAgencia"
                PL1.Sql = "BANCO_AGENCIA WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY bcoCodBancoAgencia ASC"
                PL1.SqlOrdAlfa = "ORDER BY bcoNomeBanco ASC"

            Case 10 'Sindicatos
                PL1.Tipo = 0 'Objeto
                PL1.Titulo = "Sindicatos"
                PL1.Campo1 = "sinCodSindicato"
                PL1.Campo2 = "sinNomeSindicato"
                PL1.Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY sinCodSindicato ASC"
                PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"

        End Select
        '
        PL1.Ativa()

    End Sub

    ''' <summary>
    ''' All four CRMATR error handlers send the error to CR_ExibeErros with the same value 16; the
    ''' returned value is not used.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim Resp As Short
        Resp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' DoEvents lets pending UI messages run first. On success the requisitant's person code is
    ''' stored, and the save state is set unless loading. On failure the code goes back to 0,
    ''' MATRIC.Candidato is set to 0, the lookup is started again on CRMATR1 and the pointer is
    ''' restored.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        Dim Resp As Short

        VB6.DoEvents6()

        If Status Then 'SUCESSO
            lCodPessoaRequisitante = CRMATR1.CR_oCodPessoa
            If Not fLoading Then
                If Not fLoading Then
                    CRTBAR1.CR_SetBarra("2221122")
                End If
            End If
        Else 'INSUCESSO
            lCodPessoaRequisitante = 0
            CRLibMatric.MATRIC.Candidato = 0
            Resp = CRLibMatric.CR_fStartMATRIC(CRMATR1)
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    Private Sub CRMATR2_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR2.Erro
        Dim Resp As Short
        Resp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' Same pattern as CRMATR1_Resposta, storing the code in lCodPessoaSubstituido and restarting
    ''' CRMATR2 on failure.
    ''' </summary>
    Private Sub CRMATR2_Resposta(ByVal Status As Boolean) Handles CRMATR2.Resposta
        Dim Resp As Short

        VB6.DoEvents6()

        If Status Then 'SUCESSO
            lCodPessoaSubstituido = CRMATR2.CR_oCodPessoa
            If Not fLoading Then
                If Not fLoading Then
                    CRTBAR1.CR_SetBarra("2221122")
                End If
            End If
        Else 'INSUCESSO
            lCodPessoaSubstituido = 0
            CRLibMatric.MATRIC.Candidato = 0
            Resp = CRLibMatric.CR_fStartMATRIC(CRMATR2)
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    Private Sub CRMATR3_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR3.Erro
        Dim Resp As Short
        Resp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' Same pattern, storing the approver's code in lCodPessoaAprovador and restarting CRMATR3 on
    ''' failure.
    ''' </summary>
    Private Sub CRMATR3_Resposta(ByVal Status As Boolean) Handles CRMATR3.Resposta
        Dim Resp As Short
        '
        VB6.DoEvents6()
        '
        If Status Then 'SUCESSO
            lCodPessoaAprovador = CRMATR3.CR_oCodPessoa
            If Not fLoading Then
                If Not fLoading Then
                    CRTBAR1.CR_SetBarra("2221122")
                End If
            End If
        Else 'INSUCESSO
            lCodPessoaAprovador = 0
            CRLibMatric.MATRIC.Candidato = 0
            Resp = CRLibMatric.CR_fStartMATRIC(CRMATR3)
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub

    Private Sub CRMATR4_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR4.Erro
        Dim Resp As Short
        Resp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' Same pattern for lCodPessoaRequisitado, except that Candidato is set to 1, not 0, before
    ''' CRMATR4 restarts.
    ''' </summary>
    Private Sub CRMATR4_Resposta(ByVal Status As Boolean) Handles CRMATR4.Resposta
        Dim Resp As Short

        VB6.DoEvents6()

        If Status Then 'SUCESSO
            lCodPessoaRequisitado = CRMATR4.CR_oCodPessoa
            If Not fLoading Then
                If Not fLoading Then
                    CRTBAR1.CR_SetBarra("2221122")
                End If
            End If
        Else 'INSUCESSO
            lCodPessoaRequisitado = 0
            CRLibMatric.MATRIC.Candidato = 1
            Resp = CRLibMatric.CR_fStartMATRIC(CRMATR4)
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

#Region " Processo Seletivo "
    ''' <summary>
    ''' Deletes the link between mCodProcesso and the requisition number typed on the form. CInt
    ''' fails on empty or non-numeric text and jumps to TrataErro, so neither the delete nor the
    ''' audit entry happens.
    ''' </summary>
    Private Sub sRemoveProcSel()
        On Error GoTo TrataErro

        With oProcSelReqVaga
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodProcSeletivo = mCodProcesso
            .NroRequisicao = CInt(Me.txCodRequisicao.Text)
            .Exclui()
        End With


        ' The audit entry is written only after Exclui returns without error.
        CR77Lib.oAudit.CR_Registra("Requisição Vinculada/Exclui/Processo: " + mCodProcesso + "/Requisição: " + Me.txCodRequisicao.Text)

' Both the normal and the error path end here, so the pointer is reset either way.
TrataFim:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
TrataErro:
        CR77Lib.CR_s77ExibeMsg(Err(), "Operação")
        Resume TrataFim
    End Sub

    ''' <summary>
    ''' Links the requisition in RequiVaga to its selection process. Appending "" turns a null field
    ''' into a string before use. BuscaChave guards against a duplicate, so Salva(1) runs only when
    ''' no link exists yet.
    ''' </summary>
    Private Sub sVincProcSel(ByVal RequiVaga As o77RequisVaga)
        On Error GoTo TrataErro

        With oProcSelReqVaga
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodProcSeletivo = RequiVaga.CodProcSeletivo & ""
            .NroRequisicao = CInt(RequiVaga.NroRequisicao & "")
            If Not oProcSelReqVaga.BuscaChave() Then
                oProcSelReqVaga.Salva(1)
            End If
        End With

        ' The audit entry is written whether a new link was saved or one already existed.
        CR77Lib.oAudit.CR_Registra("oCadRequisVaga/Inclui/Processo: " + RequiVaga.CodProcSeletivo + "/Requis.: " + CStr(RequiVaga.NroRequisicao))

TrataFim:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Any error, including a failing CInt on an empty requisition number, shows a message and skips
' the audit.
TrataErro:
        CR77Lib.CR_s77ExibeMsg(Err(), "Operação")

        Resume TrataFim
    End Sub
#End Region

End Class
