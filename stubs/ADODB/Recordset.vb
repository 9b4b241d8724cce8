' Stand-in for ADODB.Recordset, ADODB.Fields and ADODB.Field (COM, Microsoft ActiveX Data Objects).
' The rows of a query are read into memory when it runs (a static client-side set), so EOF/BOF,
' MoveNext/MoveFirst and RecordCount work on them; fields are found by name case-insensitively,
' as on SQL Server, or by index, and NULL reads as DBNull.
Imports MySqlConnector

Namespace ADODB

    Public Class Recordset

        Private mAberto As Boolean
        Private mNomes As New List(Of String)
        Private mLinhas As New List(Of Object())
        Private mPos As Integer
        Private mFields As Fields

        Public Property MaxRecords As Integer = 0

        Public Sub New()
            mFields = New Fields(Me)
        End Sub

        Friend Sub Carrega(ByVal rd As MySqlDataReader, ByVal pMax As Integer)
            mNomes.Clear()
            mLinhas.Clear()
            For i As Integer = 0 To rd.FieldCount - 1
                mNomes.Add(rd.GetName(i))
            Next
            Do While (pMax <= 0 OrElse mLinhas.Count < pMax) AndAlso rd.Read()
                Dim v(rd.FieldCount - 1) As Object
                rd.GetValues(v)
                mLinhas.Add(v)
            Loop
            mPos = 0
            mAberto = True
        End Sub

        ''' <summary>Runs Source on ActiveConnection (an open Connection) and holds its rows.</summary>
        Public Sub Open(Optional ByVal Source As Object = Nothing, Optional ByVal ActiveConnection As Object = Nothing, Optional ByVal CursorType As CursorTypeEnum = -1, Optional ByVal LockType As Integer = -1, Optional ByVal Options As Integer = -1)
            If mAberto Then Throw Connection.Erro("Operation is not allowed when the object is open.", -2146824583)
            ' A connection string given as ActiveConnection is refused here, while ADO opens a
            ' connection from it.
            Dim cn = TryCast(ActiveConnection, Connection)
            If cn Is Nothing Then Throw Connection.Erro("The connection cannot be used to perform this operation. It is either closed or invalid in this context.", -2146824579)
            Using cmd = cn.NovoComando(CStr(Source))
                Dim rs = Connection.Executa(cmd, Nothing, MaxRecords)
                ' A statement that returns no rows raises an error here, whereas ADO leaves the
                ' Recordset closed without raising.
                If Not rs.mAberto Then Throw Connection.Erro("The statement returned no rows to open.", -2146824584)
                mNomes = rs.mNomes
                mLinhas = rs.mLinhas
                mPos = 0
                mAberto = True
            End Using
        End Sub

        Public Sub Close()
            Aberto()
            mAberto = False
            mLinhas = New List(Of Object())
            mNomes = New List(Of String)
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(mAberto, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Aberto()
                Return mPos >= mLinhas.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Aberto()
                Return mPos < 0 OrElse mLinhas.Count = 0
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Aberto()
                ' This always gives the number of rows held. ADO reports -1 for a forward-only
                ' server cursor.
                Return mLinhas.Count
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw Connection.Erro("Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.", -2146825267)
            mPos += 1
        End Sub

        Public Sub MoveFirst()
            Aberto()
            mPos = 0
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return mFields
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return mFields.Item(Index)
            End Get
        End Property

        Friend Sub Aberto()
            If Not mAberto Then Throw Connection.Erro("Operation is not allowed when the object is closed.", -2146824584)
        End Sub

        Friend ReadOnly Property Nomes As List(Of String)
            Get
                Return mNomes
            End Get
        End Property

        ''' <summary>Value of column i in the current row (error when there is none, as in ADO).</summary>
        Friend Function Valor(ByVal i As Integer) As Object
            Aberto()
            If mPos < 0 OrElse mPos >= mLinhas.Count Then Throw Connection.Erro("Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.", -2146825267)
            Return mLinhas(mPos)(i)
        End Function

    End Class

    Public Class Fields

        Private ReadOnly mRs As Recordset

        Friend Sub New(ByVal rs As Recordset)
            mRs = rs
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                mRs.Aberto()
                Return mRs.Nomes.Count
            End Get
        End Property

        ''' <summary>A field by position or by name (case-insensitive); an unknown one raises ADO's error 3265.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                mRs.Aberto()
                Dim i As Integer = -1
                If TypeOf Index Is String Then
                    Dim nome As String = CStr(Index)
                    i = mRs.Nomes.FindIndex(Function(n) String.Equals(n, nome, StringComparison.OrdinalIgnoreCase))
                ElseIf Index IsNot Nothing AndAlso IsNumeric(Index) Then
                    i = CInt(Index)
                End If
                If i < 0 OrElse i >= mRs.Nomes.Count Then Throw Connection.Erro("Item cannot be found in the collection corresponding to the requested name or ordinal.", -2146825023)
                Return New Field(mRs, i)
            End Get
        End Property

    End Class

    Public Class Field

        Private ReadOnly mRs As Recordset
        Private ReadOnly mIdx As Integer

        Friend Sub New(ByVal rs As Recordset, ByVal i As Integer)
            mRs = rs
            mIdx = i
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return mRs.Nomes(mIdx)
            End Get
        End Property

        ''' <summary>
        ''' Value is read-only here, unlike ADO's Field.Value, which can be assigned.
        ''' </summary>
        Public ReadOnly Property Value As Object
            Get
                Return mRs.Valor(mIdx)
            End Get
        End Property

        ''' <summary>Bytes of a binary value, characters of a text, 0 for NULL.</summary>
        Public ReadOnly Property ActualSize As Integer
            Get
                Dim v = Value
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0
                If TypeOf v Is Byte() Then Return DirectCast(v, Byte()).Length
                Return CStr(v).Length
            End Get
        End Property

    End Class

End Namespace
