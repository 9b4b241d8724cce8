' Lets the user overwrite, with one new date, the admission-related dates of the PRE_CADASTRO_ADM
' rows that match optional company, branch, pre-registration code range, lot range and
' contract-start date range filters. The six cmdPlist buttons open the shared PL1 pick list, set
' up by button index, and PL1_Change writes the choice back into the text box for that same index.
' cmdExecuta_Click checks the inputs and builds one WHERE clause that every statement reuses. It
' confirms that at least one row matches, then runs the dependent-date updates and updates the
' contract start date last. The masked date boxes show their mask only while focused, so an
' untouched box reads as empty.
Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6VariantMethods
Imports CRPLst80
Imports CRLib80
Partial Friend Class sIniSafra
    Inherits VB6Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        ObjectIsInitializing = True
        InitializeComponent()
        cmdPlist = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPlist_000, cmdPlist_001, cmdPlist_002, cmdPlist_003, cmdPlist_004, cmdPlist_005})
        ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' First validates the inputs, stopping at the first failure after focusing the related
    ''' pick-list button or date box. Then it builds SqlFiltro once and appends it to a count-free
    ''' SELECT and to each UPDATE, so all statements act on the same rows.
    ''' </summary>
    Private Sub cmdExecuta_Click() Handles cmdExecuta.Click
        Dim SqlFixo = ""
        Dim SqlFixoPCD = ""
        Dim SqlFixoHistLotacao = ""
        Dim SqlFixoFGTS = ""
        Dim SqlFixoPerAquisitivo = ""
        Dim SqlFiltro = ""
        Dim SqlCampoUsuario = ""
        Dim Ret As Short
        Dim Rst As ADODB.Recordset
        On Error GoTo Trata_Erro
        ' The two pre-registration bounds must be both filled or both empty. The same rule holds
        ' for lots and for dates below.
        If txMatricInicio.Text <> "" And txMatricFinal.Text = "" Then
            MsgBox6("Se Pré-Cadastro Inicial for informada a Pré-Cadastro Final também deve ser informada", VB.MsgBoxStyle.Information, "Critica")
            cmdPlist(2).SetFocus()
            Exit Sub
        End If
        If txMatricInicio.Text = "" And txMatricFinal.Text <> "" Then
            MsgBox6("Se Pré-Cadastro Final for informada a Pré-Cadastro Inicial também deve ser informada", VB.MsgBoxStyle.Information, "Critica")
            cmdPlist(2).SetFocus()
            Exit Sub
        End If
        ' Val compares the bounds as numbers. With both empty, 0 > 0 is false and the check
        ' passes; "10" and "9" give 10 > 9 and are rejected.
        If Val(txMatricInicio.Text) > Val(txMatricFinal.Text) Then
            MsgBox6("Pré-Cadastro Inicial deve ser menor ou igual que Pré-Cadastro Final", VB.MsgBoxStyle.Information, "Critica")
            cmdPlist(2).SetFocus()
            Exit Sub
        End If
        If txLoteInicio.Text <> "" And txLoteFinal.Text = "" Then
            MsgBox6("Se Lote Inicial for informado o Lote Final também deve ser informado", VB.MsgBoxStyle.Information, "Critica")
            cmdPlist(4).SetFocus()
            Exit Sub
        End If
        If txLoteInicio.Text = "" And txLoteFinal.Text <> "" Then
            MsgBox6("Se Lote Final for informado o Lote Inicial também deve ser informado", VB.MsgBoxStyle.Information, "Critica")
            cmdPlist(4).SetFocus()
            Exit Sub
        End If
        ' Lot bounds are compared as text, not through Val. With both empty, "" > "" is false and
        ' the check passes.
        If txLoteInicio.Text > txLoteFinal.Text Then
            MsgBox6("Lote Inicial deve ser menor ou igual que Lote Final", VB.MsgBoxStyle.Information, "Critica")
            cmdPlist(4).SetFocus()
            Exit Sub
        End If
        ' A valid date in only one of the two range boxes is rejected here. Non-empty text that is
        ' not a valid date is rejected by the next two checks.
        If Not IsDate6(txeDataInicio.FormattedText) And IsDate6(txeDataFinal.FormattedText) Then
            Ret = oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataInicio.SetFocus()
            Exit Sub
        End If
        If IsDate6(txeDataInicio.FormattedText) And Not IsDate6(txeDataFinal.FormattedText) Then
            Ret = oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataFinal.SetFocus()
            Exit Sub
        End If
        If txeDataInicio.Text <> "" And Not IsDate6(txeDataInicio.FormattedText) Then
            Ret = oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataInicio.SetFocus()
            Exit Sub
        End If
        If txeDataFinal.Text <> "" And Not IsDate6(txeDataFinal.FormattedText) Then
            Ret = oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataFinal.SetFocus()
            Exit Sub
        End If
        ' By this point a valid start date implies a valid end date. DateDiff6 returns end minus
        ' start in days, so a start of 10/05/2020 and an end of 09/05/2020 gives -1 and the range
        ' is rejected.
        If IsDate6(txeDataInicio.FormattedText) Then
            If DateDiff6("d", txeDataInicio.FormattedText, txeDataFinal.FormattedText) < 0 Then
                Ret = oErr.CR_Msg(238, vbCritical, "Crítica")
                txeDataInicio.SetFocus()
                Exit Sub
            End If
        End If
        ' The replacement date is the one input that is always required.
        If txeDataNova.Text = "" Or Not IsDate6(txeDataNova.FormattedText) Then
            Ret = oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataNova.SetFocus()
            Exit Sub
        End If
        'Monta Seleção 
        SqlFixoPCD = "Select prcCodPreCad FROM PRE_CADASTRO_ADM "
        SqlFiltro = ""
        ' WhereUsado tells each filter block whether to open the clause with WHERE or to continue
        ' it with AND.
        Dim WhereUsado = CType(False, String)
        ' All four UPDATE prefixes set one column to the same new date, formatted by
        ' CR_FormatDataEdit for the connected database class. Each one later receives SqlFiltro.
        SqlFixo = "UPDATE PRE_CADASTRO_ADM SET prcDtInicioContrato =" & oLib.CR_FormatDataEdit(txeDataNova.Text, HSIS.BDClasse, "") & " "
        SqlFixoHistLotacao = "UPDATE PRE_CADASTRO_ADM SET prcDataHistLotacao =" & oLib.CR_FormatDataEdit(txeDataNova.Text, HSIS.BDClasse, "") & " "
        SqlFixoFGTS = "UPDATE PRE_CADASTRO_ADM SET prcFgtsDtOpcao =" & oLib.CR_FormatDataEdit(txeDataNova.Text, HSIS.BDClasse, "") & " "
        SqlFixoPerAquisitivo = "UPDATE PRE_CADASTRO_ADM SET prcPerAquisitivo =" & oLib.CR_FormatDataEdit(txeDataNova.Text, HSIS.BDClasse, "") & " "
        'Filtros
        If txEmp.Text <> "" Then
            ' The company code is quoted and its apostrophes are doubled so that it stays a single
            ' SQL literal.
            If WhereUsado Then
                SqlFiltro = SqlFiltro & " and prcCodEmpresa = " & "'" & Replace(txEmp.Text, "'", "''") & "'"
            Else
                WhereUsado = True
                SqlFiltro = SqlFiltro & " WHERE prcCodEmpresa = " & "'" & Replace(txEmp.Text, "'", "''") & "'"
            End If
        End If
        ' A blank or zero branch adds no condition, so every branch of the company is included.
        If Val(txFil.Text) > 0 Then
            If WhereUsado Then
                SqlFiltro = SqlFiltro & " and prcNroFilial = " & Val(txFil.Text)
            Else
                WhereUsado = True
                SqlFiltro = SqlFiltro & " WHERE prcNroFilial = " & Val(txFil.Text)
            End If
        End If
        ' Equal bounds become a single equality. Otherwise an inclusive range is wrapped in
        ' parentheses, so 5 and 9 yield "(prcCodPrecad >= 5 AND prcCodPrecad <= 9)".
        If txMatricInicio.Text <> "" Then
            If WhereUsado Then
                If txMatricInicio.Text = txMatricFinal.Text Then
                    SqlFiltro = SqlFiltro & " AND prcCodPrecad = " & Val(txMatricInicio.Text)
                Else
                    SqlFiltro = SqlFiltro & " AND (prcCodPrecad >= " & Val(txMatricInicio.Text)
                    SqlFiltro = SqlFiltro & " AND  prcCodPrecad <= " & Val(txMatricFinal.Text) & ")"
                End If
            Else
                WhereUsado = True
                If txMatricInicio.Text = txMatricFinal.Text Then
                    SqlFiltro = SqlFiltro & " WHERE prcCodPrecad = " & Val(txMatricInicio.Text)
                Else
                    SqlFiltro = SqlFiltro & " WHERE (prcCodPrecad >= " & Val(txMatricInicio.Text)
                    SqlFiltro = SqlFiltro & "   AND  prcCodPrecad <= " & Val(txMatricFinal.Text) & ")"
                End If
            End If
        End If
        ' Same pattern as the code range, but the lot codes are quoted text literals.
        If txLoteInicio.Text <> "" Then
            If WhereUsado Then
                If txLoteInicio.Text = txLoteFinal.Text Then
                    SqlFiltro = SqlFiltro & " AND prcCodLote = " & "'" & Replace(txLoteInicio.Text, "'", "''") & "'"
                Else
                    SqlFiltro = SqlFiltro & " AND (prcCodLote >= " & "'" & Replace(txLoteInicio.Text, "'", "''") & "'"
                    SqlFiltro = SqlFiltro & " AND  prcCodLote <= " & "'" & Replace(txLoteFinal.Text, "'", "''") & "')"
                End If
            Else
                WhereUsado = True
                If txLoteInicio.Text = txLoteFinal.Text Then
                    SqlFiltro = SqlFiltro & " WHERE prcCodLote = " & "'" & Replace(txLoteInicio.Text, "'", "''") & "'"
                Else
                    SqlFiltro = SqlFiltro & " WHERE (prcCodLote >= " & "'" & Replace(txLoteInicio.Text, "'", "''") & "'"
                    SqlFiltro = SqlFiltro & "   AND  prcCodLote <= " & "'" & Replace(txLoteFinal.Text, "'", "''") & "')"
                End If
            End If
        End If

        ' Filters on prcDtInicioContrato, the same column that SqlFixo overwrites, which is why
        ' that update runs last.
        If txeDataInicio.Text <> "" Then
            If WhereUsado Then
                If txeDataInicio.Text = txeDataFinal.Text Then
                    SqlFiltro = SqlFiltro & " AND prcDtInicioContrato = " & oLib.CR_FormatData(txeDataInicio.Text, HSIS.BDClasse)
                Else
                    SqlFiltro = SqlFiltro & " AND (prcDtInicioContrato >= " & oLib.CR_FormatData(txeDataInicio.Text, HSIS.BDClasse)
                    SqlFiltro = SqlFiltro & " AND  prcDtInicioContrato <= " & oLib.CR_FormatData(txeDataFinal.Text, HSIS.BDClasse) & ")"
                End If
            Else
                WhereUsado = True
                If txeDataInicio.Text = txeDataFinal.Text Then
                    SqlFiltro = SqlFiltro & " WHERE prcDtInicioContrato = " & oLib.CR_FormatData(txeDataInicio.Text, HSIS.BDClasse)
                Else
                    SqlFiltro = SqlFiltro & " WHERE (prcDtInicioContrato >= " & oLib.CR_FormatData(txeDataInicio.Text, HSIS.BDClasse)
                    SqlFiltro = SqlFiltro & "   AND  prcDtInicioContrato <= " & oLib.CR_FormatData(txeDataFinal.Text, HSIS.BDClasse) & ")"
                End If
            End If
        End If

        ' Runs the selection only to learn whether any row matches before anything is changed.
        Rst = HSIS.BDConexao.Execute(SqlFixoPCD & SqlFiltro, , 0)
        If Rst.EOF = True Then
            MsgBox6("Não há Colaboradores que satisfaçam os filtros de pesquisa!", VB.MsgBoxStyle.Information, "Admissão em Massa")
            Exit Sub
        ElseIf SqlFiltro = "" Then
            Ret = (MsgBox6("Atenção! TODAS as datas de Admissão serão Alteradas! Confirma?", VB.MsgBoxStyle.Question + VB.MsgBoxStyle.YesNo + VB.MsgBoxStyle.DefaultButton2, "Admissão em Massa"))
            If Ret = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Dim Modo As Short = -1

        'Executa Update das datas (tudo)
        If SqlFiltro <> "" Then
            ' The null guard continues an existing WHERE with AND, or starts one when there is no
            ' filter. Only rows that already have this date get the new one; null dates stay null.
            ' FGTS and acquisition period follow the same pattern.
            HSIS.BDConexao.Execute(SqlFixoHistLotacao & SqlFiltro & " AND prcDataHistLotacao is not null")
        Else
            HSIS.BDConexao.Execute(SqlFixoHistLotacao & SqlFiltro & " WHERE prcDataHistLotacao is not null")
        End If
        If SqlFiltro <> "" Then
            HSIS.BDConexao.Execute(SqlFixoFGTS & SqlFiltro & " AND prcFGTSDtOpcao is not null")
        Else
            HSIS.BDConexao.Execute(SqlFixoFGTS & SqlFiltro & " WHERE prcFGTSDtOpcao is not null")
        End If
        If SqlFiltro <> "" Then
            HSIS.BDConexao.Execute(SqlFixoPerAquisitivo & SqlFiltro & " AND prcPerAquisitivo is not null")
        Else
            HSIS.BDConexao.Execute(SqlFixoPerAquisitivo & SqlFiltro & " WHERE prcPerAquisitivo is not null")
        End If
        ' For this CustomID, the matching rows are selected again before the contract date
        ' changes, so a date-range filter still finds them. Each code then gets its
        ' CAMPO_USUARIO_ADM cuaData set to the new date, one UPDATE per row.
        If HSIS.CustomID = "CST0001" Then
            'Alimenta com mesmas datas a campo_usuario_ADM
            Rst = HSIS.BDConexao.Execute(SqlFixoPCD & SqlFiltro, , 0)
            While Rst.EOF = False
                SqlCampoUsuario = "UPDATE CAMPO_USUARIO_ADM SET cuaData = " & oLib.CR_FormatDataEdit(txeDataNova.Text, HSIS.BDClasse, "") & " "
                SqlCampoUsuario = SqlCampoUsuario & " WHERE cuaCodPrecad = " & Rst.Fields("prccodprecad").Value
                HSIS.BDConexao.Execute(SqlCampoUsuario)
                Rst.MoveNext()
            End While
        End If
        ' Runs last because it may change the column that SqlFiltro filters on. With a January
        ' 2020 range and a new date in March 2020, running it first would leave no rows matching
        ' for the other updates.
        HSIS.BDConexao.Execute(SqlFixo & SqlFiltro)
        Modo = 0

        MsgBox6("Atualização Concluida!", VB.MsgBoxStyle.Information, "Admissão em Massa")
        Exit Sub
Trata_Erro:
        ' Any runtime error in the method lands here. CR_TrataErros reports the error number and
        ' description under "Operação" and returns the user's choice.
        Ret = oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Operação")
        ' A result of 5 continues after the failing statement and 4 runs it again. Any other
        ' result ends the run.
        If Ret = 5 Then
            Resume Next
        Else
            If Ret = 4 Then Resume
            ' For results that end the run, the pointer is reset because the method exits here.
            Modo = 0
            MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Resume
    End Sub
    ''' <summary>
    ''' Sets up the shared PL1 pick list for the button at Index and opens it with Ativa. The
    ''' hourglass set here is cleared by PL1_Change, PL1_TrapError or the early exit for a missing
    ''' company.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)

        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        PL1.DBClasse = HSIS.BDClasse
        SetaConexao(PL1.DBConexao)
        ' This default type is replaced with crTipoGrid in every case listed below.
        PL1.Tipo = crEnumTipoPickList.crTipoString
        ' PL1 hands Indice back to PL1_Change, which uses it to choose the target text box.
        PL1.Indice = Index
        Select Case Index
            Case 0 'EMPRESA
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crTipoGrid
                PL1.Titulo = "Empresas"
                PL1.Sql = "EMPRESA"
            Case 1 'FILIAL
                ' Branches belong to a company, so the list needs txEmp. It shows only branches
                ' whose filHabilitado is null or 0.
                If txEmp.Text = "" Then
                    MsgBox6("Empresa deve ser selecionada!", VB.MsgBoxStyle.Information, "Critica")
                    MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                Else
                    PL1.Tipo = crEnumTipoPickList.crTipoGrid
                    PL1.Campo1 = "filNroFilial"
                    PL1.Campo2 = "filNomeFilial"
                    PL1.TituloCol1 = "Filial"
                    PL1.TituloCol2 = "Nome da Filial"
                    PL1.Sql = "FILIAL WHERE FILCODEMPRESA=" & "'" & Replace(txEmp.Text, "'", "''") & "'" & " AND (filHabilitado Is Null OR filHabilitado = 0)"
                    PL1.Titulo = "Filial"
                End If
            ' Start and end buttons share one list; only the stored index tells PL1_Change which
            ' box to fill.
            Case 2, 3
                PL1.Tipo = crEnumTipoPickList.crTipoGrid
                PL1.Titulo = "Pré-Cadastros"
                PL1.TituloCol1 = "Cód.Pré-Cadastro"
                PL1.TituloCol2 = "Nome"
                PL1.Campo1 = "prcCodPreCad"
                PL1.Campo2 = "prcNomeExtenso"
                PL1.Sql = "PRE_CADASTRO_ADM"
                PL1.SqlOrdAlfa = "ORDER BY prcNomeExtenso ASC"
                PL1.SqlOrdCod = "ORDER BY prcCodPreCad ASC"
            Case 4, 5
                PL1.Tipo = crEnumTipoPickList.crTipoGrid
                PL1.Titulo = "Lotes de Informação"
                PL1.Campo1 = "liaCodLote"
                PL1.Campo2 = "liaDenomLote"
                PL1.Sql = "LOTE_INFO_ADM"
                PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
                PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"
        End Select
        PL1.Ativa()

    End Sub
    ''' <summary>
    ''' Closes the form without running anything.
    ''' </summary>
    Private Sub ComdOK_Click() Handles ComdOK.Click

        Unload6(Me)

    End Sub
    ''' <summary>
    ''' Applies the help context and takes the icon from FMDI.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)
        Icon = FMDI.Icon

    End Sub
    ''' <summary>
    ''' Indice is the index stored before Ativa. The Status argument is not used.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        Select Case Indice
            Case 0 'EMPRESA
                txEmp.Text = PL1.Retorno1
                ' A new company invalidates any earlier branch choice, so the branch is cleared.
                txFil.Text = ""
            Case 1 'FILIAL   
                txFil.Text = PL1.Retorno1
            Case 2 'MATRIC. INICIO
                txMatricInicio.Text = PL1.Retorno1
            Case 3 'MATRIC. FINAL
                txMatricFinal.Text = PL1.Retorno1
            Case 4 'Lote Inicial
                txLoteInicio.Text = PL1.Retorno1
            Case 5 'Lote Final
                txLoteFinal.Text = PL1.Retorno1
        End Select
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
    ''' <summary>
    ''' Passes the pick list's error code and description to CR_TrataErros under "Picklist", then
    ''' resets the pointer that cmdPList_Click set.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
    ''' <summary>
    ''' The date mask is applied only while the box has focus.
    ''' </summary>
    Private Sub txeDataFinal_GotFocus() Handles txeDataFinal.GotFocus

        txeDataFinal.Mask = "##/##/####"

    End Sub
    ''' <summary>
    ''' When GetTextBoxValue reports nothing entered, the mask and text are both cleared. This lets
    ''' the empty-text checks in cmdExecuta_Click treat the box as blank.
    ''' </summary>
    Private Sub txeDataFinal_LostFocus() Handles txeDataFinal.LostFocus

        If CRBiblioteca.GetTextBoxValue(txeDataFinal) = "" Then
            txeDataFinal.Mask = ""
            txeDataFinal.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Same focus-only mask as the end-date box.
    ''' </summary>
    Private Sub txeDataInicio_GotFocus() Handles txeDataInicio.GotFocus

        txeDataInicio.Mask = "##/##/####"

    End Sub
    ''' <summary>
    ''' Clears an empty start-date box, as for the end date, so the range checks see "".
    ''' </summary>
    Private Sub txeDataInicio_LostFocus() Handles txeDataInicio.LostFocus

        If CRBiblioteca.GetTextBoxValue(txeDataInicio) = "" Then
            txeDataInicio.Mask = ""
            txeDataInicio.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Same focus-only mask for the replacement date.
    ''' </summary>
    Private Sub txeDataNova_GotFocus() Handles txeDataNova.GotFocus

        txeDataNova.Mask = "##/##/####"

    End Sub
    ''' <summary>
    ''' An empty replacement date is cleared here and then rejected by the required-date check in
    ''' cmdExecuta_Click.
    ''' </summary>
    Private Sub txeDataNova_LostFocus() Handles txeDataNova.LostFocus

        If CRBiblioteca.GetTextBoxValue(txeDataNova) = "" Then
            txeDataNova.Mask = ""
            txeDataNova.Text = ""
        End If

    End Sub
End Class
