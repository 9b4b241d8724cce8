' Wraps one row of RES_FASES_SELECAO, identified by person, selection process and phase code, in
' an object whose properties mirror the table columns. Callers assign BD and the key properties,
' then call MontaSet, Salva or Exclui. MontaSet opens a recordset joined with FASESSEL and hands
' it to sMoveDados, which copies the current row into the private fields; LeProximo advances that
' same recordset and copies the next row. Salva first checks whether the key exists and then
' builds an INSERT or an UPDATE from the fields. Each operation reports its outcome in Retorno
' rather than raising errors: 0 success, 1 no row, 2 error, 15 duplicate on insert, 45 missing on
' update.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class o76FasesSelecao
    Implements IDisposable

	'   +-----------------------------------------------------------+
	'   | Declaração das variáveis, eventos e propriedades (locais) |
	'   +-----------------------------------------------------------+
    Private mvarCn As ADODB.Connection = Nothing
    ''' <summary>
    ''' Result of the last MontaSet, kept open so LeProximo can walk it; it is closed when MontaSet
    ''' runs again and in Class_Terminate_VB6.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing

    ''' <summary>
    ''' Status code read through Retorno; callers must check it after each call because errors are
    ''' routed to CR_TrataErros instead of being thrown.
    ''' </summary>
    Private mvarRetorno As Short

    ''' <summary>
    ''' When True, MontaSet returns every phase of the person and process ordered by fasCodFase;
    ''' when False it filters on CodFase as well.
    ''' </summary>
    Private mvarTotalSet As Boolean

    ''' <summary>
    ''' Passed to CR_FormatDataEdit so date literals are formatted for the target database.
    ''' </summary>
    Private mvarTipoBanco As Short
    '   Campos da tabela
    Private mfasCodPessoa As Integer
    Private mfasCodProcSeletivo As String = ""
    Private mfasCodFase As String = ""
    ''' <summary>
    ''' Dates are kept as strings: blank values are written as NULL and NULL values read back become
    ''' "", so an empty string round-trips as NULL.
    ''' </summary>
    Private mfasDataInicio As String
    Private mfasDataTermino As String
    Private mfasStatus As String = ""
    ''' <summary>
    ''' Filled only from FASESSEL.cadDenominacao through the join in MontaSet, and never written by
    ''' Salva, which is why its property is read-only.
    ''' </summary>
    Private mvarDenominacao As String = ""
    Private mfasObservacao1 As String = ""
    Private mfasObservacao2 As String = ""
    Private mfasObservacao3 As String = ""
    Private mfasObservacao4 As String = ""

    Public Property Observacao1() As String
        Get
            Observacao1 = mfasObservacao1
        End Get
        Set(ByVal Value As String)
            mfasObservacao1 = Value
        End Set
    End Property

    Public Property Observacao2() As String
        Get
            Observacao2 = mfasObservacao2
        End Get
        Set(ByVal Value As String)
            mfasObservacao2 = Value
        End Set
    End Property

    Public Property Observacao3() As String
        Get
            Observacao3 = mfasObservacao3
        End Get
        Set(ByVal Value As String)
            mfasObservacao3 = Value
        End Set
    End Property

    Public Property Observacao4() As String
        Get
            Observacao4 = mfasObservacao4
        End Get
        Set(ByVal Value As String)
            mfasObservacao4 = Value
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mfasCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mfasCodPessoa = Value
        End Set
    End Property

    Public Property CodProcSeletivo() As String
        Get
            CodProcSeletivo = mfasCodProcSeletivo
        End Get
        Set(ByVal Value As String)
            mfasCodProcSeletivo = Value
        End Set
    End Property

    Public Property CodFase() As String
        Get
            CodFase = mfasCodFase
        End Get
        Set(ByVal Value As String)
            mfasCodFase = Value
        End Set
    End Property

    Public Property DataInicio() As String
        Get
            DataInicio = mfasDataInicio
        End Get
        Set(ByVal Value As String)
            mfasDataInicio = Value
        End Set
    End Property

    Public Property DataTermino() As String
        Get
            DataTermino = mfasDataTermino
        End Get
        Set(ByVal Value As String)
            mfasDataTermino = Value
        End Set
    End Property

    Public Property Status() As String
        Get
            Status = mfasStatus
        End Get
        Set(ByVal Value As String)
            mfasStatus = Value
        End Set
    End Property

    Public ReadOnly Property Denominacao() As String
        Get
            Denominacao = mvarDenominacao
        End Get
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
            ' Assigning a connection switches TotalSet back on, so code wanting a single phase
            ' must set TotalSet = False after BD, not before.
            mvarTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    Public Sub MontaSet()
        Dim mvarSql As String = ""
        ' Without a connection it shows a message and returns 2, leaving any previous recordset
        ' and field values untouched.
        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oFasesSelecao:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo ErrorHandler

        ' The old recordset is closed before a new one replaces it, so only one cursor stays open
        ' per instance.
        If Not mvarDset Is Nothing Then mvarDset.Close()
        mvarDset = Nothing
        ' The comma join combined with the condition on cadCodDetAssunto means a phase with no
        ' matching FASESSEL row is not returned at all.
        mvarSql = "SELECT * FROM RES_FASES_SELECAO, FASESSEL"
        mvarSql = mvarSql & " WHERE fasCodPessoa=" & CStr(mfasCodPessoa)
        ' Single quotes are doubled so the value stays inside its SQL literal, e.g. a'b becomes
        ' 'a''b'; CodPessoa is numeric and goes in unquoted.
        mvarSql = mvarSql & " AND fasCodProcSeletivo='" & Replace(mfasCodProcSeletivo, "'", "''") & "'"
        mvarSql = mvarSql & " AND fasCodFase=FASESSEL.cadCodDetAssunto"
        If Not mvarTotalSet Then
            mvarSql = mvarSql & " AND fasCodFase='" & Replace(mfasCodFase, "'", "''") & "'"
        Else
            mvarSql = mvarSql & " ORDER BY fasCodFase ASC"
        End If

        mvarDset = mvarCn.Execute(mvarSql, , 0)
        ' An empty result sets 1 and leaves the fields holding whatever they held before;
        ' otherwise sMoveDados loads the first row and sets Retorno itself.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        Else
            Call sMoveDados()
        End If

        Exit Sub

ErrorHandler:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2 '"Erro"
        Exit Sub
    End Sub

    ''' <summary>
    ''' Any pModo other than 1 behaves as an update. Example: pModo 1 with an existing key gives 15,
    ''' and pModo 2 with no such key gives 45; in both cases no write is executed.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        ' pModo = 1: Inclusao
        ' pModo = 2: Alteracao
        Dim xSql As String = ""
        ' rsCheck is closed at Salva_Fim on every path, including the error path through Resume.
        Dim rsCheck As ADODB.Recordset
        Dim sOp As Short

        On Error GoTo ErrorHandler

        xSql = "SELECT * FROM RES_FASES_SELECAO"
        xSql = xSql & " WHERE fasCodPessoa=" & CStr(mfasCodPessoa)
        xSql = xSql & " AND fasCodProcSeletivo='" & Replace(mfasCodProcSeletivo, "'", "''") & "'"
        xSql = xSql & " AND fasCodFase='" & Replace(mfasCodFase, "'", "''") & "'"
        ' The existence check uses all three key columns, the same ones the UPDATE's WHERE clause
        ' uses below.
        rsCheck = mvarCn.Execute(xSql, , 0)

        If rsCheck.EOF Then
            If pModo = 1 Then
                sOp = 1 'Inclusao
            Else
                mvarRetorno = 45 'CR_ERR_RegNotFound
                GoTo Salva_Fim
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15 'CR_ERR_RegDup 
                GoTo Salva_Fim
            Else
                sOp = 0 'Alteracao
            End If
        End If

        ' Monta string (INSERT ou UPDATE), dependendo de sOp;
        If sOp = 1 Then ' Insert
            xSql = "INSERT INTO RES_FASES_SELECAO"
            xSql = xSql & "(fasCodPessoa,fasCodProcSeletivo,fasCodFase,"
            xSql = xSql & "fasDataInicio,fasDataTermino,fasStatus,"
            xSql = xSql & "fasObservacao1,fasObservacao2,fasObservacao3,fasObservacao4)"
            xSql = xSql & " VALUES ("
            xSql = xSql & CStr(mfasCodPessoa) & ","

            xSql = xSql & "'" & Replace(mfasCodProcSeletivo, "'", "''") & "',"
            xSql = xSql & "'" & Replace(mfasCodFase, "'", "''") & "',"

            ' CR_FormatDataEdit's result is appended without added quotes, so it supplies the
            ' complete date literal itself.
            If Trim(mfasDataInicio) = "" Then
                xSql = xSql & "NULL,"
            Else
                xSql = xSql & CR77Lib.oLib.CR_FormatDataEdit(mfasDataInicio, mvarTipoBanco, "") & ","
            End If
            If Trim(mfasDataTermino) = "" Then
                xSql = xSql & "NULL,"
            Else
                xSql = xSql & CR77Lib.oLib.CR_FormatDataEdit(mfasDataTermino, mvarTipoBanco, "") & ","
            End If
            ' On insert an empty Status becomes NULL, whereas the UPDATE branch writes '' for the
            ' same value.
            If mfasStatus = "" Then
                xSql = xSql & "NULL,"
            Else
                xSql = xSql & "'" & Replace(mfasStatus, "'", "''") & "',"
            End If
            ' Observations go through CR_fCheckTexto instead of Replace and are always quoted, so
            ' an empty observation is stored as '' and not NULL.
            xSql = xSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mfasObservacao1) & "',"
            xSql = xSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mfasObservacao2) & "',"
            xSql = xSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mfasObservacao3) & "',"
            xSql = xSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mfasObservacao4) & "')"


        Else
            xSql = "UPDATE RES_FASES_SELECAO"

            ' The SET keyword is emitted by whichever date branch runs, so both branches have to
            ' start with " SET" to keep the statement valid.
            If Trim(mfasDataInicio) = "" Then
                xSql = xSql & " SET fasDataInicio=NULL,"
            Else
                xSql = xSql & " SET fasDataInicio=" & CR77Lib.oLib.CR_FormatDataEdit(mfasDataInicio, mvarTipoBanco, "") & ","
            End If
            If Trim(mfasDataTermino) = "" Then
                xSql = xSql & " fasDataTermino=NULL,"
            Else
                xSql = xSql & " fasDataTermino=" & CR77Lib.oLib.CR_FormatDataEdit(mfasDataTermino, mvarTipoBanco, "") & ","
            End If
            xSql = xSql & " fasStatus='" & Replace(mfasStatus, "'", "''") & "',"
            xSql = xSql & "fasObservacao1 ='" & CR77Lib.oLib.CR_fCheckTexto(mfasObservacao1) & "',"
            xSql = xSql & "fasObservacao2 ='" & CR77Lib.oLib.CR_fCheckTexto(mfasObservacao2) & "',"
            xSql = xSql & "fasObservacao3 ='" & CR77Lib.oLib.CR_fCheckTexto(mfasObservacao3) & "',"
            xSql = xSql & "fasObservacao4 ='" & CR77Lib.oLib.CR_fCheckTexto(mfasObservacao4) & "'"
            'UPDATE
            xSql = xSql & " WHERE fasCodPessoa=" & CStr(mfasCodPessoa)
            xSql = xSql & " AND fasCodProcSeletivo='" & Replace(mfasCodProcSeletivo, "'", "''") & "'"
            xSql = xSql & " AND fasCodFase='" & Replace(mfasCodFase, "'", "''") & "'"
        End If

        mvarCn.Execute(xSql)

        ' Reached only when Execute returned without raising; no affected-row count is checked.
        mvarRetorno = 0 ' CR_ERR_NONE

Salva_Fim:
        If Not rsCheck Is Nothing Then rsCheck.Close()
        rsCheck = Nothing
        Exit Sub

ErrorHandler:
        ' Resume jumps back to Salva_Fim so the check recordset is still closed and the error
        ' state is cleared before leaving.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        '"Erro"
        Resume Salva_Fim
    End Sub

    ''' <summary>
    ''' Copies the current row of mvarDset into the fields, mapping each NULL key or data column to
    ''' 0 or "". Used by MontaSet for the first row and by LeProximo for each later one.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo ErrorHandler

        If mvarDset Is Nothing Then
            mvarRetorno = 1 'CR_ERR_PES_RegNotFound
            Exit Sub
        Else
            If mvarDset.EOF Then
                mvarRetorno = 1 'CR_ERR_PES_RegNotFound
                Exit Sub
            End If
        End If

        ' cadDenominacao comes from FASESSEL and is read without a DBNull check, unlike the
        ' columns below.
        mvarDenominacao = mvarDset.Fields("cadDenominacao").Value

    If IsDBNull(mvarDset.Fields("fasCodPessoa").Value) Then
        mfasCodPessoa = 0
    Else
        mfasCodPessoa = mvarDset.Fields("fasCodPessoa").Value
    End If

    If IsDBNull(mvarDset.Fields("fasCodProcSeletivo").Value) Then
        mfasCodProcSeletivo = ""
    Else
        mfasCodProcSeletivo = mvarDset.Fields("fasCodProcSeletivo").Value
    End If
        
    If IsDBNull(mvarDset.Fields("fasCodFase").Value) Then
        mfasCodFase = ""
    Else
        mfasCodFase = mvarDset.Fields("fasCodFase").Value
    End If
        
    If IsDBNull(mvarDset.Fields("fasDataInicio").Value) Then
        mfasDataInicio = ""
    Else
        mfasDataInicio = mvarDset.Fields("fasDataInicio").Value
    End If
        
    If IsDBNull(mvarDset.Fields("fasDataTermino").Value) Then
        mfasDataTermino = ""
    Else
        mfasDataTermino = mvarDset.Fields("fasDataTermino").Value
    End If
        
    If IsDBNull(mvarDset.Fields("fasStatus").Value) Then
        mfasStatus = ""
    Else
        mfasStatus = mvarDset.Fields("fasStatus").Value
    End If
        
    If IsDBNull(mvarDset.Fields("fasObservacao1").Value) Then
        mfasObservacao1 = ""
    Else
        mfasObservacao1 = mvarDset.Fields("fasObservacao1").Value
    End If
        
    If IsDBNull(mvarDset.Fields("fasObservacao2").Value) Then
        mfasObservacao2 = ""
    Else
        mfasObservacao2 = mvarDset.Fields("fasObservacao2").Value
    End If
        
    If IsDBNull(mvarDset.Fields("fasObservacao3").Value) Then
        mfasObservacao3 = ""
    Else
        mfasObservacao3 = mvarDset.Fields("fasObservacao3").Value
    End If
        
        
    If IsDBNull(mvarDset.Fields("fasObservacao4").Value) Then
        mfasObservacao4 = ""
    Else
        mfasObservacao4 = mvarDset.Fields("fasObservacao4").Value
    End If
        
        ' Set only after every field was copied; a failure partway sends control to the handler
        ' with some fields already overwritten.
        mvarRetorno = 0 'CR_ERR_NONE
        Exit Sub

ErrorHandler:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2 '"Erro"
        Exit Sub
    End Sub

    ''' <summary>
    ''' Deletes by the full key; Retorno is 0 even if no row matched, since the affected count is
    ''' not inspected.
    ''' </summary>
    Public Sub Exclui()
        Dim mvarSQL As String = ""

        On Error GoTo ErrorHandler

        mvarSQL = "DELETE FROM RES_FASES_SELECAO"
        mvarSQL = mvarSQL & " WHERE fasCodPessoa=" & CStr(mfasCodPessoa)
        mvarSQL = mvarSQL & " AND fasCodProcSeletivo='" & Replace(mfasCodProcSeletivo, "'", "''") & "'"
        mvarSQL = mvarSQL & " AND fasCodFase='" & Replace(mfasCodFase, "'", "''") & "'"
        mvarCn.Execute(mvarSQL)
        mvarRetorno = 0 ' CR_ERR_NONE
        Exit Sub

ErrorHandler:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2 '"Erro"
        Exit Sub
    End Sub

    Public Sub LeProximo()
        ' Errors are ignored here, so a failing MoveNext falls through to the EOF test or to
        ' sMoveDados. Typical use: after MontaSet returns three rows with Retorno 0, two LeProximo
        ' calls load rows two and three, and a third call sets 1.
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1 ' CR_ERR_NORECORDSET
            Exit Sub
        Else
            mvarDset.MoveNext()
            If mvarDset.EOF Then
                mvarRetorno = 1 ' CR_ERR_PES_RegNotFound
                Exit Sub
            End If
        End If
        '   Coleta os dados
        Call sMoveDados()
    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes only the recordset; the connection assigned through BD is never closed by this class
    ''' and stays with the caller.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then mvarDset.Close()
        mvarDset = Nothing
    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate_VB6()
        MyBase.Finalize()
    End Sub
#Region "IDisposable Support"

    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is ignored: explicit disposal and finalization run the same cleanup.
        Call Class_Terminate_VB6()
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Stops the finalizer from running the cleanup a second time after an explicit Dispose.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region

End Class
