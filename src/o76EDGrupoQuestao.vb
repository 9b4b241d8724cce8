' Keeps one row of RES_QUESTAO_GRUPO in memory (group code and denomination) and reads, inserts,
' updates and deletes it through an ADODB connection supplied by the caller. MontaSet opens a
' recordset and copies its current row into the fields through sMoveDados, and LeProximo walks the
' rest. BuscaChave must precede Salva, which picks INSERT or UPDATE from the flags it leaves.
' Results come back in Retorno (0 success, 1 no row, 2 error, 15 or 45 for mode conflicts in
' Salva), with errors also passed to CR_TrataErros.
Option Strict Off
Option Explicit On

Imports CR77Lib
Imports CR77Lib.oErr
Imports VBLibrary.VB6Methods

Friend Class o76EDGrupoQuestao
    Implements IDisposable

    ''' <summary>
    ''' Set by BuscaChave to whether the current group code exists; Salva reads it to choose INSERT
    ''' or UPDATE.
    ''' </summary>
    Private mvarChaveExiste As Boolean
    ''' <summary>
    ''' True only after BuscaChave finished without error; Salva refuses to run while it is False.
    ''' </summary>
    Private mvarBuscaChave As Boolean

    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset left open by MontaSet for LeProximo; it is closed by the next MontaSet or by the
    ''' cleanup routine.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short 'Aqui temos os códigos de erro para comunicar com o main.
    ''' <summary>
    ''' When True, MontaSet lists every group; when False, it reads only the row matching CodGrupo.
    ''' </summary>
    Private mvarTotalSet As Boolean
    ''' <summary>
    ''' Stored, but never read by the SQL built in this class.
    ''' </summary>
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' Starts at -1, which MontaSet and BuscaChave treat as not informed.
    ''' </summary>
    Private mvarTipoBanco As Short
    ''' <summary>
    ''' Text placed directly in front of the table name in every statement; no separator is added,
    ''' so a value must carry its own.
    ''' </summary>
    Private mvarBDEsquema As String

    Private megrCodGrupo As String
    Private megrDenominacao As String

    Public Property CodGrupo() As String
        Get
            CodGrupo = megrCodGrupo
        End Get
        Set(ByVal Value As String)
            megrCodGrupo = Value
        End Set
    End Property

    Public Property Denominacao() As String
        Get
            Denominacao = megrDenominacao
        End Get
        Set(ByVal Value As String)
            megrDenominacao = Value
        End Set
    End Property


    ' ACOES
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            ' Assigning a connection also switches to whole-table mode, so TotalSet = False must
            ' come after BD to read a single group.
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
    ''' Opens the recordset and loads its first row. With TotalSet False and CodGrupo G1 it selects
    ''' WHERE egrCodGrupo ='G1'; with TotalSet True it lists all rows ordered by code. Retorno ends
    ''' as 0 with a row loaded, 1 for an empty result, and 2 on missing setup or an error.
    ''' </summary>
    Public Sub MontaSet()
        Dim SQL As String

        SQL = ""
        If mvarCn Is Nothing Then
            MsgBox6("oEDGrupoQuestao:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            MsgBox6("oEDGrupoQuestao:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        On Error GoTo MontaSet_error
        ' An earlier recordset is closed first, so each instance keeps at most one open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If


        SQL = "SELECT * FROM " & mvarBDEsquema & "RES_QUESTAO_GRUPO"
        If mvarTotalSet = False Then
            ' Single quotes are doubled so the code stays inside the literal: O'K becomes 'O''K'.
            SQL = SQL & " WHERE egrCodGrupo ='" & Replace(megrCodGrupo, "'", "''") & "'"
        Else
            SQL = SQL & " ORDER BY egrCodGrupo ASC"
        End If
        mvarDset = mvarCn.Execute(SQL, , 0)
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' move dos dados
        Call sMoveDados()
        Exit Sub
MontaSet_error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub

    ' Busca Chave: retorna VERDADEIRO, similar ao Find
    Public Function BuscaChave() As Boolean
        ' Checks whether the current group code exists, returns the answer and records it for
        ' Salva; the recordset is closed on both exits through BuscaChave_sair. An error returns
        ' False and clears the ran-flag. Retorno is not changed here.
        Dim SQL As String
        Dim mSet As ADODB.Recordset
        SQL = ""
        ' This early exit returns False and leaves both flags as they were.
        If mvarTipoBanco = -1 Then
            MsgBox6("oEDGrupoQuestao:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If
        On Error GoTo BuscaChave_error
        SQL = "SELECT * FROM " & mvarBDEsquema & "RES_QUESTAO_GRUPO"
        SQL = SQL & " WHERE "
        SQL = SQL & " egrCodGrupo ='" & Replace(megrCodGrupo, "'", "''") & "'"
        mSet = mvarCn.Execute(SQL, , 0)
        If mSet.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If
        mvarBuscaChave = True

BuscaChave_sair:
        If Not (mSet Is Nothing) Then
            mSet.Close()
        End If
        mSet = Nothing
        Exit Function
BuscaChave_error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume BuscaChave_sair
    End Function

    ''' <summary>
    ''' Writes the fields: pModo 1 inserts, and any other value updates. A missing key with pModo 1
    ''' inserts and gives Retorno 0; a missing key with another mode gives 45; an existing key with
    ''' pModo 1 gives 15, with no write in either conflict case. mvarChaveExiste keeps the value
    ''' from the last BuscaChave.
    ''' </summary>
    Public Sub Salva(pModo As Short)
        ' Roda o BuscaChave antes
        Dim SQL As String
        Dim Incluir As Short

        SQL = ""
        If mvarBuscaChave = False Then
            MsgBox6("oEDGrupoQuestao:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If
        On Error GoTo Salva_error
        If mvarChaveExiste = False Then
            If pModo = 1 Then
                Incluir = 1
            Else
                mvarRetorno = 45
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                Exit Sub
            Else
                Incluir = 0
            End If
        End If

        If Incluir = 1 Then
            SQL = "INSERT INTO " & mvarBDEsquema & "RES_QUESTAO_GRUPO("
            SQL = SQL & "egrCodGrupo,"
            SQL = SQL & "egrDenominacao)"
            SQL = SQL & " VALUES ("
            SQL = SQL & "'" & Replace(megrCodGrupo, "'", "''") & "',"
            ' The denomination goes through oLib.CR_fCheckTexto, while the code uses quote
            ' doubling.
            SQL = SQL & "'" & oLib.CR_fCheckTexto(megrDenominacao) & "')"
        Else
            SQL = "UPDATE " & mvarBDEsquema & "RES_QUESTAO_GRUPO SET "
            SQL = SQL & "egrDenominacao ='" & oLib.CR_fCheckTexto(megrDenominacao) & "'"
            SQL = SQL & " WHERE "
            SQL = SQL & " egrCodGrupo ='" & Replace(megrCodGrupo, "'", "''") & "'"
        End If
        ' passa sempre por qui para gravar
        mvarCn.Execute(SQL)
        mvarRetorno = 0
Salva_fim:
        Exit Sub
Salva_error:
        Call CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        Resume Salva_fim
    End Sub

    ''' <summary>
    ''' Copies the current row into the fields with explicit CStr, turning database nulls into empty
    ''' strings; Retorno 1 means there was no current row.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo MoveDados_error
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        Else
            If mvarDset.EOF Then
                mvarRetorno = 1
                Exit Sub
            End If
        End If
        If IsDBNull(mvarDset.Fields("egrCodGrupo").Value) Then
            megrCodGrupo = ""
        Else
            megrCodGrupo = CStr(mvarDset.Fields("egrCodGrupo").Value)
        End If
        If IsDBNull(mvarDset.Fields("egrDenominacao").Value) Then
            megrDenominacao = ""
        Else
            megrDenominacao = CStr(mvarDset.Fields("egrDenominacao").Value)
        End If
        mvarRetorno = 0
        Exit Sub
MoveDados_error:
        Call CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
    End Sub
    ''' <summary>
    ''' Deletes only the group row matching the code; Retorno is 0 even when no row matched, and 2
    ''' on an error.
    ''' </summary>
    Public Sub Exclui()
        Dim SQL As String

        SQL = ""
        On Error GoTo Exclui_error
        SQL = "DELETE FROM " & mvarBDEsquema & "RES_QUESTAO_GRUPO"
        SQL = SQL & " WHERE "
        SQL = SQL & " egrCodGrupo ='" & Replace(megrCodGrupo, "'", "''") & "'"
        mvarCn.Execute(SQL)
        mvarRetorno = 0
        Exit Sub
Exclui_error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Advances the recordset and loads the next row, with Retorno 1 at the end or when none is
    ''' open. On Error Resume Next means failures here are not reported through CR_TrataErros.
    ''' </summary>
    Public Sub LeProximo()
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
        Else
            mvarDset.MoveNext()
            If mvarDset.EOF Then
                mvarRetorno = 1
            Else
                Call sMoveDados()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the instance to its unset state; TotalSet and OrdemSet keep their defaults False and
    ''' 0.
    ''' </summary>
    Private Sub Class_Initialize_VB6()
        mvarChaveExiste = False
        mvarBuscaChave = False
        mvarCn = Nothing
        mvarDset = Nothing
        mvarTipoBanco = -1
        mvarBDEsquema = ""

        megrCodGrupo = ""
        megrDenominacao = ""

    End Sub

    ''' <summary>
    ''' Errors from Close are ignored, so the reference is always released.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' The finalizer runs the same cleanup when Dispose was never called.
    ''' </summary>
    Protected Overrides Sub Finalize()
        Class_Terminate_VB6()
        MyBase.Finalize()
    End Sub

    ''' <summary>
    ''' SuppressFinalize keeps the finalizer from repeating the cleanup.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not consulted; the same cleanup runs either way.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub


End Class
