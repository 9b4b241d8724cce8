' Reads and writes rows of the RES_IDENT_FAT table, each keyed by company, identification, factor
' group, factor and degree, and each holding opening parenthesis, link and closing parenthesis
' values. Callers set BD and the key properties, then call MontaSet to run a query joined with
' CAD_FATOR. MontaSet copies the first row into the properties through sMoveDados, and LeProximo
' steps through the remaining rows. Salva inserts or updates a single row after checking whether
' its key already exists, and Exclui deletes it. Each public method records its outcome in
' Retorno, which callers must read after every call.
Option Strict Off
Option Explicit On
Friend Class o76RESSelecaoFator
    Implements System.IDisposable
    '--------------------------------------------------------------------------------
    'VB Class: o76RESSelecaoFator
    ' Arquivo de Interface - Tabela res_ident_fat - Método SET (leitura)
    '--------------------------------------------------------------------------------
    '
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Cursor opened by MontaSet and advanced by LeProximo. It stays open between calls and is
    ''' released in Class_Terminate_VB6.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' True, which is the constructor default, makes MontaSet return every factor row for the
    ''' company and identification. False narrows the query to the group, factor and degree held in
    ''' the properties.
    ''' </summary>
    Private mvarTotalSet As Boolean
    ''' <summary>
    ''' Set to 0 after a row is loaded, after Salva succeeds and after Exclui succeeds, so a caller
    ''' can test it after each call.
    ''' </summary>
    Private mvarRetorno As Short  '1=Conjunto Vazio,2=Erro

    ''' <summary>
    ''' These key fields feed every WHERE clause. sMoveDados overwrites them with the current row,
    ''' so after MontaSet or LeProximo, a following Salva or Exclui acts on that row rather than on
    ''' the key the caller set.
    ''' </summary>
    Private mifsCodEmpresa As String      'local copy
    Private mifsCodIdent As String      'local copy
    Private mifsCodGrupoFator As String      'local copy
    Private mifsCodFator As String      'local copy
    Private mifsCodGrau As Short       'local copy
    Private mifsAbreParentese As Short       'local copy
    Private mifsLigacao As Short       'local copy
    Private mifsFechaParentese As Short       'local copy

    '"Campos"
    Private mfatDenominacao As String      'local copy
    ''' <summary>
    ''' Only Salva's duplicate branch tests this value. It starts at 0, so the duplicate message is
    ''' shown unless a caller sets it to 9.
    ''' </summary>
    Private mvarExbMsg As Short       '9 Não exibe a msg de já cadastrado

    '"Campos"
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mifsCodEmpresa
        End Get
        Set(ByVal Value As String)
            mifsCodEmpresa = Value
        End Set
    End Property
    Public Property CodIdent() As String
        Get
            CodIdent = mifsCodIdent
        End Get
        Set(ByVal Value As String)
            mifsCodIdent = Value
        End Set
    End Property
    Public Property CodGrupoFator() As String
        Get
            CodGrupoFator = mifsCodGrupoFator
        End Get
        Set(ByVal Value As String)
            mifsCodGrupoFator = Value
        End Set
    End Property
    Public Property CodFator() As String
        Get
            CodFator = mifsCodFator
        End Get
        Set(ByVal Value As String)
            mifsCodFator = Value
        End Set
    End Property
    '
    '"Campos"
    Public WriteOnly Property ExibeMsg() As Short
        Set(ByVal Value As Short)
            mvarExbMsg = Value
        End Set
    End Property

    Public Property CodGrau() As Short
        Get
            CodGrau = mifsCodGrau
        End Get
        Set(ByVal Value As Short)
            mifsCodGrau = Value
        End Set
    End Property

    Public Property AbreParentese() As Short
        Get
            AbreParentese = mifsAbreParentese
        End Get
        Set(ByVal Value As Short)
            mifsAbreParentese = Value
        End Set
    End Property

    Public Property Ligacao() As Short
        Get
            Ligacao = mifsLigacao
        End Get
        Set(ByVal Value As Short)
            mifsLigacao = Value
        End Set
    End Property

    Public Property FechaParentese() As Short
        Get
            FechaParentese = mifsFechaParentese
        End Get
        Set(ByVal Value As Short)
            mifsFechaParentese = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled only from the CAD_FATOR join in MontaSet and LeProximo; it is "" before any row is
    ''' read or when the column is null.
    ''' </summary>
    Public ReadOnly Property Denominacao() As String
        Get
            Denominacao = mfatDenominacao
        End Get
    End Property

    ''' <summary>
    ''' The connection is supplied by the caller. No method here opens or closes it, and the cleanup
    ''' path leaves it untouched.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property
    ''' <summary>
    ''' Write-only switch read by MontaSet; it has no effect on Salva or Exclui, which always use
    ''' the full key.
    ''' </summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each single quote so the text stays inside its SQL string literal; for example, a'b
    ''' becomes a''b. Text keys pass through here, while Short values are appended as bare numbers.
    ''' </summary>
    Private Function fSQLTexto(ByVal pTexto As String) As String
        fSQLTexto = Replace(pTexto, "'", "''")
    End Function

    ''' <summary>
    ''' On success, the first row is already loaded and Retorno is 0, set by sMoveDados. An empty
    ''' result sets Retorno to 1 and leaves the properties as the caller set them. A missing
    ''' connection or any error sets Retorno to 2.
    ''' </summary>
    Public Sub MontaSet()
        '--------------------------------------------------------------------------------
        'VB Class: o76RESSelecaoFator
        ' Arquivo de Interface - Tabela de Respostas - Método SELECT
        '--------------------------------------------------------------------------------
        '
        Dim sSQL As String

        On Error GoTo Trata_Erro

        ' The method returns before the old recordset is touched, so a previously opened cursor
        ' stays readable through LeProximo.
        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oResIdentFator:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        ' The old recordset is closed and dropped first. If Execute then fails, LeProximo finds Nothing and
        ' returns 1 instead of reading stale rows.
        Call sFechaRs(mvarDset)

        sSQL = "SELECT I.*, F.DenominacaoFator"
        sSQL = sSQL & " FROM RES_IDENT_FAT I, CAD_FATOR F"
        sSQL = sSQL & " WHERE I.ifsCodGrupoFator = F.CodGrupoFator"
        sSQL = sSQL & " AND I.ifsCodFator = F.CodFator"

        ' Company and identification always restrict the join, so even with TotalSet True, rows
        ' from other identifications never appear.
        sSQL = sSQL & " AND I.ifsCodEmpresa='" & fSQLTexto(mifsCodEmpresa) & "'"
        sSQL = sSQL & " AND I.ifsCodIdent='" & fSQLTexto(mifsCodIdent) & "'"

        ' Example: with TotalSet False, group G1, factor F1 and degree 2, the query gains AND
        ' ifsCodGrupoFator='G1' AND ifsCodFator='F1' AND ifsCodGrau=2.
        If Not mvarTotalSet Then
            sSQL = sSQL & " AND ifsCodGrupoFator='" & fSQLTexto(mifsCodGrupoFator) & "'"
            sSQL = sSQL & " AND ifsCodFator='" & fSQLTexto(mifsCodFator) & "'"
            sSQL = sSQL & " AND ifsCodGrau=" & mifsCodGrau
        End If

        ' This ordering fixes the sequence in which LeProximo delivers rows: by group, then
        ' factor, then degree.
        sSQL = sSQL & " ORDER BY I.ifsCodGrupoFator, I.ifsCodfator, I.ifsCodGrau ASC"

        mvarDset = mvarCn.Execute(sSQL)

        ' When the query returns no rows, the new recordset stays assigned but at EOF, and
        ' sMoveDados is not called.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub    'Conjunto vazio
        End If

        Call sMoveDados()

        Exit Sub

Trata_Erro:
        ' Any failure in building or running the query lands here with Retorno 2. The property
        ' values from before the call are kept.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' pModo 1 requests an insert, and any other value requests an update. The existence check
    ''' below must agree with pModo; otherwise nothing is written and Retorno is 2.
    ''' </summary>
    Public Sub Salva(ByRef pModo As Short)
        '--------------------------------------------------------------------------------
        'VB Class: o76RESSelecaoFator
        ' Arquivo de Interface - Tabela res_ident_fat - Método Insert Update
        '--------------------------------------------------------------------------------
        Dim sSQL As String
        Dim vModoOper As Short
        Dim rsExiste As ADODB.Recordset
        Dim bVazio As Boolean

        '-> Verificar o modo de operação
        On Error GoTo Trata_Erro

        'INÍCIO
        sSQL = "SELECT * FROM RES_IDENT_FAT "
        sSQL = sSQL & " WHERE ifsCodEmpresa='" & fSQLTexto(mifsCodEmpresa) & "'"
        sSQL = sSQL & " AND ifsCodIdent='" & fSQLTexto(mifsCodIdent) & "'"
        sSQL = sSQL & " AND ifsCodGrupoFator='" & fSQLTexto(mifsCodGrupoFator) & "'"
        sSQL = sSQL & " AND ifsCodFator='" & fSQLTexto(mifsCodFator) & "'"
        sSQL = sSQL & " AND ifsCodGrau=" & mifsCodGrau

        ' Checks for the row by its full five-part key. The recordset is closed as soon as EOF is
        ' read, so only the flag survives.
        rsExiste = mvarCn.Execute(sSQL)
        bVazio = rsExiste.EOF
        rsExiste.Close()
        ' There are four outcomes. Row absent with pModo 1 inserts. Row absent with another pModo
        ' reports code 45. Row present with pModo 1 reports code 15. Row present with another
        ' pModo updates.
        If bVazio Then          'modo = inclusão
            If pModo = 1 Then       ' pModo 1=Inclusão,2=Alteração
                vModoOper = 1       ' vMOdoOper 1=Inclusão,2=Alteração
            Else
                Call CR77Lib.oErr.CR_ExibeErros(45, "", MsgBoxStyle.Critical, "Método: Salva", 1)
                mvarRetorno = 2
                Exit Sub
            End If
        Else                                'modo = Alteração
            If pModo = 1 Then
                ' ExibeMsg 9 only hides the message; Retorno is still 2, so callers can treat a
                ' duplicate insert as a silent no-op.
                If mvarExbMsg <> 9 Then
                    Call CR77Lib.oErr.CR_ExibeErros(15, "", MsgBoxStyle.Critical, "Método: Salva", 1)
                End If
                mvarRetorno = 2
                Exit Sub
            Else
                vModoOper = 2
            End If
        End If
        'FIM

        If vModoOper = 1 Then   'Modo de Inclusão

            ' The insert writes all eight columns. The denomination comes from CAD_FATOR and is
            ' not stored here.
            sSQL = "INSERT INTO RES_IDENT_FAT "
            sSQL = sSQL & "(ifsCodEmpresa,ifsCodIdent,ifsCodGrupoFator,ifsCodFator, "
            sSQL = sSQL & "ifsAbreParentese,ifsCodGrau,ifsFechaParentese,ifsLigacao)"
            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & "'" & fSQLTexto(mifsCodEmpresa) & "',"
            sSQL = sSQL & "'" & fSQLTexto(mifsCodIdent) & "',"
            sSQL = sSQL & "'" & fSQLTexto(mifsCodGrupoFator) & "',"
            sSQL = sSQL & "'" & fSQLTexto(mifsCodFator) & "',"
            sSQL = sSQL & mifsAbreParentese & ","
            sSQL = sSQL & mifsCodGrau & ","
            sSQL = sSQL & mifsFechaParentese & ","
            sSQL = sSQL & mifsLigacao & ")"
        Else                    'Modo de Alteração

            ' Only the parenthesis and link values change, while the five key columns select the
            ' row. Changing a key therefore takes Exclui followed by an insert.
            sSQL = "UPDATE RES_IDENT_FAT "
            sSQL = sSQL & " SET"
            sSQL = sSQL & " ifsAbreParentese=" & mifsAbreParentese & ","
            sSQL = sSQL & " ifsLigacao=" & mifsLigacao & ","
            sSQL = sSQL & " ifsFechaParentese=" & mifsFechaParentese
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & " ifsCodEmpresa='" & fSQLTexto(mifsCodEmpresa) & "'"
            sSQL = sSQL & " AND ifsCodIdent='" & fSQLTexto(mifsCodIdent) & "'"
            sSQL = sSQL & " AND ifsCodGrupoFator='" & fSQLTexto(mifsCodGrupoFator) & "'"
            sSQL = sSQL & " AND ifsCodFator='" & fSQLTexto(mifsCodFator) & "'"
            sSQL = sSQL & " AND ifsCodGrau=" & mifsCodGrau

        End If

        'Executar Instrução
        mvarCn.Execute(sSQL)
        ' Reached only when Execute returns without raising, so Retorno 0 means the statement was
        ' accepted.
        mvarRetorno = 0

Saida:
        Exit Sub

Trata_Erro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: Salva", 0)
        mvarRetorno = 2
        ' Resume Saida clears the pending error before leaving, so the caller sees only Retorno 2.
        Resume Saida

    End Sub

    ''' <summary>
    ''' Copies the current row into the fields, turning DBNull into "" for text and 0 for numbers.
    ''' Both callers test EOF before calling it.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo Trata_Erro

        If IsDBNull(mvarDset.Fields("DenominacaoFator").Value) Then
            mfatDenominacao = ""
        Else
            mfatDenominacao = CStr(mvarDset.Fields("DenominacaoFator").Value)
        End If
        If IsDBNull(mvarDset.Fields("ifsCodEmpresa").Value) Then
            mifsCodEmpresa = ""
        Else
            mifsCodEmpresa = CStr(mvarDset.Fields("ifsCodEmpresa").Value)
        End If
        If IsDBNull(mvarDset.Fields("ifsCodIdent").Value) Then
            mifsCodIdent = ""
        Else
            mifsCodIdent = CStr(mvarDset.Fields("ifsCodIdent").Value)
        End If
        If IsDBNull(mvarDset.Fields("ifsCodGrupoFator").Value) Then
            mifsCodGrupoFator = ""
        Else
            mifsCodGrupoFator = CStr(mvarDset.Fields("ifsCodGrupoFator").Value)
        End If
        If IsDBNull(mvarDset.Fields("ifsCodFator").Value) Then
            mifsCodFator = ""
        Else
            mifsCodFator = CStr(mvarDset.Fields("ifsCodFator").Value)
        End If
        If IsDBNull(mvarDset.Fields("ifsCodGrau").Value) Then
            mifsCodGrau = 0
        Else
            ' A value outside the Short range makes CShort raise an overflow. Control then jumps
            ' to the handler with Retorno 2, and fields copied earlier in this routine keep their
            ' new values.
            mifsCodGrau = CShort(mvarDset.Fields("ifsCodGrau").Value)
        End If
        If IsDBNull(mvarDset.Fields("ifsAbreParentese").Value) Then
            mifsAbreParentese = 0
        Else
            mifsAbreParentese = CShort(mvarDset.Fields("ifsAbreParentese").Value)
        End If
        If IsDBNull(mvarDset.Fields("ifsLigacao").Value) Then
            mifsLigacao = 0
        Else
            mifsLigacao = CShort(mvarDset.Fields("ifsLigacao").Value)
        End If
        If IsDBNull(mvarDset.Fields("ifsFechaParentese").Value) Then
            mifsFechaParentese = 0
        Else
            mifsFechaParentese = CShort(mvarDset.Fields("ifsFechaParentese").Value)
        End If

        mvarRetorno = 0

        Exit Sub

Trata_Erro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: MoveDados", 0)
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Deletes by the full key with no existence check and no transaction. Retorno is 0 whether or
    ''' not a row matched.
    ''' </summary>
    Public Sub Exclui()

        '--------------------------------------------------------------------------------
        'VB Class: o76RESSelecaoFator
        ' Arquivo de Interface - Tabela res_ident_fat - Método Delete
        '--------------------------------------------------------------------------------
        '
        Dim sSQL As String

        On Error GoTo Trata_Erro

        sSQL = "DELETE FROM RES_IDENT_FAT "
        sSQL = sSQL & " WHERE ifsCodEmpresa='" & fSQLTexto(mifsCodEmpresa) & "'"
        sSQL = sSQL & " AND ifsCodIdent='" & fSQLTexto(mifsCodIdent) & "'"
        sSQL = sSQL & " AND ifsCodGrupoFator='" & fSQLTexto(mifsCodGrupoFator) & "'"
        sSQL = sSQL & " AND ifsCodFator='" & fSQLTexto(mifsCodFator) & "'"
        sSQL = sSQL & " AND ifsCodGrau=" & mifsCodGrau

        mvarCn.Execute(sSQL)
        mvarRetorno = 0

        Exit Sub

Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Returns 1 at the end of the rows or when no cursor exists; otherwise it loads the next row.
    ''' Because of On Error Resume Next, a failing MoveNext is skipped and the EOF test still runs.
    ''' </summary>
    Public Sub LeProximo()

        On Error Resume Next

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        mvarDset.MoveNext()

        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            Call sMoveDados()
        End If


    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub
    Public Sub New()
        MyBase.New()
        mvarCn = Nothing
        mvarDset = Nothing
        ' Starting True means a plain MontaSet lists every factor of the identification. The Short
        ' fields and ExibeMsg start at 0.
        mvarTotalSet = True

        mifsCodEmpresa = ""
        mifsCodIdent = ""
        mifsCodGrupoFator = ""
        mifsCodFator = ""

        mfatDenominacao = ""
        Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Only the recordset is released here; the connection belongs to whoever set BD.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        Call sFechaRs(mvarDset)
    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate_VB6()
        MyBase.Finalize()
    End Sub
#Region "IDisposable Support"
    ''' <summary>
    ''' Runs the same cleanup as the finalizer right away, then suppresses finalization so the
    ''' cleanup does not run twice.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' The disposing flag is ignored, so both paths perform the same recordset cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
#End Region
End Class
