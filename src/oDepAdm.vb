' Keeps one row of the DEPENDENTE_ADM table in private fields and moves it between those fields
' and an ADO connection supplied by the caller. MontaSet opens a recordset for one code (all its
' dependents, or just one when TotalSet is False), sMoveDados copies the current row plus joined
' TIPO_DEPEND and TIPBENEF columns into the fields, and LeProximo walks forward through that
' recordset. Writes follow a fixed order: set the key fields, call BuscaChave to record whether
' the key exists, then call Salva, which picks INSERT or UPDATE from that result. Outcomes are
' reported through Retorno rather than exceptions: 0 success, 1 no row, 2 error, plus 15 and 45
' from Salva's mode check.
Option Strict Off
Option Explicit On

Imports VBLibrary.VB6Methods
''' <summary>
''' Disposing closes only the recordset held in mvarDset; the connection passed through BD is never
''' closed here, so the caller keeps ownership of it.
''' </summary>
Friend Class oDepAdm
	Implements System.IDisposable


  ''' <summary>
  ''' Result of the last successful BuscaChave; Salva allows an INSERT only when this is False and
  ''' an UPDATE only when it is True.
  ''' </summary>
  Private mvarChaveExiste As Boolean = False
  ''' <summary>
  ''' Set True by BuscaChave once its query runs and False when it fails; Salva refuses to run while
  ''' it is False. Salva never changes it or mvarChaveExiste, so after an insert both still describe
  ''' the state before it, and BuscaChave must run again before the next Salva.
  ''' </summary>
  Private mvarBuscaChave As Boolean = False
  Private mvarCn As ADODB.Connection = Nothing
  ''' <summary>
  ''' Recordset opened by MontaSet and advanced by LeProximo; its current row is the source for
  ''' sMoveDados.
  ''' </summary>
  Private mvarDset As ADODB.Recordset = Nothing
  Private mvarRetorno As Short
  ''' <summary>
  ''' When True, MontaSet returns every dependent of mdpaCodPreCad; when False it also filters on
  ''' mdpaNroDepend. Assigning BD forces this to True, so TotalSet = False must be set after BD.
  ''' </summary>
  Private mvarTotalSet As Boolean
  Private mvarOrdemSet As Short
  ''' <summary>
  ''' -1 means no database type was given; BuscaChave refuses to run in that state, while MontaSet
  ''' treats it like any value other than 0 or 1.
  ''' </summary>
  Private mvarTipoBanco As Short = -1
  ''' <summary>
  ''' Prefix placed before DEPENDENTE_ADM in BuscaChave, Salva and Exclui; MontaSet and
  ''' ProximoRegistro use the bare table name.
  ''' </summary>
  Private mvarBDEsquema As String = ""

  Private mdpaCodPreCad As Integer
  Private mdpaNroDepend As Short
  Private mdpaTipoDepend As String = ""
  Private mdpaNomeDepend As String = ""
  ''' <summary>
  ''' Held as text; Salva writes NULL for it when blank on insert or when IsDate6 fails on update,
  ''' and sMoveDados stores a NULL column as an empty string.
  ''' </summary>
  Private mdpaDataNascDep As String
  Private mdpaSexoDepend As String = ""
  Private mdpaTipoBeneficiario As String = ""
  Private mdpaBenefPenJudic As Short
  Private mdpaBeneficiario As Short
  Private mdpaCPFNumeroDigito As String = ""
  Private mdpaReserva As String = ""
  Private mdpaEstadoCivil As String = ""
  Private mdpaIdPrevind As Short
  Private mdpaEstudante As Short
  Private mdpaBenefAssMedica As Short
  Private mdpaNomeMae As String = ""

  ''' <summary>
  ''' Fields from here down are filled only by sMoveDados from the joined TIPO_DEPEND and TIPBENEF
  ''' columns and are exposed read-only; Salva never writes them.
  ''' </summary>
  Private mdpaTpDepExt As String = ""
  Private mdpaValeIRRF As Boolean
  Private mdpaValeSF As Boolean
  Private mdpaTpBenExt As String = ""
  Private mdpaIdadeLimiteSF As Short
  Private mdpaIdadeLimiteIRRF As Short
  Public ReadOnly Property TipoDepExt() As String
    Get
      TipoDepExt = mdpaTpDepExt
    End Get
  End Property

  Public ReadOnly Property ValidoIRRF() As Boolean
    Get
      ValidoIRRF = mdpaValeIRRF
    End Get
  End Property

  Public ReadOnly Property IdadeLimiteSF() As Short
    Get
      IdadeLimiteSF = mdpaIdadeLimiteSF
    End Get
  End Property

  ''' <summary>
  ''' Returns the next dependent number for mdpaCodPreCad as the current maximum plus one: with
  ''' dependents 1, 2 and 5 it returns 6. No rows or a NULL maximum gives 1, and any error gives -1
  ''' after the error handler runs. It does not set NroDepend; the caller must assign the result.
  ''' </summary>
  Public Function ProximoRegistro() As Short
    Dim xSql As String
    Dim rdotmp As ADODB.Recordset
    xSql = ""
    On Error GoTo TrataErro
    xSql = "SELECT Max(dpaNroDepend) as M "
    xSql = xSql & " FROM DEPENDENTE_ADM"
    xSql = xSql & " WHERE "
    xSql = xSql & " dpaCodPreCad = " & CStr(mdpaCodPreCad)
    rdotmp = mvarCn.Execute(xSql)
    If rdotmp.EOF Then
      ProximoRegistro = 1
    ElseIf IsDBNull(rdotmp.Fields.Item("m").Value) Then
      ProximoRegistro = 1
    Else
      ProximoRegistro = rdotmp.Fields.Item("m").Value + 1
    End If
FechaArquivos:
    ' Reached from both the normal path and the error handler through Resume, so the temporary
    ' recordset is closed either way.
    If rdotmp IsNot Nothing Then rdotmp.Close()
    rdotmp = Nothing
    Exit Function
TrataErro:
    Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: ProximoRegistro")
    ProximoRegistro = -1
    Resume FechaArquivos
  End Function

  Public ReadOnly Property TpBenefExt() As String
    Get
      TpBenefExt = mdpaTpBenExt
    End Get
  End Property

  Public ReadOnly Property IdadeLimiteIRRF() As Short
    Get
      IdadeLimiteIRRF = mdpaIdadeLimiteIRRF
    End Get
  End Property

  Public ReadOnly Property ValidoSalFam() As Boolean
    Get
      ValidoSalFam = mdpaValeSF
    End Get
  End Property

  ''' <summary>
  ''' Exposed as String but stored as Integer; with Option Strict Off the setter converts
  ''' implicitly, so the value must be numeric text or the assignment raises a conversion error.
  ''' </summary>
  Public Property CodPreCad() As String
    Get
      CodPreCad = mdpaCodPreCad
    End Get
    Set(ByVal Value As String)
      mdpaCodPreCad = Value
    End Set
  End Property

  Public Property NroDepend() As Short
    Get
      NroDepend = mdpaNroDepend
    End Get
    Set(ByVal Value As Short)
      mdpaNroDepend = Value
    End Set
  End Property

  Public Property TipoDepend() As String
    Get
      TipoDepend = mdpaTipoDepend
    End Get
    Set(ByVal Value As String)
      mdpaTipoDepend = Value
    End Set
  End Property

  Public Property NomeDepend() As String
    Get
      NomeDepend = mdpaNomeDepend
    End Get
    Set(ByVal Value As String)
      mdpaNomeDepend = Value
    End Set
  End Property

  Public Property DataNascDep() As String
    Get
      DataNascDep = mdpaDataNascDep
    End Get
    Set(ByVal Value As String)
      mdpaDataNascDep = Value
    End Set
  End Property

  Public Property SexoDepend() As String
    Get
      SexoDepend = mdpaSexoDepend
    End Get
    Set(ByVal Value As String)
      mdpaSexoDepend = Value
    End Set
  End Property

  Public Property TipoBeneficiario() As String
    Get
      TipoBeneficiario = mdpaTipoBeneficiario
    End Get
    Set(ByVal Value As String)
      mdpaTipoBeneficiario = Value
    End Set
  End Property

  Public Property BenefPenJudic() As Short
    Get
      BenefPenJudic = mdpaBenefPenJudic
    End Get
    Set(ByVal Value As Short)
      mdpaBenefPenJudic = Value
    End Set
  End Property

  Public Property Beneficiario() As Short
    Get
      Beneficiario = mdpaBeneficiario
    End Get
    Set(ByVal Value As Short)
      mdpaBeneficiario = Value
    End Set
  End Property

  Public Property CPFNumeroDigito() As String
    Get
      CPFNumeroDigito = mdpaCPFNumeroDigito
    End Get
    Set(ByVal Value As String)
      mdpaCPFNumeroDigito = Value
    End Set
  End Property

  Public Property Reserva() As String
    Get
      Reserva = mdpaReserva
    End Get
    Set(ByVal Value As String)
      mdpaReserva = Value
    End Set
  End Property

  Public Property EstadoCivil() As String
    Get
      EstadoCivil = mdpaEstadoCivil
    End Get
    Set(ByVal Value As String)
      mdpaEstadoCivil = Value
    End Set
  End Property

  Public Property NomeMae() As String
    Get
      NomeMae = mdpaNomeMae
    End Get
    Set(ByVal Value As String)
      mdpaNomeMae = Value
    End Set
  End Property

  Public Property IdPrevind() As Short
    Get
      IdPrevind = mdpaIdPrevind
    End Get
    Set(ByVal Value As Short)
      mdpaIdPrevind = Value
    End Set
  End Property

  Public Property Estudante() As Short
    Get
      Estudante = mdpaEstudante
    End Get
    Set(ByVal Value As Short)
      mdpaEstudante = Value
    End Set
  End Property

  Public Property BenefAssMedica() As Short
    Get
      BenefAssMedica = mdpaBenefAssMedica
    End Get
    Set(ByVal Value As Short)
      mdpaBenefAssMedica = Value
    End Set
  End Property

  ''' <summary>
  ''' Setting the connection also switches MontaSet to whole-set mode through mvarTotalSet.
  ''' </summary>
  Public Property BD() As ADODB.Connection
    Get
      BD = mvarCn
    End Get
    Set(ByVal Value As ADODB.Connection)
      mvarCn = Value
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

  Public WriteOnly Property OrdemSet() As Short
    Set(ByVal Value As Short)
      mvarOrdemSet = Value
    End Set
  End Property

  ''' <summary>
  ''' Rebuilds mvarDset for mdpaCodPreCad and loads its first row into the fields. The join syntax
  ''' depends on mvarTipoBanco: 0 uses INNER and LEFT JOIN, 1 uses the Oracle (+) outer join, and
  ''' any other value uses a plain join, which leaves out dependents whose dpaTipoBeneficiario has
  ''' no TIPBENEF match. Retorno ends as 1 for no rows, 2 for a missing connection or an error,
  ''' otherwise what sMoveDados sets.
  ''' </summary>
  Public Sub MontaSet()
    Dim xSql As String
    xSql = ""
    ' Monta Set de registros de acordo com
    ' o filtro desejado
    If mvarCn Is Nothing Then
      Call MsgBox6("oDepend:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
      mvarRetorno = 2
      Exit Sub
    End If
    ' The recordset field is closed and dropped here and replaced by the new query result.
    On Error GoTo TrataErro
    ' The previous recordset is closed only while its state is open, so one already closed, for
    ' example by an earlier failure, is not closed a second time.
    If mvarDset IsNot Nothing AndAlso (mvarDset.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then mvarDset.Close()
    mvarDset = Nothing
    If mvarTipoBanco = 0 Then
      'Estrutura SQL 89
      xSql = "SELECT * FROM  (DEPENDENTE_ADM"
      xSql = xSql & " INNER JOIN TIPO_DEPEND ON"
      xSql = xSql & "  DEPENDENTE_ADM.dpaTipoDepend=TIPO_DEPEND.tdpTipoDepend)"
      xSql = xSql & " LEFT JOIN TIPBENEF ON"
      xSql = xSql & "  DEPENDENTE_ADM.dpaTipoBeneficiario=TIPBENEF.cadCoddetAssunto"
      xSql = xSql & " WHERE dpaCodPrecad = " & mdpaCodPreCad
    ElseIf mvarTipoBanco = 1 Then
      'Estrutura ORACLE
      xSql = "SELECT * FROM  DEPENDENTE_ADM,TIPO_DEPEND,TIPBENEF"
      xSql = xSql & " WHERE DEPENDENTE_ADM.dpaTipoDepend=TIPO_DEPEND.tdpTipoDepend"
      xSql = xSql & " AND DEPENDENTE_ADM.dpaTipoBeneficiario=TIPBENEF.cadCoddetAssunto(+)"
      xSql = xSql & " AND dpaCodPreCad = " & mdpaCodPreCad
    Else
      'Outras Estruturas
      xSql = "SELECT * FROM  DEPENDENTE_ADM,TIPO_DEPEND,TIPBENEF"
      xSql = xSql & " WHERE DEPENDENTE_ADM.dpaTipoDepend=TIPO_DEPEND.tdpTipoDepend"
      xSql = xSql & " AND DEPENDENTE_ADM.dpaTipoBeneficiario=TIPBENEF.cadCoddetAssunto"
      xSql = xSql & " AND dpaCodPreCad = " & mdpaCodPreCad
    End If
    ' Every branch above ends inside its WHERE clause on dpaCodPreCad, which is what lets this AND
    ' attach to any of them.
    If Not mvarTotalSet Then
      xSql = xSql & " AND dpaNroDepend = " & mdpaNroDepend
    End If
    ' Ordering by dependent number makes LeProximo walk upward: the first row loaded is the lowest
    ' number.
    xSql = xSql & " ORDER BY dpaNroDepend"
    mvarDset = mvarCn.Execute(xSql)
    If mvarDset.EOF Then
      mvarRetorno = 1
      Exit Sub
    End If
    sMoveDados()
    Exit Sub
TrataErro:
    Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
    mvarRetorno = 2
    Exit Sub
  End Sub

  ''' <summary>
  ''' Checks whether the row for mdpaCodPreCad and mdpaNroDepend exists, storing the answer in
  ''' mvarChaveExiste and marking that the check ran so Salva can proceed. It returns False both for
  ''' a missing row and for an error; only mvarBuscaChave tells them apart. The row's values are not
  ''' loaded into the fields.
  ''' </summary>
  Public Function BuscaChave() As Boolean
    'Posiciona estrutura de indices em registro especificado
    Dim xSql As String
    Dim RdTmp As ADODB.Recordset
    xSql = ""
    'Verifica se Banco de Dados foi passado
    If mvarTipoBanco = -1 Then
      Call MsgBox6("oDepAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
      Exit Function
    End If
    On Error GoTo TrataErro
    xSql = "SELECT * FROM " & mvarBDEsquema & "DEPENDENTE_ADM"
    xSql = xSql & " WHERE "
    xSql = xSql & " dpaCodPreCad =" & CStr(mdpaCodPreCad)
    xSql = xSql & " AND dpaNroDepend = " & mdpaNroDepend
    RdTmp = mvarCn.Execute(xSql)
    If RdTmp.EOF Then
      mvarChaveExiste = False
      BuscaChave = False
    Else
      mvarChaveExiste = True
      BuscaChave = True
    End If
    mvarBuscaChave = True
FechaArquivos:
    If RdTmp IsNot Nothing Then RdTmp.Close()
    RdTmp = Nothing
    Exit Function
TrataErro:
    Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
    mvarBuscaChave = False
    BuscaChave = False
    Resume FechaArquivos
  End Function

  ''' <summary>
  ''' Writes the fields to DEPENDENTE_ADM, choosing the statement from pModo and the last BuscaChave
  ''' result. pModo 1 with a missing key inserts and any other pModo with an existing key updates;
  ''' pModo 1 with an existing key sets Retorno 15 and any other pModo with a missing key sets 45,
  ''' both without touching the database. Success sets Retorno 0, an error sets 2.
  ''' </summary>
  Public Sub Salva(ByVal pModo As Short)
    '0 -> Salva alteracoes
    '1 -> Inclui
    Dim xSql As String
    Dim xModo As Short
    xSql = ""
    ' Under Option Strict Off the Boolean is compared with 0, so this test is True when the flag
    ' is False.
    If mvarBuscaChave = 0 Then
      Call MsgBox6("oDepAdm:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
      mvarRetorno = 2
      Exit Sub
    End If
    On Error GoTo TrataErro
    If Not mvarChaveExiste Then
      'Chave Nao existe: So permite Inclusao
      If pModo = 1 Then
        xModo = 1
      Else
        mvarRetorno = 45
        Exit Sub
      End If
    Else
      If pModo <> 1 Then
        xModo = 0
      Else
        mvarRetorno = 15
        Exit Sub
      End If
    End If
    If xModo = 1 Then
      'Monta Instrucao de Insert
      xSql = "INSERT INTO " & mvarBDEsquema & "DEPENDENTE_ADM("
      xSql = xSql & "dpaCodPreCad,"
      xSql = xSql & "dpaNroDepend,"
      xSql = xSql & "dpaTipoDepend,"
      xSql = xSql & "dpaNomeDepend,"
      xSql = xSql & "dpaDataNascDep,"
      xSql = xSql & "dpaSexoDepend,"
      xSql = xSql & "dpaTipoBeneficiario,"
      xSql = xSql & "dpaBenefPenJudic,"
      xSql = xSql & "dpaBeneficiario,"
      xSql = xSql & "dpaCPFNumeroDigito,"
      xSql = xSql & "dpaEstudante,"
      xSql = xSql & "dpaBenefAssMedica,"
      xSql = xSql & "dpaEstadoCivil,"
      xSql = xSql & "dpaIdPrevind,"
      xSql = xSql & "dpaNomeMae)"
      xSql = xSql & " VALUES ("
      xSql = xSql & "'" & CStr(mdpaCodPreCad) & "',"
      xSql = xSql & CStr(mdpaNroDepend) & ","
      xSql = xSql & "'" & Replace(mdpaTipoDepend, "'", "''") & "',"
      xSql = xSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mdpaNomeDepend) & "',"
      ' Insert writes NULL only for a blank or all-space date; any other text is passed to
      ' CR_FormatDataEdit together with the database type.
      If Trim(mdpaDataNascDep) = "" Then
        xSql = xSql & "NULL,"
      Else
        xSql = xSql & CR77Lib.oLib.CR_FormatDataEdit(mdpaDataNascDep, mvarTipoBanco, "") & ","
      End If
      xSql = xSql & "'" & Replace(mdpaSexoDepend, "'", "''") & "',"
      xSql = xSql & "'" & Replace(mdpaTipoBeneficiario, "'", "''") & "',"
      xSql = xSql & mdpaBenefPenJudic & ","
      xSql = xSql & mdpaBeneficiario & ","
      xSql = xSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mdpaCPFNumeroDigito) & "',"
      xSql = xSql & mdpaEstudante & ","
      xSql = xSql & mdpaBenefAssMedica & ","
      xSql = xSql & "'" & Replace(mdpaEstadoCivil, "'", "''") & "',"
      xSql = xSql & mdpaIdPrevind & ","
      xSql = xSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mdpaNomeMae) & "')"
    Else
      'Monta Instrucao de Update
      xSql = "UPDATE " & mvarBDEsquema & "DEPENDENTE_ADM SET "
      xSql = xSql & "dpaTipoDepend ='" & Replace(mdpaTipoDepend, "'", "''") & "',"
      xSql = xSql & "dpaNomeDepend ='" & CR77Lib.oLib.CR_fCheckTexto(mdpaNomeDepend) & "',"
      ' Unlike the insert branch, the update tests with IsDate6, so non-blank text that fails
      ' IsDate6 is stored as NULL here.
      If Not IsDate6(mdpaDataNascDep) Then
        xSql = xSql & "dpaDataNascDep = NULL,"
      Else
        xSql = xSql & "dpaDataNascDep = " & CR77Lib.oLib.CR_FormatDataEdit(mdpaDataNascDep, mvarTipoBanco, "") & ","
      End If
      xSql = xSql & "dpaSexoDepend ='" & Replace(mdpaSexoDepend, "'", "''") & "',"
      xSql = xSql & "dpaTipoBeneficiario ='" & Replace(mdpaTipoBeneficiario, "'", "''") & "',"
      xSql = xSql & "dpaBenefPenJudic = " & CStr(mdpaBenefPenJudic) & ","
      xSql = xSql & "dpaBeneficiario = " & CStr(mdpaBeneficiario) & ","
      xSql = xSql & "dpaCPFNumeroDigito ='" & CR77Lib.oLib.CR_fCheckTexto(mdpaCPFNumeroDigito) & "',"
      xSql = xSql & "dpaEstudante = " & CStr(mdpaEstudante) & ","
      xSql = xSql & "dpaBenefAssMedica = " & CStr(mdpaBenefAssMedica) & ","
      xSql = xSql & "dpaEstadoCivil ='" & Replace(mdpaEstadoCivil, "'", "''") & "',"
      xSql = xSql & "dpaIdPrevind = " & CStr(mdpaIdPrevind) & ","
      xSql = xSql & "dpaNomeMae ='" & CR77Lib.oLib.CR_fCheckTexto(mdpaNomeMae) & "'"
      ' The key columns appear only in the WHERE clause, so an update cannot change dpaCodPreCad
      ' or dpaNroDepend.
      xSql = xSql & " WHERE "
      xSql = xSql & " dpaCodPreCad =" & CStr(mdpaCodPreCad)
      xSql = xSql & " AND dpaNroDepend = " & mdpaNroDepend
    End If
    mvarCn.Execute(xSql, , ADODB.CommandTypeEnum.adCmdUnspecified)
    mvarRetorno = 0
FechaArquivos:
    Exit Sub
TrataErro:
    Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
    mvarRetorno = 2
    Resume FechaArquivos
  End Sub

  ''' <summary>
  ''' Copies the current row of mvarDset into the fields, mapping NULL to 0 for numbers and to an
  ''' empty string for text, then sets Retorno 0. It reads the joined columns that only MontaSet's
  ''' query supplies, and a failure partway leaves the fields before it already overwritten.
  ''' </summary>
  Private Sub sMoveDados()
    On Error GoTo TrataErro
    If mvarDset Is Nothing Then
      mvarRetorno = 1
      Exit Sub
    End If
    If mvarDset.EOF Then
      mvarRetorno = 1
      Exit Sub
    End If
    ' Move Propriedades
    If IsDBNull(mvarDset.Fields.Item("dpaCodPreCad").Value) Then
      mdpaCodPreCad = 0
    Else
      mdpaCodPreCad = mvarDset.Fields.Item("dpaCodPreCad").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaNrodepend").Value) Then
      mdpaNroDepend = 0
    Else
      mdpaNroDepend = mvarDset.Fields.Item("dpaNrodepend").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaTipodepend").Value) Then
      mdpaTipoDepend = ""
    Else
      mdpaTipoDepend = mvarDset.Fields.Item("dpaTipodepend").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaNomedepend").Value) Then
      mdpaNomeDepend = ""
    Else
      mdpaNomeDepend = mvarDset.Fields.Item("dpaNomedepend").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaDataNascdep").Value) Then
      mdpaDataNascDep = ""
    Else
      mdpaDataNascDep = mvarDset.Fields.Item("dpaDataNascdep").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaSexodepend").Value) Then
      mdpaSexoDepend = ""
    Else
      mdpaSexoDepend = mvarDset.Fields.Item("dpaSexodepend").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaTipoBeneficiario").Value) Then
      mdpaTipoBeneficiario = ""
    Else
      mdpaTipoBeneficiario = mvarDset.Fields.Item("dpaTipoBeneficiario").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaBenefPenJudic").Value) Then
      mdpaBenefPenJudic = 0
    Else
      mdpaBenefPenJudic = mvarDset.Fields.Item("dpaBenefPenJudic").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaBeneficiario").Value) Then
      mdpaBeneficiario = 0
    Else
      mdpaBeneficiario = mvarDset.Fields.Item("dpaBeneficiario").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("dpaCPFNumeroDigito").Value) Then
      mdpaCPFNumeroDigito = ""
    Else
      mdpaCPFNumeroDigito = mvarDset.Fields.Item("dpaCPFNumeroDigito").Value
    End If

    If IsDBNull(mvarDset.Fields.Item("tdpDescTpDepend").Value) Then
      mdpaTpDepExt = ""
    Else
      mdpaTpDepExt = mvarDset.Fields.Item("tdpDescTpDepend").Value
    End If
    If IsDBNull(mvarDset.Fields.Item("cadDenominacao").Value) Then
      mdpaTpBenExt = ""
    Else
      mdpaTpBenExt = mvarDset.Fields.Item("cadDenominacao").Value
    End If


    ' Only the value 1 sets the flag; any other number gives False.
    If mvarDset.Fields.Item("tdpValidoSF").Value = 1 Then
      mdpaValeSF = True
    Else
      mdpaValeSF = False
    End If
    If mvarDset.Fields.Item("tdpValidoIRRF").Value = 1 Then
      mdpaValeIRRF = True
    Else
      mdpaValeIRRF = False
    End If

    ' Prefixing "0" by string concatenation turns NULL into "0" and, for example, 18 into "018",
    ' which the implicit conversion to Short reads back as 18.
    mdpaIdadeLimiteSF = 0 & mvarDset.Fields.Item("tdpSFLimiteIdade").Value
    mdpaIdadeLimiteIRRF = 0 & mvarDset.Fields.Item("tdpIRRFLimiteIdade").Value

    mdpaBenefAssMedica = 0 & mvarDset.Fields.Item("dpaBenefAssMedica").Value
    mdpaEstudante = 0 & mvarDset.Fields.Item("dpaEstudante").Value

    ' Concatenating with an empty string turns NULL into "" without an explicit IsDBNull test.
    mdpaEstadoCivil = "" & mvarDset.Fields.Item("dpaEstadoCivil").Value
    mdpaIdPrevind = 0 & mvarDset.Fields.Item("dpaIdPrevind").Value
    mdpaNomeMae = "" & mvarDset.Fields.Item("dpaNomeMae").Value

    mvarRetorno = 0
    Exit Sub
TrataErro:
    Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
    mvarRetorno = 2
    Exit Sub
    Resume
  End Sub

  ''' <summary>
  ''' Deletes by mdpaCodPreCad; with pTipo greater than 0 only the row for mdpaNroDepend goes, while
  ''' 0, the default, or a negative value removes every dependent of that code. BuscaChave is not
  ''' required, and a delete that matches no row still sets Retorno 0.
  ''' </summary>
  Public Sub Exclui(Optional ByRef pTipo As Short = 0)
    'Tipo = 1 ->Exclui Chave corrente/Tipo = 0 Exclui todos registros
    Dim xSql As String
    xSql = ""
    On Error GoTo TrataErro
    xSql = "DELETE FROM " & mvarBDEsquema & "DEPENDENTE_ADM"
    xSql = xSql & " WHERE "
    xSql = xSql & " dpaCodPreCad =" & CStr(mdpaCodPreCad)
    If pTipo > 0 Then
      xSql = xSql & " AND dpaNroDepend = " & mdpaNroDepend
    End If
    mvarCn.Execute(xSql, , ADODB.CommandTypeEnum.adCmdUnspecified)
    mvarRetorno = 0
    Exit Sub
TrataErro:
    Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
    mvarRetorno = 2
  End Sub

  ''' <summary>
  ''' Advances mvarDset and loads the new row. With On Error Resume Next, errors here never reach
  ''' CR_TrataErros, and Retorno is set only by the EOF check or by sMoveDados.
  ''' </summary>
  Public Sub LeProximo()
    ' Recupera o Proximo Registro da coleção
    On Error Resume Next
    If mvarDset Is Nothing Then
      mvarRetorno = 1
      Exit Sub
    End If
    mvarDset.MoveNext()
    If mvarDset.EOF Then
      mvarRetorno = 1
    Else
      sMoveDados()
    End If
  End Sub


  Private Sub Class_Initialize_VB6()
  End Sub

  ''' <summary>
  ''' Errors are ignored so a recordset that is already closed does not stop the cleanup; a second
  ''' run finds the field Nothing and does nothing.
  ''' </summary>
  Private Sub Class_Terminate_VB6()
    On Error Resume Next
    If mvarDset IsNot Nothing Then mvarDset.Close()
    mvarDset = Nothing
  End Sub


  Public Sub New()
    MyBase.New()
    Class_Initialize_VB6()
  End Sub


  Public Sub Dispose() Implements System.IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

  ''' <summary>
  ''' The disposing flag is not consulted; every call goes through the same recordset cleanup.
  ''' </summary>
  Protected Overridable Sub Dispose(disposing As Boolean)
    Class_Terminate_VB6()
  End Sub
End Class
