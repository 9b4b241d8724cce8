' Builds and prints occupational health certificates from pre-registration and medical exam
' records chosen by the form's filters. The print button checks both date ranges and the exam
' type, counts the matching rows, and then reuses the same query to walk each person. For each
' person it runs the risk-map lookups held in oSauMpRsc and writes one row per risk through
' GravaReg into oSauASO. It then passes the header formulas to Report1 and runs the report.
' Form_Load must bind every helper object to the connection before any of this runs, and the
' picklist handlers copy the chosen codes into the filter boxes.
Option Strict Off
Option Explicit On
Imports VBLibrary

Partial Friend Class s_ImpASO
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Used as the rldCodIdent filter when sCarregaRelDocUsu loads the user report/document list.
    ''' </summary>
    Dim semdCodIdent As String = ""
    Dim semdCodRelat As String = ""
    ''' <summary>
    ''' Holds the rldCodDetal codes filled by sCarregaRelDocUsu from index 1 upward.
    ''' </summary>
    Dim vtRelDocUsu() As String

    ''' <summary>
    ''' Writes the per-person certificate rows; GravaReg fills and saves it for each risk found.
    ''' </summary>
    Dim oSauASO As oSauASO = New oSauASO
    Dim oSauLtCrg As oSauLotacCargo = New oSauLotacCargo
    ''' <summary>
    ''' Risk-map cursor; cmdImprime_Click sets its company, branch, lotação and cargo keys before
    ''' each MontaSet, and GravaReg reads the current risk from it.
    ''' </summary>
    Dim oSauMpRsc As oSauMapRisco = New oSauMapRisco
    Private oExMedAdm As oExMedAdm = New oExMedAdm

    Private Sub cmdImprime_Click() Handles cmdImprime.Click

        Dim colReg As New Stack(Of Integer)

        Dim fPerCarga As Single
        Dim dIniPrd As Object
        Dim dFimPrd As Object
        Dim sSqlPrinc As String = ""
        Dim sSqlSolic As String = ""
        Dim sSqlPreCad As String = ""
        Dim sCodCargo As String = ""
        Dim iNroPeriodos As String = ""
        Dim sMascEdicao As String = ""
        Dim sIdentidade As String = ""


        Dim iCont As Short
        Dim iNroNvsQbr, iNroPos, iY, iTPla, iX, iEmpreg, iT_Cargo As Short
        Dim nPosic() As Short

        Dim sMsg As String = ""
        Dim iQtdReg As Integer
        Dim iContFunc, iTpReg As Short

        Dim rs As ADODB.Recordset

        ' Each date range is all-or-nothing: if only one end is a valid date, or a field has text
        ' that is not a date, focus goes to that field and nothing is printed.
        If Not IsDate(txeDataInicio.FormattedText) And IsDate(txeDataFinal.FormattedText) Then
            oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataInicio.SetFocus()
            Exit Sub

        ElseIf IsDate(txeDataInicio.FormattedText) And Not IsDate(txeDataFinal.FormattedText) Then
            oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataFinal.SetFocus()
            Exit Sub

        ElseIf txeDataInicio.Text <> "" And Not IsDate(txeDataInicio.FormattedText) Then
            oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataInicio.SetFocus()
            Exit Sub
        ElseIf txeDataFinal.Text <> "" And Not IsDate(txeDataFinal.FormattedText) Then
            oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataFinal.SetFocus()
            Exit Sub
        End If

        If IsDate(txeDataInicio.FormattedText) Then
            ' DateDiff counts days from start to end, so an end three days before the start gives
            ' -3 and the request is rejected. The end date is already known to be valid here.
            If DateDiff(DateInterval.Day, CDate(txeDataInicio.FormattedText), CDate(txeDataFinal.FormattedText)) < 0 Then
                oErr.CR_Msg(238, vbCritical, "Crítica")
                txeDataInicio.SetFocus()
                Exit Sub
            End If
        End If

        If Not IsDate(txDtExmIni.FormattedText) And IsDate(txDtExmFim.FormattedText) Then
            oErr.CR_Msg(22, vbInformation, "Crítica")
            txDtExmIni.SetFocus()
            Exit Sub

        ElseIf IsDate(txDtExmIni.FormattedText) And Not IsDate(txDtExmFim.FormattedText) Then
            oErr.CR_Msg(22, vbInformation, "Crítica")
            txDtExmFim.SetFocus()
            Exit Sub

        ElseIf txDtExmIni.Text <> "" And Not IsDate(txDtExmIni.FormattedText) Then
            oErr.CR_Msg(22, vbInformation, "Crítica")
            txDtExmIni.SetFocus()
            Exit Sub
        ElseIf txDtExmFim.Text <> "" And Not IsDate(txDtExmFim.FormattedText) Then
            oErr.CR_Msg(22, vbInformation, "Crítica")
            txDtExmFim.SetFocus()
            Exit Sub
        End If

        If IsDate(txDtExmIni.FormattedText) Then
            If DateDiff(DateInterval.Day, CDate(txDtExmIni.FormattedText), CDate(txDtExmFim.FormattedText)) < 0 Then
                oErr.CR_Msg(238, vbCritical, "Crítica")
                txDtExmIni.SetFocus()
                Exit Sub
            End If
        End If

        ' Form_Load leaves the combo at -1, so the user must choose an exam type; its text becomes
        ' the TipoExmOcup report formula.
        If cbTpExame.ListIndex = -1 Then
            MsgBox("Tipo de exame deve ser selecionado", MsgBoxStyle.Critical)
            Exit Sub
        End If

        On Error GoTo Trata_Erro

        MousePointer = VBRUN.MousePointerConstants.vbDefault

        ' A result above zero from the mask lookup stops the print before any table is changed.
        If oModObj.CR_fGetMascEdicao(13, "global", sMascEdicao, sIdentidade) > 0 Then
            oErr.CR_Msg(34, vbCritical, "Crítica")
            Exit Sub
        End If

        ''''''''''''''''''
        'Abre o cursor do Prontuário, para selecionar os Periodos a Emitirem
        iNroNvsQbr = oModObj.CR_f76LotacaoNroQuebras()
        ' Zero levels means there is no lotação structure to truncate codes with, so the prefix
        ' loop below cannot run.
        If iNroNvsQbr = 0 Then
            oErr.CR_Msg(606, vbCritical, "Crítica")
            GoTo Termina_Programa
        End If

        ' The level lengths are stored in reverse order. With 3 levels, nPosic(1) gets the value
        ' for level 3, nPosic(2) the value for level 2 and nPosic(3) the value for level 1. Slot 0
        ' is never used.
        ReDim nPosic(iNroNvsQbr)

        For iY = 1 To iNroNvsQbr
            nPosic(iY) = oModObj.CR_f76LotacaoNroPosicoes(iNroNvsQbr - iY + 1)
        Next iY

        ' Empties SAU_ASO without a filter before any rows are generated for this run.
        Call HSIS.BDConexao.Execute("DELETE FROM SAU_ASO")

        Call CR_fSetProgresso("Emissão Atestado Saúde Ocupacional...", 0, "Inicializando... ")

        ' The count query and the row query share one WHERE clause; the prefix "Select count(*) AS
        ' C" is exactly 20 characters so it can be swapped out later.
        sSqlPrinc = "Select count(*) AS C"
        sSqlPrinc = sSqlPrinc & " FROM PRE_CADASTRO_ADM, EXAME_MEDICO_PESSOA_ADM"

        sSqlPrinc = sSqlPrinc & " WHERE "
        sSqlPrinc = sSqlPrinc & " prcCodPrecad = epaCodPrecad"

        'Filtros do Pré-Cadastro
        '-----------------------------------------------------------------------
        If txLote.Text <> "" Then sSqlPrinc = sSqlPrinc & " AND prcCodLote ='" & Replace(txLote.Text, "'", "''") & "'"
        ' Text filters double single quotes before being embedded; branch and registration use
        ' Val, so non-numeric text becomes 0.
        If txEmp.Text <> "" Then sSqlPrinc = sSqlPrinc & " AND prcCodEmpresa ='" & Replace(txEmp.Text, "'", "''") & "'"
        If txFil.Text <> "" Then sSqlPrinc = sSqlPrinc & " AND prcNroFilial =" & Val(txFil.Text)
        If txTpPess.Text <> "" Then sSqlPrinc = sSqlPrinc & " AND prcTipoPessoa ='" & Replace(txTpPess.Text, "'", "''") & "'"
        If txMatric.Text <> "" Then sSqlPrinc = sSqlPrinc & " AND prcCodPrecad =" & Val(txMatric.Text)

        ' Only the start box is tested, because the validation above makes sure the end box is
        ' also valid whenever the start is filled.
        If txeDataInicio.Text <> "" Then
            dIniPrd = txeDataInicio.FormattedText
            dFimPrd = txeDataFinal.FormattedText
            sSqlPrinc = sSqlPrinc & " and ( prcDtInicioContrato >= " & oLib.CR_FormatData(dIniPrd, HSIS.BDClasse)
            sSqlPrinc = sSqlPrinc & " and   prcDtInicioContrato <= " & oLib.CR_FormatData(dFimPrd, HSIS.BDClasse) & " )"
        End If


        'Filtros do Exame Medico
        '-----------------------------------------------------------------------
        If txCodExameMedico.Text <> "" Then sSqlPrinc = sSqlPrinc & " AND epaCodExameMedico ='" & Replace(txCodExameMedico.Text, "'", "''") & "'"

        If txDtExmIni.Text <> "" Then
            dIniPrd = txDtExmIni.FormattedText
            dFimPrd = txDtExmFim.FormattedText
            sSqlPrinc = sSqlPrinc & " AND ( epaDataExame >= " & oLib.CR_FormatData(dIniPrd, HSIS.BDClasse)
            sSqlPrinc = sSqlPrinc & " AND   epaDataExame <= " & oLib.CR_FormatData(dFimPrd, HSIS.BDClasse) & " )"
        End If


        rs = HSIS.BDConexao.Execute(sSqlPrinc)
        ' The field lookup ignores case, so "c" reads the alias C.
        iQtdReg = rs("c").Value
        If iQtdReg = 0 Then
            MsgBox("Não há atestados a serem impressos com estes parametros!", MsgBoxStyle.Information)
            GoTo Termina_Programa
        End If

        ' Progress step per person: 40 matching rows give 2.5, so the bar reaches 100 on the 40th
        ' row.
        fPerCarga = 100 / iQtdReg


        'Cursor do Pré-Cadastro
        '-----------------------------------------------------------------------
        iContFunc = 0
        rs.Close()
        ' Mid from position 21 drops "Select count(*) AS C" and keeps " FROM ...", which gives
        ' "Select *  FROM ..." with the same filters.
        sSqlPrinc = "Select * " & Mid(sSqlPrinc, 21)
        rs = HSIS.BDConexao.Execute(sSqlPrinc)
        While Not rs.EOF()

            ' A null cargo becomes an empty string, so the cargo pass of the loop below looks up
            ' an empty cargo code.
            If Not IsDBNull(rs("prcCodCargo").Value) Then
                sCodCargo = rs("prcCodCargo").Value
            Else
                sCodCargo = ""
            End If

            ' iTPla stays 0 until at least one risk row is written for this person; the check
            ' after the loops depends on that.
            iTpReg = 0
            iTPla = 0

            With oSauMpRsc
                .CodEmpresa = P_EmpLotac

                ' Two branch passes (the person's own branch, then branch 0), one pass per lotação
                ' level, and two cargo passes. With 3 levels that makes 12 MontaSet lookups per
                ' person.
                For iEmpreg = 1 To 2

                    .NroFilial = IIf(iEmpreg = 1, rs("prcNroFilial").Value, 0)

                    For iX = 1 To iNroNvsQbr

                        ' Each pass truncates the person's lotação code to the length in
                        ' nPosic(iX), so the whole code and each shorter prefix are searched.
                        .CodLotacao = Strings.Left(rs("prcCodLotacao").Value, nPosic(iX))
                        ' Buscar a Hierarquia completa para saber qual é o Gestor

                        For iT_Cargo = 1 To 2

                            .CodCargo = IIf(iT_Cargo = 1, sCodCargo, "0")  '0 usado para buscar o mapa de risco
                            .TotalSet = False

                            .ExclExRsc = 1 'Exclui os riscos que não serão acompanhados no ASO

                            'Monta o Set de Picklist
                            .MontaSet(P_EmpLotac, P_EmpExMed)

                            ' Retorno 0 means the set has a current row; LeProximo advances it
                            ' until Retorno changes.
                            While .Retorno = 0

                                ' Risks flagged as eliminated produce no row and leave iTPla
                                ' unchanged.
                                If .GerRiscoEliminado = 1 Then
                                    'ignorar eliminados
                                Else
                                    iTPla = 2
                                    GravaReg(rs, iContFunc, iTPla)
                                End If

                                .LeProximo()
                                VB6Methods.DoEvents6()
                            End While 'oSauMpRsc.Retorno = 0

                        Next iT_Cargo 'Cargo Funcao
                        VB6Methods.DoEvents6()
                    Next iX 'Lotacao
                    VB6Methods.DoEvents6()
                Next iEmpreg
            End With 'oSauMapRisco

            ' If no lookup produced a row, one row with risk group 0 and risk 0 is written so the
            ' person still gets a certificate. GravaReg then leaves the risk name empty.
            If iTPla <> 2 Then
                oSauMpRsc.CodGrupoRisco = 0
                oSauMpRsc.CodRisco = 0
                iTPla = 2
                GravaReg(rs, iContFunc, iTPla)
            End If

            ' iCont starts at 0 and counts processed people for the progress value.
            iCont = iCont + 1
            Call CR_fSetProgresso("Emissão Atestado Saúde Ocupacional...", 1, "Processando...", "", iCont * fPerCarga)
            rs.MoveNext()
            VB6Methods.DoEvents6()
        End While

        Call CR_sResetProgresso()

        '////////////// Monta mascara de preenchimento do cartão RG
        For iX = 1 To 30
            Select Case Mid(sMascEdicao, iX, 1)
                Case " "
                    Exit For
                Case "@"
                    sIdentidade = sIdentidade & "X"
                Case "\"
                Case Else
                    sIdentidade = sIdentidade & Mid(sMascEdicao, iX, 1)
            End Select
        Next iX

        ' -------------------------
        ' Imprimir o Relat. ProntUsu.

        Report1.SubreportToChange = ""
        Call Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
        ' Formula values are wrapped in single quotes. Empty optional fields are sent as one space
        ' and embedded quotes are doubled.
        Call Report1.SetFormula("TipoExmOcup= '" & cbTpExame.Text & "'", 0)
        Call Report1.SetFormula("MaskImpIdentidade= '" & sIdentidade & "'", 1) 'Máscara de identidade.
        Call Report1.SetFormula("MEDICO= '" & IIf(txMedico.Text = "", " ", Replace(txMedico.Text, "'", "''")) & "'", 2)
        Call Report1.SetFormula("CRMMTB= '" & IIf(txCRMMTB.Text = "", " ", Replace(txCRMMTB.Text, "'", "''")) & "'", 3)
        Call Report1.SetFormula("IDENTIFICACAO= '" & IIf(txIdentif.Text = "", " ", Replace(txIdentif.Text, "'", "''")) & "'", 4) 'Identificação da Empresa

        Report1.ReportFileName = CR_f76MontaNomeExterno("ropaso") '2 - copiado do ropass1
        ' Action(1) returns False on failure, and the report's own error code and message are then
        ' shown.
        If Not Report1.Action(1) Then
            Call oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro)
        End If

' Both labels mark the shared exit: the success path, early exits and the error handler all end
' here to close the recordset and reset the pointer.
TermInacia:
Termina_Programa:
        If Not rs Is Nothing Then
            If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
        End If
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' After logging, the progress display is reset and control goes to TermInacia, which closes the
' recordset and resets the pointer.
Trata_Erro:
        Call oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Emissão Ficha Avaliação")
        Call CR_sResetProgresso()
        Resume TermInacia
        Exit Sub

Erros_Especificos:
        ' Maps picklist-related error numbers to catalogued print messages; any other number goes
        ' to the generic handler.
        Select Case Err.Number
            Case 20504 'Preencha alguns Campos na Ficha do Pre-Cadastro para Excluir o Risco.
                Call oErr.CR_Msg(218, vbCritical, "Impressão")
            Case 20506 'Não existem funções a serem impressas!
                Call oErr.CR_Msg(216, vbCritical, "Impressão")
            Case 20510 'Não existem riscos a serem impressos!
                Call oErr.CR_Msg(217, vbCritical, "Impressão")
            Case 20515 'Tipo de Estrutura Física não foi encontrada para a sua Empresa. O Módulo ignorou esta Estrutura.
                Call oErr.CR_Msg(219, vbCritical, "Impressão")
            Case Else
                Call oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Impressão")
        End Select

        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Call CR_sResetProgresso()
        Exit Sub

        Resume


    End Sub

    ''' <summary>
    ''' Fills oSauASO from the current person/exam row and saves it only if BuscaChave finds no
    ''' matching record, so repeated lookups that return the same risk do not create duplicate rows.
    ''' Type 1 takes the function from oSauLtCrg, type 2 takes the risk from oSauMpRsc, and
    ''' cmdImprime_Click only passes 2. iNroReg is a ByRef counter increased for each call, while
    ''' NroReg itself is stored as 0.
    ''' </summary>
    Private Sub GravaReg(ByVal dset As ADODB.Recordset, ByRef iNroReg As Short, ByVal iTpReg As Short)

        With oSauASO
            .CodEmpresa = dset("prcCodEmpresa").Value
            .CodPessoa = dset("prccodprecad").Value
            .CodExameMedico = dset("epaCodExameMedico").Value
            .DataExame = dset("epaDataExame").Value

            iNroReg = iNroReg + 1
            .NroReg = 0

            .TipoReg = iTpReg

            ' Every function, risk and complementary-exam field is reset first, so values from the
            ' previous person's row never carry over.
            .Tipo1 = 0 'Funções
            .CodFuncao = 0
            .DenomFuncao = ""

            .Tipo2 = 0 'Riscos
            .CodGrupoRisco = 0
            .CodRisco = 0
            .DenomRisco = ""

            'O Risco pode ter o Compl. de Exame
            .Tipo3 = 0
            .CodExameMedicoCompl = "0"
            .DenomExame = ""
            .DataExameCompl = ""

            If iTpReg = 1 Then
                .Tipo1 = 1
                .CodFuncao = oSauLtCrg.CodFuncao
                .DenomFuncao = oSauLtCrg.DenominacaoFuncao

            ElseIf iTpReg = 2 Then
                .Tipo2 = 1

                .CodGrupoRisco = oSauMpRsc.CodGrupoRisco
                .CodRisco = oSauMpRsc.CodRisco

                ' Group 0 with risk 0 is the placeholder row written for people with no risks, so
                ' it gets no name.
                If .CodGrupoRisco = 0 And .CodRisco = 0 Then
                    .DenomRisco = ""
                Else
                    .DenomRisco = oSauMpRsc.DenomRisco
                End If

            End If


            If Not .BuscaChave() Then
                .Salva(1)
            End If
        End With 'oSaugASO

    End Sub

    ''' <summary>
    ''' Sets up PL1 for the clicked index, switches it to SQL mode with the table or filter text,
    ''' and opens it with Ativa. The choice comes back through PL1_Change, which also resets the
    ''' hourglass set here.
    ''' </summary>
    Private Sub cmdPlist_Click(ByRef Index As Short)

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With PL1
            .DBClasse = HSIS.BDClasse
            SetaConexao(.DBConexao)
            .Tipo = CRPLst80.crEnumTipoPickList.crTipoPlCursor
            .Indice = Index

            Select Case Index
                Case 0 'LOTE
                    .Tipo = CRPLst80.crEnumTipoPickList.crTipoPlSQL
                    .Sql = "LOTE_INFO_ADM"
                    .Titulo = "Lote Informações para Pré-Cadastro"

                Case 1
                    .Tipo = CRPLst80.crEnumTipoPickList.crTipoPlSQL
                    .Titulo = "Empresas"
                    .Sql = "EMPRESA"

                Case 2
                    .Tipo = CRPLst80.crEnumTipoPickList.crTipoPlSQL
                    .Campo1 = "filNroFilial"
                    .Campo2 = "filNomeFilial"

                    .TituloCol1 = "Filial"
                    .TituloCol2 = "Nome da Filial"
                    ' The branch list depends on the company box and shows only branches whose
                    ' filHabilitado is null or 0.
                    .Sql = "FILIAL WHERE FILCODEMPRESA='" & Replace(txEmp.Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                    .Titulo = "Filial"

                Case 3
                    .Tipo = CRPLst80.crEnumTipoPickList.crTipoPlSQL
                    .Titulo = "Tipo Pessoa"
                    .Sql = "TIPO_PESSOA"

                Case 4
                    .Tipo = CRPLst80.crEnumTipoPickList.crTipoPlSQL
                    .Campo1 = "prcCodPreCad"
                    .Campo2 = "prcNomeExtenso"
                    .TituloCol1 = "Código"
                    .TituloCol2 = "Nome"
                    .Titulo = "Pré_Cadastros"
                    .Sql = "PRE_CADASTRO_ADM"

                Case 5
                    .Tipo = CRPLst80.crEnumTipoPickList.crTipoPlSQL
                    .Titulo = "Exames Médicos"
                    .Campo1 = "exmCodExameMedico"
                    .Campo2 = "exmDenominacao"
                    ' Exams are limited to the company P_EmpExMed, the same one passed to MontaSet
                    ' for the risk map.
                    .Sql = "EXAME_MEDICO WHERE exmCodEmpresa='" & P_EmpExMed & "'"
                    .SqlOrdCod = "ORDER BY exmCodExameMedico ASC"

            End Select
            .Ativa()
        End With

    End Sub

    ''' <summary>
    ''' Fills the list with the detail names for semdCodIdent and keeps their codes in vtRelDocUsu.
    ''' The array is sized from a count query first; with 3 rows it spans 0 to 3, the list items are
    ''' 0 to 2 and the codes are at 1 to 3, so list index i matches array slot i + 1.
    ''' </summary>
    Private Sub sCarregaRelDocUsu(ByRef pRelDocUsu As VB6ListBox)

        Dim sSQL As String = ""
        Dim rs As ADODB.Recordset
        Dim iQtdReg As Short
        Dim iCont As Short

        On Error GoTo Trata_Erro
        pRelDocUsu.Clear()

        sSQL = "SELECT count(*) AS C FROM RELDOC_DETAL "
        sSQL = sSQL & " WHERE rldCodIdent='" & Replace(semdCodIdent, "'", "''") & "'"

        rs = HSIS.BDConexao.Execute(sSQL)
        iQtdReg = rs("c").Value

        ReDim vtRelDocUsu(iQtdReg)

        sSQL = "SELECT * FROM RELDOC_DETAL WHERE rldCodIdent='" & Replace(semdCodIdent, "'", "''") & "'"
        sSQL = sSQL & "ORDER BY rldCodDetal ASC"
        rs = HSIS.BDConexao.Execute(sSQL)
        iCont = 0

        While Not rs.EOF
            pRelDocUsu.AddItem((rs("rldDenominacao").Value))
            iCont = iCont + 1
            vtRelDocUsu(iCont) = rs("rldCodDetal").Value
            rs.MoveNext()
        End While


TermInacia:
        If Not rs Is Nothing Then rs.Close()
        rs = Nothing
        sSQL = ""
        Exit Sub

Trata_Erro:
        ' A handler result of 4 retries the failing statement and 5 skips it; any other result
        ' leaves through TermInacia.
        Select Case oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carga Rel./Doc. Usuário")
            Case 4
                Resume
            Case 5
                Resume Next
        End Select

        Resume TermInacia

    End Sub

    Private Sub ComdOK_Click() Handles ComdOK.Click
        Call VB6Methods.Unload6(Me)
    End Sub

    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    ''' <summary>
    ''' Each helper object needs its connection and database type set here before cmdImprime_Click
    ''' uses them; the exam combo is loaded with no selection.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)

        Me.Icon = FMDI.Icon
        Me.Top = 45
        Me.Left = 45

        With oSauASO
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        With oSauLtCrg
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        With oSauMpRsc
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        With oExMedAdm
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        cbTpExame.AddItem("Admissional", -1)
        cbTpExame.AddItem("Periódico", -1)
        cbTpExame.AddItem("Retorno ao Trabalho", -1)
        cbTpExame.AddItem("Mudança de Função", -1)
        cbTpExame.AddItem("Demissional", -1)

        cbTpExame.ListIndex = -1

        ' Replaces the instance created at the field declaration and sets up its preview window.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios()
        Call CR_s77SetRPreviewDim(Report1, "Emissão do Aso")

    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Select Case Indice
            Case 0 ' LOTE
                txLote.Text = PL1.Retorno1

            Case 1 ' Empresa
                txEmp.Text = PL1.Retorno1
                ' Changing the company clears the branch, since the branch picklist is filtered by
                ' company.
                txFil.Text = ""

            Case 2 ' Filial
                txFil.Text = PL1.Retorno1

            Case 3 'Tipo Pessoa
                txTpPess.Text = PL1.Retorno1

            Case 4  'Código Matric.
                txMatric.Text = PL1.Retorno1

            Case 5  'Exame Médico
                txCodExameMedico.Text = PL1.Retorno1
                ' Only the exam picklist returns a second value, which is shown as the exam
                ' description.
                lblDenomExame.Caption = PL1.Retorno2
        End Select
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Picklist errors go to the shared handler and the pointer set by cmdPlist_Click is reset.
        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub txDtExmFim_GotFocus() Handles txDtExmFim.GotFocus
        ' The date mask is applied only while the field has focus; on leaving an empty field it is
        ' removed so Text is "" again, which the empty checks in cmdImprime_Click rely on.
        txDtExmFim.Mask = "##/##/####"
    End Sub

    Private Sub txDtExmFim_LostFocus() Handles txDtExmFim.LostFocus
        If CRLib80.CRBiblioteca.GetTextBoxValue(txDtExmFim) = "" Then
            txDtExmFim.Mask = ""
        End If
    End Sub

    Private Sub txDtExmIni_GotFocus() Handles txDtExmIni.GotFocus
        txDtExmIni.Mask = "##/##/####"
    End Sub

    Private Sub txDtExmIni_LostFocus() Handles txDtExmIni.LostFocus
        If CRLib80.CRBiblioteca.GetTextBoxValue(txDtExmIni) = "" Then
            txDtExmIni.Mask = ""
        End If
    End Sub

    Private Sub txeDataFinal_GotFocus() Handles txeDataFinal.GotFocus
        txeDataFinal.Mask = "##/##/####"
    End Sub

    Private Sub txeDataFinal_LostFocus() Handles txeDataFinal.LostFocus
        If CRLib80.CRBiblioteca.GetTextBoxValue(txeDataFinal) = "" Then
            txeDataFinal.Mask = ""
        End If
    End Sub

    Private Sub txeDataInicio_GotFocus() Handles txeDataInicio.GotFocus
        txeDataInicio.Mask = "##/##/####"
    End Sub

    Private Sub txeDataInicio_LostFocus() Handles txeDataInicio.LostFocus
        If CRLib80.CRBiblioteca.GetTextBoxValue(txeDataInicio) = "" Then
            txeDataInicio.Mask = ""
        End If
    End Sub

End Class
