' Maps rows of RES_PROC_SELETIVO to in-memory fields and back, using an ADODB connection that the
' caller supplies. MontaSet builds a SELECT from the key or the list filters held in the fields.
' It keeps the recordset open and copies its first row into the fields through sMoveDados, and
' LeProximo then advances that same recordset one row at a time. Salva writes the fields back as
' an INSERT or an UPDATE, chosen by a mode flag and an existence check. Exclui deletes the process
' together with its candidates and selection phases. The public operations report their outcome in
' Retorno instead of throwing: 0 for success, 1 for no row or end of set, and 2 for an error
' passed to oErr.CR_ExibeErros.
Option Strict Off
Option Explicit On
Imports ADODB

''' <summary>
''' Usual order of calls: set BDClasse and BDConexao, then TotalSet if needed, then fill the key or
''' filter properties, call MontaSet, Salva or Exclui, and read Retorno afterwards.
''' </summary>
Friend Class o76ProcSeletivos
  Implements System.IDisposable

  '------------------------------------------------------------
  ' Declaração de Variáveis
  '------------------------------------------------------------
  Private mvarCn As Connection 'local copy
  ''' <summary>
  ''' Recordset opened by the last MontaSet. LeProximo advances it and sMoveDados reads its current
  ''' row, so it must stay alive between those calls.
  ''' </summary>
  Private mvarDset As Recordset
  ''' <summary>
  ''' Result code of the last operation: 0 means success, 1 means no row or end of the set, and 2
  ''' means an error.
  ''' </summary>
  Private mvarRetorno As Short
  ''' <summary>
  ''' When False, MontaSet fetches the single row matching the company and process code. When True,
  ''' it lists rows filtered by status and branch.
  ''' </summary>
  Private mvarTotalSet As Boolean
  ''' <summary>
  ''' Database kind. It chooses the numeric ordering syntax and the date literal format, and decides
  ''' whether Exclui opens a transaction.
  ''' </summary>
  Private mvarTipoBanco As Short
  Private mpslCodEmpresa As String
  Private mpslCodProcSeletivo As String
  Private mpslDenominacao As String
  Private mpslDataInicio As String
  Private mpslDataEncerramento As String
  Private mpslNroFilial As Short
  ''' <summary>
  ''' After a read, holds pslStatus exactly as stored, and Salva writes it back unchanged. In list
  ''' mode, MontaSet instead treats it as a filter offset by one.
  ''' </summary>
  Private mpslStatus As Short
  Private mpslObservacao1 As String
  Private mpslObservacao2 As String
  Private mpslObservacao3 As String
  Private mpslObservacao4 As String
  ''' <summary>
  ''' When 1, list mode orders by the numeric value of the process code. With that ordering, code 10
  ''' sorts after 9 instead of right after 1.
  ''' </summary>
  Private mvarProcSeletivoNumerico As Short
  Private mpslObservacao5 As String
  Private mpslObservacao6 As String
  Private mpslObservacao7 As String
  Private mpslObservacao8 As String
  Private mpslObservacao9 As String
  Private mpslObservacao10 As String
  Private mpslDiasLimite As Short
  Private mpslCodLotacao As String
  Private mpslTipoProcSeletivo As Short
  Private mpslCodCargo As String
  Private mpslNomeCliente As String
  Private mpslDataLimite As String
  Private mpslTotalVagas As Short

  '------------------------------------------------------------
  ' Implementação dos acessos aos campos
  '------------------------------------------------------------

  Public Property CodEmpresa() As String
    Get
      CodEmpresa = mpslCodEmpresa
    End Get
    Set(ByVal value As String)
      mpslCodEmpresa = value
    End Set
  End Property

  Public Property CodLotacao() As String
    Get
      CodLotacao = mpslCodLotacao
    End Get
    Set(ByVal value As String)
      mpslCodLotacao = value
    End Set
  End Property

  Public Property CodCargo() As String
    Get
      CodCargo = mpslCodCargo
    End Get
    Set(ByVal value As String)
      mpslCodCargo = value
    End Set
  End Property

  ''' <summary>
  ''' There is no setter. The value comes only from sMoveDados, and Salva writes whatever it holds,
  ''' so a record that was never loaded stores the empty string set in New.
  ''' </summary>
  Public ReadOnly Property NomeCliente() As String
    Get
      NomeCliente = mpslNomeCliente
    End Get
  End Property

  ''' <summary>
  ''' Affects only the ORDER BY clause that MontaSet builds in list mode.
  ''' </summary>
  Public WriteOnly Property ProcSeletivoNumerico() As Short
    Set(ByVal value As Short)
      mvarProcSeletivoNumerico = value
    End Set
  End Property

  Public Property Observacao1() As String
    Get
      Observacao1 = mpslObservacao1
    End Get
    Set(ByVal value As String)
      mpslObservacao1 = value
    End Set
  End Property

  Public Property Observacao2() As String
    Get
      Observacao2 = mpslObservacao2
    End Get
    Set(ByVal value As String)
      mpslObservacao2 = value
    End Set
  End Property

  Public Property Observacao3() As String
    Get
      Observacao3 = mpslObservacao3
    End Get
    Set(ByVal value As String)
      mpslObservacao3 = value
    End Set
  End Property

  Public Property Observacao4() As String
    Get
      Observacao4 = mpslObservacao4
    End Get
    Set(ByVal value As String)
      mpslObservacao4 = value
    End Set
  End Property

  Public Property Observacao5() As String
    Get
      Observacao5 = mpslObservacao5
    End Get
    Set(ByVal value As String)
      mpslObservacao5 = value
    End Set
  End Property

  Public Property Observacao6() As String
    Get
      Observacao6 = mpslObservacao6
    End Get
    Set(ByVal value As String)
      mpslObservacao6 = value
    End Set
  End Property

  Public Property Observacao7() As String
    Get
      Observacao7 = mpslObservacao7
    End Get
    Set(ByVal value As String)
      mpslObservacao7 = value
    End Set
  End Property

  Public Property Observacao8() As String
    Get
      Observacao8 = mpslObservacao8
    End Get
    Set(ByVal value As String)
      mpslObservacao8 = value
    End Set
  End Property

  Public Property Observacao9() As String
    Get
      Observacao9 = mpslObservacao9
    End Get
    Set(ByVal value As String)
      mpslObservacao9 = value
    End Set
  End Property

  Public Property Observacao10() As String
    Get
      Observacao10 = mpslObservacao10
    End Get
    Set(ByVal value As String)
      mpslObservacao10 = value
    End Set
  End Property

  Public Property CodProcSeletivo() As String
    Get
      CodProcSeletivo = mpslCodProcSeletivo
    End Get
    Set(ByVal value As String)
      mpslCodProcSeletivo = value
    End Set
  End Property

  Public Property Denominacao() As String
    Get
      Denominacao = mpslDenominacao
    End Get
    Set(ByVal value As String)
      mpslDenominacao = value
    End Set
  End Property

  Public Property DataInicio() As String
    Get
      DataInicio = mpslDataInicio
    End Get
    Set(ByVal value As String)
      mpslDataInicio = value
    End Set
  End Property

  Public Property DataEncerramento() As String
    Get
      DataEncerramento = mpslDataEncerramento
    End Get
    Set(ByVal value As String)
      mpslDataEncerramento = value
    End Set
  End Property

  Public Property DataLimite() As String
    Get
      DataLimite = mpslDataLimite
    End Get
    Set(ByVal value As String)
      mpslDataLimite = value
    End Set
  End Property

  Public Property NroFilial() As Short
    Get
      NroFilial = mpslNroFilial
    End Get
    Set(ByVal value As Short)
      mpslNroFilial = value
    End Set
  End Property

  Public Property Status() As Short
    Get
      Status = mpslStatus
    End Get
    Set(ByVal value As Short)
      mpslStatus = value
    End Set
  End Property

  Public Property DiasLimite() As Short
    Get
      DiasLimite = mpslDiasLimite
    End Get
    Set(ByVal value As Short)
      mpslDiasLimite = value
    End Set
  End Property

  Public Property TotalVagas() As Short
    Get
      TotalVagas = mpslTotalVagas
    End Get
    Set(ByVal value As Short)
      mpslTotalVagas = value
    End Set
  End Property

  Public Property TipoProcSeletivo() As Short
    Get
      TipoProcSeletivo = mpslTipoProcSeletivo
    End Get
    Set(ByVal value As Short)
      mpslTipoProcSeletivo = value
    End Set
  End Property

  '------------------------------------------------------------
  ' Implementação das Interfaces com o BD
  '------------------------------------------------------------

  Public Property BDConexao() As Connection
    Get
      BDConexao = mvarCn
    End Get
    Set(ByVal value As Connection)
      mvarCn = value
      ' Assigning a connection switches MontaSet to list mode. To fetch one record, set TotalSet
      ' to False after this assignment, not before.
      mvarTotalSet = True
    End Set
  End Property

  Public ReadOnly Property Retorno() As Short
    Get
      ' Read this after every call, because failures surface here and not as exceptions.
      Retorno = mvarRetorno
    End Get
  End Property

  Public WriteOnly Property TotalSet() As Boolean
    Set(ByVal value As Boolean)
      mvarTotalSet = value
    End Set
  End Property

  Public WriteOnly Property BDClasse() As Short
    Set(ByVal value As Short)
      ' Stored for dialect choices in MontaSet, Salva and Exclui.
      mvarTipoBanco = value
    End Set
  End Property

  Public Sub MontaSet()
    ' --------------------------------------------------
    ' Monta um recordset com base na chave
    ' --------------------------------------------------
    Dim mvarSql As String
    mvarSql = ""

    On Error GoTo MontaSet_Err

    If Not mvarCn Is Nothing Then
      ' The old reference is dropped before the query. If Execute then fails, LeProximo finds
      ' Nothing and returns 1 instead of walking stale rows.
      mvarDset = Nothing

      ' With no company, WHERE 1=1 lets each later clause start with AND, and rows of all
      ' companies match.
      If Trim(mpslCodEmpresa) = "" Then
        mvarSql = "SELECT * FROM RES_PROC_SELETIVO WHERE 1=1"
      Else
        mvarSql = "SELECT * FROM RES_PROC_SELETIVO"
        ' Single quotes are doubled, so a code containing an apostrophe stays inside the SQL
        ' string literal.
        mvarSql = mvarSql & " WHERE pslCodEmpresa='" & Replace(mpslCodEmpresa, "'", "''") & "'"
      End If

      If mvarTotalSet = False Then

        ' Single-record mode uses both key parts. With an empty company, this matches the process
        ' code in any company.
        mvarSql = mvarSql & " AND pslCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"

      Else

        ' The filter is offset by one so that 0 means no filter. For example, 1 matches a stored 0
        ' or NULL, 2 matches a stored 1, and 3 matches a stored 2.
        If mpslStatus > 0 Then
          If mpslStatus = 1 Then
            mvarSql = mvarSql & " AND (pslStatus=" & CStr(mpslStatus - 1) & " OR pslStatus is null)"
          Else
            mvarSql = mvarSql & " AND pslStatus=" & CStr(mpslStatus - 1)
          End If
        End If

        ' A branch of 0 or below adds no filter, so all branches are listed.
        If mpslNroFilial > 0 Then
          mvarSql = mvarSql & " AND pslNroFilial=" & CStr(mpslNroFilial)
        End If

        If mvarProcSeletivoNumerico = 1 Then

          ' Val is used for kind 0, TO_NUMBER for kind 1 and for any unlisted kind, and CAST to
          ' int for kind 2 or when HSIS.BDClasse is 3 or 4.
          If mvarTipoBanco = 0 Then

            mvarSql = mvarSql & " ORDER BY Val(pslCodProcSeletivo) ASC"

          ElseIf mvarTipoBanco = 1 Then

            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"

          ElseIf mvarTipoBanco = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then

            mvarSql = mvarSql & " ORDER BY Cast(pslCodProcSeletivo as int) ASC"

          Else

            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"

          End If

        Else

          ' Plain text ordering: '10' sorts before '9'.
          mvarSql = mvarSql & " ORDER BY pslCodProcSeletivo ASC"

        End If

      End If

      ' The recordset stays open in mvarDset, and only its first row is copied into the fields
      ' here.
      mvarDset = mvarCn.Execute(mvarSql, , 0)

      If mvarDset.EOF Then
        ' With no rows, the fields keep their earlier values, including the key or filters used
        ' for this query.
        mvarRetorno = 1
      Else
        Call sMoveDados()
      End If
    Else
      ' Without a connection, nothing is queried: the error is reported with code 2002 and Retorno
      ' becomes 2.
      oErr.CR_ExibeErros(2002, "", 16, "Método: MontaSet", 1)
      mvarRetorno = 2
    End If
    Exit Sub

MontaSet_Err:
    ' Any runtime error in building or running the query ends here, and the recordset may be
    ' Nothing or only partly read.
    oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
    mvarRetorno = 2
  End Sub

  ''' <summary>
  ''' pModo 1 means insert a new row. Any other value means update the row with the current key.
  ''' </summary>
  Public Sub Salva(ByVal pModo As Short)
    ' --------------------------------------------------
    ' Salva o objeto no banco de dados
    ' --------------------------------------------------

    Dim mvarSql As String
    Dim DUPCHK As Recordset
    Dim mexiste As Short
    On Error GoTo Salva_Err

    mvarSql = "SELECT * FROM RES_PROC_SELETIVO"
    mvarSql = mvarSql & " WHERE pslCodEmpresa='" & Replace(mpslCodEmpresa, "'", "''") & "'"
    mvarSql = mvarSql & " AND pslCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"

    ' The existence check uses the full key. It decides between INSERT and UPDATE and rejects
    ' mismatched cases before anything is written.
    DUPCHK = mvarCn.Execute(mvarSql, , 0)

    If DUPCHK.EOF Then
      If pModo = 1 Then
        ' Here mexiste = 1 means "insert a new row", not that the row exists.
        mexiste = 1
      Else
        ' Update of a row that does not exist: reported with code 45, and nothing is written.
        oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 1)
        mvarRetorno = 2
        GoTo Salva_Sai
      End If
    Else
      If pModo <> 1 Then
        mexiste = 0
      Else
        ' Insert of a key that already exists: reported with code 15, so a duplicate key never
        ' reaches the INSERT.
        oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 1)
        mvarRetorno = 2
        GoTo Salva_Sai
      End If
    End If

    If mexiste = 1 Then
      ' The column list and the VALUES list below must stay in the same order. Adding a column
      ' means adding it in both places.
      mvarSql = "INSERT INTO RES_PROC_SELETIVO"
      mvarSql = mvarSql & "(pslCodEmpresa,pslCodProcSeletivo,pslDenominacao,"
      mvarSql = mvarSql & "pslDataInicio,pslDataEncerramento,"
      mvarSql = mvarSql & "pslStatus,pslObservacao1,pslObservacao2,pslObservacao3,pslObservacao4,"
      mvarSql = mvarSql & "pslObservacao5,pslObservacao6,pslObservacao7,pslObservacao8,pslObservacao9,pslObservacao10,"
      mvarSql = mvarSql & "pslDiasLimite,pslNroFilial, pslCodLotacao,pslTipoProcSeletivo,pslCodCargo,"
      mvarSql = mvarSql & "pslNomeCliente,pslDataLimite,pslTotalVagas)"
      mvarSql = mvarSql & " VALUES ("

      mvarSql = mvarSql & "'" & Replace(mpslCodEmpresa, "'", "''") & "',"
      mvarSql = mvarSql & "'" & Replace(mpslCodProcSeletivo, "'", "''") & "',"
      ' Free-text fields pass through oLib.CR_fCheckTexto, while code fields below only get their
      ' quotes doubled.
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslDenominacao) & "',"

      ' A blank date becomes SQL NULL. Trim of a string that was never assigned also gives empty,
      ' so dates left unset by the caller are stored as NULL.
      If Trim(mpslDataInicio) = "" Then
        mvarSql = mvarSql & "NULL,"
      Else
        ' oLib.CR_FormatDataEdit returns the whole date expression for the current database kind,
        ' so nothing wraps it here.
        mvarSql = mvarSql & oLib.CR_FormatDataEdit(mpslDataInicio, mvarTipoBanco, "") & ","
      End If

      If Trim(mpslDataEncerramento) = "" Then
        mvarSql = mvarSql & "NULL,"
      Else
        mvarSql = mvarSql & oLib.CR_FormatDataEdit(mpslDataEncerramento, mvarTipoBanco, "") & ","
      End If

      ' Numeric fields are appended through CStr without quotes. A Short value can only produce
      ' digits and a sign.
      mvarSql = mvarSql & CStr(mpslStatus) & ","
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao1) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao2) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao3) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao4) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao5) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao6) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao7) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao8) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao9) & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao10) & "',"
      mvarSql = mvarSql & CStr(mpslDiasLimite) & ","
      mvarSql = mvarSql & CStr(mpslNroFilial) & ","

      mvarSql = mvarSql & "'" & Replace(mpslCodLotacao, "'", "''") & "',"
      mvarSql = mvarSql & CStr(mpslTipoProcSeletivo) & ","
      mvarSql = mvarSql & "'" & Replace(mpslCodCargo, "'", "''") & "',"
      mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslNomeCliente) & "',"
      If Trim(mpslDataLimite) = "" Then
        mvarSql = mvarSql & "NULL,"
      Else
        mvarSql = mvarSql & oLib.CR_FormatDataEdit(mpslDataLimite, mvarTipoBanco, "") & ","
      End If

      mvarSql = mvarSql & CStr(mpslTotalVagas) & ")"
    Else
      ' The UPDATE rewrites every column except the two key columns. Any property not loaded or
      ' set beforehand overwrites the stored value with its in-memory value.
      mvarSql = "UPDATE RES_PROC_SELETIVO"
      mvarSql = mvarSql & " SET pslDenominacao='" & oLib.CR_fCheckTexto(mpslDenominacao) & "',"
      If Trim(mpslDataInicio) = "" Then
        mvarSql = mvarSql & "pslDataInicio=NULL,"
      Else
        mvarSql = mvarSql & "pslDataInicio=" & oLib.CR_FormatDataEdit(mpslDataInicio, mvarTipoBanco, "") & ","
      End If
      If Trim(mpslDataEncerramento) = "" Then
        mvarSql = mvarSql & "pslDataEncerramento=NULL,"
      Else
        mvarSql = mvarSql & "pslDataEncerramento=" & oLib.CR_FormatDataEdit(mpslDataEncerramento, mvarTipoBanco, "") & ","
      End If
      mvarSql = mvarSql & "pslStatus=" & CStr(mpslStatus) & ","
      mvarSql = mvarSql & "pslObservacao1 ='" & oLib.CR_fCheckTexto(mpslObservacao1) & "',"
      mvarSql = mvarSql & "pslObservacao2 ='" & oLib.CR_fCheckTexto(mpslObservacao2) & "',"
      mvarSql = mvarSql & "pslObservacao3 ='" & oLib.CR_fCheckTexto(mpslObservacao3) & "',"
      mvarSql = mvarSql & "pslObservacao4 ='" & oLib.CR_fCheckTexto(mpslObservacao4) & "',"
      mvarSql = mvarSql & "pslObservacao5 ='" & oLib.CR_fCheckTexto(mpslObservacao5) & "',"
      mvarSql = mvarSql & "pslObservacao6 ='" & oLib.CR_fCheckTexto(mpslObservacao6) & "',"
      mvarSql = mvarSql & "pslObservacao7 ='" & oLib.CR_fCheckTexto(mpslObservacao7) & "',"
      mvarSql = mvarSql & "pslObservacao8 ='" & oLib.CR_fCheckTexto(mpslObservacao8) & "',"
      mvarSql = mvarSql & "pslObservacao9 ='" & oLib.CR_fCheckTexto(mpslObservacao9) & "',"
      mvarSql = mvarSql & "pslObservacao10 ='" & oLib.CR_fCheckTexto(mpslObservacao10) & "',"
      mvarSql = mvarSql & "pslDiasLimite=" & CStr(mpslDiasLimite) & ","
      mvarSql = mvarSql & "pslNroFilial=" & CStr(mpslNroFilial) & ","

      mvarSql = mvarSql & "pslCodLotacao ='" & Replace(mpslCodLotacao, "'", "''") & "',"
      mvarSql = mvarSql & "pslTipoProcSeletivo=" & CStr(mpslTipoProcSeletivo) & ","
      mvarSql = mvarSql & "pslCodCargo ='" & Replace(mpslCodCargo, "'", "''") & "',"
      mvarSql = mvarSql & "pslNomeCliente ='" & oLib.CR_fCheckTexto(mpslNomeCliente) & "',"
      If Trim(mpslDataLimite) = "" Then
        mvarSql = mvarSql & "pslDataLimite=NULL,"
      Else
        mvarSql = mvarSql & "pslDataLimite=" & oLib.CR_FormatDataEdit(mpslDataLimite, mvarTipoBanco, "") & ","
      End If

      mvarSql = mvarSql & "pslTotalVagas=" & CStr(mpslTotalVagas)

      ' The row is located by the same two key columns as the existence check above.
      mvarSql = mvarSql & " WHERE pslCodEmpresa='" & Replace(mpslCodEmpresa, "'", "''") & "'"
      mvarSql = mvarSql & " AND pslCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"
    End If

    ' If this fails, control jumps to Salva_Err with Retorno 2. If it succeeds, the next line sets
    ' Retorno to 0.
    mvarCn.Execute(mvarSql)

    mvarRetorno = 0

Salva_Sai:
    ' Reached on success, on both rejection paths and from the error handler through Resume, so
    ' the check recordset is always released.
    DUPCHK = Nothing
    Exit Sub

Salva_Err:
    oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)
    mvarRetorno = 2
    ' Resume clears the error state and continues at the shared cleanup.
    Resume Salva_Sai

    Resume
  End Sub

  ''' <summary>
  ''' Copies the current row of mvarDset into the fields. NULL becomes an empty string for text and
  ''' date columns and 0 for numeric ones.
  ''' </summary>
  Private Sub sMoveDados()

    On Error GoTo sMoveDados_Err

    If mvarDset Is Nothing Then
      mvarRetorno = 1
      Exit Sub
    End If
    If mvarDset.EOF Then
      mvarRetorno = 1
      Exit Sub
    End If

    ' This is the only column read without a DBNull check. With Option Strict Off, a NULL here
    ' raises a cast error and the handler sets Retorno 2.
    mpslCodEmpresa = mvarDset.Fields("pslCodEmpresa").Value

    If IsDBNull(mvarDset.Fields("pslCodProcSeletivo").Value) Then
      mpslCodProcSeletivo = ""
    Else
      mpslCodProcSeletivo = mvarDset.Fields("pslCodProcSeletivo").Value
    End If

    If IsDBNull(mvarDset.Fields("pslDenominacao").Value) Then
      mpslDenominacao = ""
    Else
      mpslDenominacao = mvarDset.Fields("pslDenominacao").Value
    End If

    If IsDBNull(mvarDset.Fields("pslDataInicio").Value) Then
      mpslDataInicio = ""
    Else
      ' If the provider returns a date value, the implicit conversion to String follows the
      ' current culture's date format. Salva later passes that text to CR_FormatDataEdit.
      mpslDataInicio = mvarDset.Fields("pslDataInicio").Value
    End If

    If IsDBNull(mvarDset.Fields("pslDataEncerramento").Value) Then
      mpslDataEncerramento = ""
    Else
      mpslDataEncerramento = mvarDset.Fields("pslDataEncerramento").Value
    End If

    If IsDBNull(mvarDset.Fields("pslNroFilial").Value) Then
      mpslNroFilial = 0
    Else
      ' Numeric columns are narrowed to Short implicitly. A stored value outside -32768 to 32767
      ' raises an overflow that ends in the handler.
      mpslNroFilial = mvarDset.Fields("pslNroFilial").Value
    End If

    If IsDBNull(mvarDset.Fields("pslStatus").Value) Then
      mpslStatus = 0
    Else
      mpslStatus = mvarDset.Fields("pslStatus").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao1").Value) Then
      mpslObservacao1 = ""
    Else
      mpslObservacao1 = mvarDset.Fields("pslObservacao1").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao2").Value) Then
      mpslObservacao2 = ""
    Else
      mpslObservacao2 = mvarDset.Fields("pslObservacao2").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao3").Value) Then
      mpslObservacao3 = ""
    Else
      mpslObservacao3 = mvarDset.Fields("pslObservacao3").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao4").Value) Then
      mpslObservacao4 = ""
    Else
      mpslObservacao4 = mvarDset.Fields("pslObservacao4").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao5").Value) Then
      mpslObservacao5 = ""
    Else
      mpslObservacao5 = mvarDset.Fields("pslObservacao5").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao6").Value) Then
      mpslObservacao6 = ""
    Else
      mpslObservacao6 = mvarDset.Fields("pslObservacao6").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao7").Value) Then
      mpslObservacao7 = ""
    Else
      mpslObservacao7 = mvarDset.Fields("pslObservacao7").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao8").Value) Then
      mpslObservacao8 = ""
    Else
      mpslObservacao8 = mvarDset.Fields("pslObservacao8").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao9").Value) Then
      mpslObservacao9 = ""
    Else
      mpslObservacao9 = mvarDset.Fields("pslObservacao9").Value
    End If

    If IsDBNull(mvarDset.Fields("pslObservacao10").Value) Then
      mpslObservacao10 = ""
    Else
      mpslObservacao10 = mvarDset.Fields("pslObservacao10").Value
    End If

    If IsDBNull(mvarDset.Fields("pslDiasLimite").Value) Then
      mpslDiasLimite = 0
    Else
      mpslDiasLimite = mvarDset.Fields("pslDiasLimite").Value
    End If

    If IsDBNull(mvarDset.Fields("pslCodLotacao").Value) Then
      mpslCodLotacao = ""
    Else
      mpslCodLotacao = mvarDset.Fields("pslCodLotacao").Value
    End If

    If IsDBNull(mvarDset.Fields("pslTipoProcSeletivo").Value) Then
      mpslTipoProcSeletivo = 0
    Else
      mpslTipoProcSeletivo = mvarDset.Fields("pslTipoProcSeletivo").Value
    End If

    If IsDBNull(mvarDset.Fields("pslCodCargo").Value) Then
      mpslCodCargo = ""
    Else
      mpslCodCargo = mvarDset.Fields("pslCodCargo").Value
    End If

    If IsDBNull(mvarDset.Fields("pslNomeCliente").Value) Then
      mpslNomeCliente = ""
    Else
      mpslNomeCliente = mvarDset.Fields("pslNomeCliente").Value
    End If

    If IsDBNull(mvarDset.Fields("pslDataLimite").Value) Then
      mpslDataLimite = ""
    Else
      mpslDataLimite = mvarDset.Fields("pslDataLimite").Value
    End If

    If IsDBNull(mvarDset.Fields("pslTotalVagas").Value) Then
      mpslTotalVagas = 0
    Else
      mpslTotalVagas = mvarDset.Fields("pslTotalVagas").Value
    End If

    ' Only a fully copied row reports success. An error partway leaves the earlier fields updated
    ' and the later ones stale.
    mvarRetorno = 0
    Exit Sub

sMoveDados_Err:
    oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
    mvarRetorno = 2
  End Sub


  Public Sub Exclui()
    ' --------------------------------------------------
    ' Exclui o objeto do banco de dados
    ' --------------------------------------------------
    Dim mvarSql As String

    On Error GoTo Exclui_Err

    mvarSql = ""
    ' All three deletes share one transaction, except on database kind 2, where each DELETE runs
    ' on its own.
    If mvarTipoBanco <> 2 Then
      mvarCn.BeginTrans()
    End If

    '-----------------------------------
    ' Esclui o PROCESSO SELTIVO no banco
    '-----------------------------------
    mvarSql = "DELETE FROM RES_PROC_SELETIVO"
    ' The process row is deleted first; the dependent rows follow in the same transaction.
    mvarSql = mvarSql & " WHERE pslCodEmpresa='" & Replace(mpslCodEmpresa, "'", "''") & "'"
    mvarSql = mvarSql & " AND pslCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"
    mvarCn.Execute(mvarSql)

    '-----------------------------------
    ' Esclui os CANDIDATOS no banco
    '-----------------------------------
    mvarSql = "DELETE FROM RES_PROC_CANDIDATO"
    ' Candidates are matched on the process code alone, without the company code.
    mvarSql = mvarSql & " WHERE cnpCodProcesso='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"
    mvarCn.Execute(mvarSql)

    '-----------------------------------
    ' Esclui as FASES DE SELEÇÂO no banco
    '-----------------------------------
    mvarSql = "DELETE FROM RES_FASES_SELECAO"
    ' Selection phases are also matched only on the process code.
    mvarSql = mvarSql & " WHERE fasCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"
    mvarCn.Execute(mvarSql)

    If mvarTipoBanco <> 2 Then
      ' The commit happens only after all three deletes succeed. A failure in any of them jumps to
      ' the handler before this point.
      mvarCn.CommitTrans()
    End If

    mvarRetorno = 0
    Exit Sub

Exclui_Err:
    oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
    mvarRetorno = 2
    If mvarTipoBanco <> 2 Then
      ' The rollback only runs when a transaction was opened, mirroring the BeginTrans condition.
      ' On kind 2, deletes that already ran stay in place.
      mvarCn.RollbackTrans()
    End If
  End Sub


  Public Sub LeProximo()
    ' --------------------------------------------------
    ' Lê o Próximo objeto do Banco de Dados
    ' --------------------------------------------------
    On Error Resume Next
    ' Walks the recordset left by MontaSet. Without a prior MontaSet, the result is just Retorno
    ' 1.
    If mvarDset Is Nothing Then
      mvarRetorno = 1
    Else
      ' Under On Error Resume Next, a failing MoveNext is skipped and EOF is still checked. Errors
      ' inside sMoveDados go to its own handler.
      mvarDset.MoveNext()
      If mvarDset.EOF Then
        ' At the end of the set, the fields still hold the last row that was read.
        mvarRetorno = 1
      Else
        Call sMoveDados()
      End If
    End If
  End Sub

  '------------------------------------------------------------
  ' Inicialização de variáveis da classe
  '------------------------------------------------------------
  Private Sub Class_Initialize_VB6()
  End Sub

  '------------------------------------------------------------
  ' Terminações da classe
  '------------------------------------------------------------
  Private Sub Class_Terminate_VB6()
    On Error Resume Next
    ' Releases only the recordset. The connection belongs to the caller and is never closed here.
    mvarDset = Nothing
  End Sub


  Public Sub New()
    MyBase.New()
    ' Inicializações
    mvarCn = Nothing
    mvarDset = Nothing
    ' Text fields start empty. The three date strings are left as Nothing, which Trim in Salva
    ' also treats as empty, and numeric fields start at 0.
    mpslCodEmpresa = ""
    mpslCodProcSeletivo = ""
    mpslDenominacao = ""
    mpslObservacao1 = ""
    mpslObservacao2 = ""
    mpslObservacao3 = ""
    mpslObservacao4 = ""
    mpslObservacao5 = ""
    mpslObservacao6 = ""
    mpslObservacao7 = ""
    mpslObservacao8 = ""
    mpslObservacao9 = ""
    mpslObservacao10 = ""
    mpslCodLotacao = ""
    mpslCodCargo = ""
    mpslNomeCliente = ""
    Class_Initialize_VB6()
  End Sub

  Public Sub Dispose() Implements System.IDisposable.Dispose
    Dispose(True)
    ' There is no finalizer in this class, so all cleanup happens through this explicit call.
    GC.SuppressFinalize(Me)
  End Sub

  Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    ' Ignores disposing: whichever way it is called, it only releases the recordset reference.
    Class_Terminate_VB6()
  End Sub

End Class
