' Stand-in for ADODB.Connection / ADODB.ConnectionClass (COM, Microsoft ActiveX Data Objects),
' handing on to MySqlConnector against MariaDB.
'
' The program was written for SQL Server through ADO; MariaDB runs it. Differences handled here:
' - Connection string: an ADO/OLE DB string is taken; Data Source/Server (host or "host,port"),
'   Initial Catalog/Database, User ID/Uid, Password/Pwd and Port are mapped, other keys
'   (Provider, Persist Security Info ...) are dropped.
' - Session sql_mode at open: NO_BACKSLASH_ESCAPES (a backslash in a literal is plain text, as on
'   SQL Server; the connector escapes parameters to match) and NO_ENGINE_SUBSTITUTION; no STRICT
'   mode, so '' written to a number column is taken as 0, as SQL Server takes it, not refused.
' - T-SQL translated (only what the program's given SQL uses and MariaDB rejects):
'   "SELECT TOP n ..." at the start of a statement becomes "SELECT ... LIMIT n".
' - A server error raises a COMException with HRESULT -2147217900 (DB_E_ERRORSINCOMMAND) and the
'   server's message, so VB's Err.Number/Err.Description see them; the program takes that number
'   on an insert as "row already exists" (o77LotacaoxSindicatoxMO, o77CST_DISCIPLINA_X_LOTACAO).
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports MySqlConnector

Namespace ADODB

    Public Class Connection

        Private mCnx As MySqlConnection
        Private mTrans As MySqlTransaction

        Public Property ConnectionString As String = ""
        Public Property ConnectionTimeout As Integer = 15
        Public Property CommandTimeout As Integer = 30
        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer

        Public ReadOnly Property State As Integer
            Get
                If mCnx IsNot Nothing AndAlso mCnx.State = ConnectionState.Open Then Return ObjectStateEnum.adStateOpen
                Return ObjectStateEnum.adStateClosed
            End Get
        End Property

        Public Sub Open(Optional ByVal ConnectionString As String = "", Optional ByVal UserID As String = "", Optional ByVal Password As String = "", Optional ByVal Options As Integer = -1)
            If State = ObjectStateEnum.adStateOpen Then Throw Erro("Operation is not allowed when the object is open.", -2146824583)
            If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
            Dim b = ParaMySql(Me.ConnectionString)
            If UserID <> "" Then b.UserID = UserID
            If Password <> "" Then b.Password = Password
            b.ConnectionTimeout = CUInt(Math.Max(1, ConnectionTimeout))
            b.DefaultCommandTimeout = CUInt(Math.Max(0, CommandTimeout))
            Dim c As New MySqlConnection(b.ConnectionString)
            Try
                c.Open()
                Using cmd As New MySqlCommand("SET SESSION sql_mode = 'NO_BACKSLASH_ESCAPES,NO_ENGINE_SUBSTITUTION'", c)
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As MySqlException
                c.Dispose()
                Throw Erro(ex)
            End Try
            mCnx = c
        End Sub

        Public Sub Close()
            If State <> ObjectStateEnum.adStateOpen Then Throw Erro("Operation is not allowed when the object is closed.", -2146824584)
            If mTrans IsNot Nothing Then mTrans.Dispose()
            mTrans = Nothing
            mCnx.Close()
            mCnx.Dispose()
            mCnx = Nothing
        End Sub

        ''' <summary>Runs sql; a query gives an open Recordset holding its rows, anything else a closed one
        ''' and the rows affected in RecordsAffected.</summary>
        Public Function Execute(ByVal CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional ByVal Options As Integer = -1) As Recordset
            Using cmd = NovoComando(CommandText)
                Return Executa(cmd, RecordsAffected, 0)
            End Using
        End Function

        Public Function BeginTrans() As Integer
            Aberta()
            If mTrans IsNot Nothing Then Throw Erro("Only one transaction can be active on this session.", -2147168237)
            Try
                mTrans = mCnx.BeginTransaction()
            Catch ex As MySqlException
                Throw Erro(ex)
            End Try
            Return 1   ' the nesting level
        End Function

        Public Sub CommitTrans()
            FimTrans(True)
        End Sub

        Public Sub RollbackTrans()
            FimTrans(False)
        End Sub

        Private Sub FimTrans(ByVal pConfirma As Boolean)
            Aberta()
            If mTrans Is Nothing Then Throw Erro("No transaction is active.", -2147168242)
            Try
                If pConfirma Then mTrans.Commit() Else mTrans.Rollback()
            Catch ex As MySqlException
                Throw Erro(ex)
            Finally
                mTrans.Dispose()
                mTrans = Nothing
            End Try
        End Sub

        ' ---- used by Recordset and Command ----

        Friend Sub Aberta()
            If State <> ObjectStateEnum.adStateOpen Then Throw Erro("Operation is not allowed when the object is closed.", -2146824584)
        End Sub

        Friend Function NovoComando(ByVal pSql As String) As MySqlCommand
            Aberta()
            Dim cmd As New MySqlCommand(ParaMariaDB(pSql), mCnx, mTrans)
            cmd.CommandTimeout = Math.Max(0, CommandTimeout)
            Return cmd
        End Function

        ''' <summary>Runs cmd: rows of a query into a Recordset (at most pMaxLinhas when above 0).</summary>
        Friend Shared Function Executa(ByVal cmd As MySqlCommand, ByRef RecordsAffected As Object, ByVal pMaxLinhas As Integer) As Recordset
            Dim rs As New Recordset
            Try
                Using rd = cmd.ExecuteReader()
                    Dim lido As Boolean = False
                    Do
                        If rd.FieldCount > 0 AndAlso Not lido Then
                            rs.Carrega(rd, pMaxLinhas)
                            lido = True
                        End If
                    Loop While rd.NextResult()
                    If Not lido Then RecordsAffected = rd.RecordsAffected
                End Using
            Catch ex As MySqlException
                Throw Erro(ex)
            End Try
            Return rs
        End Function

        ''' <summary>The error ADO would raise for a MariaDB error.</summary>
        Friend Shared Function Erro(ByVal ex As MySqlException) As COMException
            Return New COMException(ex.Message, -2147217900)
        End Function

        Friend Shared Function Erro(ByVal pMsg As String, ByVal pHr As Integer) As COMException
            Return New COMException(pMsg, pHr)
        End Function

        ''' <summary>Maps an ADO / OLE DB connection string to a MySqlConnector one.</summary>
        Private Shared Function ParaMySql(ByVal pCnx As String) As MySqlConnectionStringBuilder
            Dim ado As New System.Data.Common.DbConnectionStringBuilder()
            ado.ConnectionString = pCnx
            Dim b As New MySqlConnectionStringBuilder()
            For Each k As String In ado.Keys
                Dim v As String = CStr(ado(k))
                Select Case k.ToLowerInvariant()
                    Case "data source", "server", "address", "addr", "network address", "host"
                        Dim p = v.Split(","c)
                        b.Server = p(0).Trim()
                        If p.Length > 1 AndAlso p(1).Trim() <> "" Then b.Port = CUInt(p(1).Trim())
                    Case "initial catalog", "database"
                        b.Database = v
                    Case "user id", "uid", "user"
                        b.UserID = v
                    Case "password", "pwd"
                        b.Password = v
                    Case "port"
                        b.Port = CUInt(v)
                End Select
            Next
            b.SslMode = MySqlSslMode.None
            b.AllowUserVariables = True
            b.NoBackslashEscapes = True   ' parameters and literals as the session's NO_BACKSLASH_ESCAPES reads them
            b.ConvertZeroDateTime = True
            b.GuidFormat = MySqlGuidFormat.None   ' CHAR(36) columns read as text, as on SQL Server
            b.CharacterSet = "utf8mb4"
            Return b
        End Function

        Private Shared ReadOnly reTop As New Regex("^(\s*SELECT\s+)(DISTINCT\s+)?TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)

        ''' <summary>The few T-SQL forms of the program's SQL that MariaDB rejects (see the top of the file).</summary>
        Friend Shared Function ParaMariaDB(ByVal pSql As String) As String
            If pSql Is Nothing Then Return ""
            Dim m = reTop.Match(pSql)
            If m.Success Then
                pSql = m.Groups(1).Value & m.Groups(2).Value & pSql.Substring(m.Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & m.Groups(3).Value
            End If
            Return pSql
        End Function

    End Class

    Public Class ConnectionClass
        Inherits Connection
    End Class

End Namespace
