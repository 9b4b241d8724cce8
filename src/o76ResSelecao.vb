' Reads, saves and deletes identification records in RES_IDENTIFICACAO, keyed by company and
' identification code and holding a description and a date. MontaSet loads the first matching row
' into the properties through sMoveDados, and LeProximo moves through any further rows. Salva
' chooses between insert and update by checking whether the key exists. Exclui removes the
' identification together with its RES_IDENT_ATR and RES_IDENT_FAT rows. TipoBanco decides whether
' Exclui uses a transaction and how dates are written into SQL. Retorno holds 0 for success, 1 for
' no row and 2 for an error.
Option Strict Off
Option Explicit On

Friend Class o76ResSelecao
    Implements System.IDisposable
    '--------------------------------------------------------------------------------
    'VB Class: oResSelecao
    ' Arquivo de Interface - Tabela de Identificação - Método SET (Leitura)
    '--------------------------------------------------------------------------------
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Cursor from the last MontaSet. It is replaced on each MontaSet and released in
    ''' Class_Terminate_VB6.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    ''' <summary>
    ''' Defaults to 0. The value 2 makes Exclui skip BeginTrans, CommitTrans and RollbackTrans, and
    ''' the value is also passed to CR_fFormatDataEdit when Salva writes a date.
    ''' </summary>
    Private mvarTipoBanco As Short


    '"Campos"
    Private midsCodEmpresa As String        'local copy
    Private midsCodIdent As String        'local copy
    Private midsDescricao As String        'local copy
    ''' <summary>
    ''' Kept as text. A blank value makes Salva write NULL. The constructor leaves it as Nothing,
    ''' which Trim turns into "", so a fresh object saves a NULL date.
    ''' </summary>
    Private midsDataIdent As String        'local copy

    '
    '"Campos"
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = midsCodEmpresa
        End Get
        Set(ByVal Value As String)
            midsCodEmpresa = Value
        End Set
    End Property
    '
    '"Campos"
    Public Property CodIdent() As String
        Get
            CodIdent = midsCodIdent
        End Get
        Set(ByVal Value As String)
            midsCodIdent = Value
        End Set
    End Property
    '
    '"Campos"
    Public Property Descricao() As String
        Get
            Descricao = midsDescricao
        End Get
        Set(ByVal Value As String)
            midsDescricao = Value
        End Set
    End Property
    '
    '"Campos"
    Public Property DataIdent() As String
        Get
            DataIdent = midsDataIdent
        End Get
        Set(ByVal Value As String)
            midsDataIdent = Value
        End Set
    End Property
    ''' <summary>
    ''' Caller-owned connection. Salva and Exclui use it without checking for Nothing, so an unset
    ''' BD reaches their error handlers.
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
    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    ''' <summary>
    ''' Doubles single quotes in key values, so a'b becomes a''b inside the literal. The description
    ''' goes through CR_fCheckTexto instead.
    ''' </summary>
    Private Function fSQLTexto(ByVal pTexto As String) As String
        fSQLTexto = Replace(pTexto, "'", "''")
    End Function

    ''' <summary>
    ''' The connection check comes before On Error, so a missing connection only shows a message and
    ''' sets Retorno to 2.
    ''' </summary>
    Public Sub MontaSet()
        '--------------------------------------------------------------------------------
        'VB Class: oResSelecao
        ' Arquivo de Interface - Tabela de Identificação - Método SELECT (Leitura)
        '--------------------------------------------------------------------------------
        '
        Dim sSQL As String

        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oResSelec:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo Trata_Erro

        ' The old cursor is closed and set to Nothing before the query runs. If Execute then
        ' fails, LeProximo finds Nothing and returns 1.
        If Not mvarDset Is Nothing Then mvarDset.Close() : mvarDset = Nothing

        sSQL = "SELECT * FROM RES_IDENTIFICACAO"
        sSQL = sSQL & " WHERE idsCodEmpresa='" & fSQLTexto(midsCodEmpresa) & "'"
        sSQL = sSQL & " AND idsCodIdent='" & fSQLTexto(midsCodIdent) & "'"

        mvarDset = mvarCn.Execute(sSQL)

        ' No match sets Retorno to 1 and keeps the key values the caller set.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub    'Conjunto vazio
        End If

        Call sMoveDados()

        Exit Sub

Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Deletes the identification row, then its attribute rows, then its factor rows, all by
    ''' company and identification. With TipoBanco other than 2, the three deletes share one
    ''' transaction, so an error rolls all of them back.
    ''' </summary>
    Public Sub Exclui()
        '--------------------------------------------------------------------------------
        'VB Class: oResSelecao
        ' Arquivo de Interface - Tabela de Identificação - Método EXCLUI (Gravação)
        '--------------------------------------------------------------------------------
        '
        Dim sSQL As String

        On Error GoTo Trata_Erro

        ' With TipoBanco 2, each delete stands on its own, and deletes that ran before an error
        ' are not undone.
        If mvarTipoBanco <> 2 Then
            mvarCn.BeginTrans()
        End If

        sSQL = "DELETE FROM RES_IDENTIFICACAO"
        sSQL = sSQL & " WHERE idsCodEmpresa='" & fSQLTexto(midsCodEmpresa) & "'"
        sSQL = sSQL & " AND idsCodIdent='" & fSQLTexto(midsCodIdent) & "'"

        mvarCn.Execute(sSQL)

        sSQL = "DELETE FROM RES_IDENT_ATR "
        sSQL = sSQL & " WHERE iasCodEmpresa='" & fSQLTexto(midsCodEmpresa) & "'"
        sSQL = sSQL & " AND iasCodIdent='" & fSQLTexto(midsCodIdent) & "'"

        mvarCn.Execute(sSQL)

        sSQL = "DELETE FROM RES_IDENT_FAT "
        sSQL = sSQL & " WHERE ifsCodEmpresa='" & fSQLTexto(midsCodEmpresa) & "'"
        sSQL = sSQL & " AND ifsCodIdent='" & fSQLTexto(midsCodIdent) & "'"

        mvarCn.Execute(sSQL)

        If mvarTipoBanco <> 2 Then
            mvarCn.CommitTrans()
        End If
        mvarRetorno = 0

        Exit Sub

Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        ' The rollback runs under the same TipoBanco test as BeginTrans, so it is attempted only
        ' when a transaction was begun.
        If mvarTipoBanco <> 2 Then mvarCn.RollbackTrans()
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' pModo 1 requests an insert and any other value an update. The existence check must agree, or
    ''' Retorno is 2 and nothing is written.
    ''' </summary>
    Public Sub Salva(ByRef pModo As Short)
        '--------------------------------------------------------------------------------
        'VB Class: o76ResSelecao
        ' Arquivo de Interface - Tabela de Identificação - Método SALVA (Gravação)
        '--------------------------------------------------------------------------------
        '
        '
        Dim sSQL As String
        Dim vModoOper As Short
        Dim rsVerif As ADODB.Recordset
        Dim bVazio As Boolean

        On Error GoTo Trata_Erro

        '-> Verificar o modo de operação

        sSQL = "SELECT * FROM RES_IDENTIFICACAO"
        sSQL = sSQL & " WHERE idsCodEmpresa='" & fSQLTexto(midsCodEmpresa) & "'"
        sSQL = sSQL & " AND idsCodIdent='" & fSQLTexto(midsCodIdent) & "'"

        ' The existence check is by company and identification only. The recordset is closed once
        ' EOF is read.
        rsVerif = mvarCn.Execute(sSQL)
        bVazio = rsVerif.EOF
        rsVerif.Close()
        ' Row absent with pModo 1 inserts, and absent with another pModo reports code 45. Row
        ' present with pModo 1 reports code 15, and present with another pModo updates.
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
                Call CR77Lib.oErr.CR_ExibeErros(15, "", MsgBoxStyle.Critical, "Método: Salva", 1)
                mvarRetorno = 2
                Exit Sub
            Else
                vModoOper = 2
            End If
        End If

        If vModoOper = 1 Then   'Modo de Inclusão

            ' There is no column list, so the four values are matched to the table's columns by
            ' position.
            sSQL = "INSERT INTO RES_IDENTIFICACAO "
            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & "'" & fSQLTexto(midsCodEmpresa)
            sSQL = sSQL & "','" & fSQLTexto(midsCodIdent)
            sSQL = sSQL & "','" & CR77Lib.oLib.CR_fCheckTexto(midsDescricao)
            ' Example: company 01, identification A, description X and a blank date give VALUES
            ' ('01','A','X',NULL). The quote opened before the description is closed here,
            ' together with the comma.
            If Trim(midsDataIdent) = "" Then
                sSQL = sSQL & "',NULL)"
            Else
                sSQL = sSQL & "'," & CR77Lib.oLib.CR_fFormatDataEdit(midsDataIdent, mvarTipoBanco, "") & ")"
            End If
        Else                    'Modo de Alteração

            ' Only the description and date change; the company and identification select the row.
            sSQL = "UPDATE RES_IDENTIFICACAO "
            sSQL = sSQL & " SET idsDescricao='" & CR77Lib.oLib.CR_fCheckTexto(midsDescricao)
            If Trim(midsDataIdent) = "" Then
                sSQL = sSQL & "',idsDataIdent=NULL"
            Else
                sSQL = sSQL & "',idsDataIdent=" & CR77Lib.oLib.CR_fFormatDataEdit(midsDataIdent, mvarTipoBanco, "")
            End If

            ' The closing quote of the company value starts the next line, which joins it to the
            ' identification condition.
            sSQL = sSQL & " WHERE idsCodEmpresa='" & fSQLTexto(midsCodEmpresa)
            sSQL = sSQL & "' AND idsCodIdent='" & fSQLTexto(midsCodIdent) & "'"
        End If

        'Executar Instrução
        mvarCn.Execute(sSQL)
        mvarRetorno = 0

Saida:
        Exit Sub

Trata_Erro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: Salva", 0)
        mvarRetorno = 2
        Resume Saida

    End Sub

    ''' <summary>
    ''' Checks for Nothing and EOF itself, returning 1 in either case, then copies the row with
    ''' DBNull turned into "".
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo Trata_Erro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("idsCodEmpresa").Value) Then
            midsCodEmpresa = ""
        Else
            midsCodEmpresa = CStr(mvarDset.Fields("idsCodEmpresa").Value)
        End If
        If IsDBNull(mvarDset.Fields("idsCodIdent").Value) Then
            midsCodIdent = ""
        Else
            midsCodIdent = CStr(mvarDset.Fields("idsCodIdent").Value)
        End If
        If IsDBNull(mvarDset.Fields("idsDescricao").Value) Then
            midsDescricao = ""
        Else
            midsDescricao = CStr(mvarDset.Fields("idsDescricao").Value)
        End If
        If IsDBNull(mvarDset.Fields("idsDataIdent").Value) Then
            midsDataIdent = ""
        Else
            ' The date is stored as the CStr text of the field value. A later Salva passes that
            ' text to CR_fFormatDataEdit.
            midsDataIdent = CStr(mvarDset.Fields("idsDataIdent").Value)
        End If

        mvarRetorno = 0

        Exit Sub

Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Returns 1 at the end of the rows or with no cursor. On Error Resume Next lets a failing
    ''' MoveNext fall through to the EOF test.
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
    ''' <summary>
    ''' TipoBanco and DataIdent are not set here; they start at 0 and Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mvarCn = Nothing
        mvarDset = Nothing

        midsCodEmpresa = ""
        midsCodIdent = ""
        midsDescricao = ""
        Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Only the recordset is closed and released; the connection is left to the caller.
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
    ''' <summary>
    ''' Performs the cleanup now and suppresses the finalizer, which would otherwise repeat it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' The disposing flag is ignored, so both paths perform the same cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
#End Region
End Class
