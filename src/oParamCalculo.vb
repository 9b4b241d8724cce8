' Reads PARAMCALC rows for one company code into fields, one row at a time. Callers set the filter
' properties first. MontaSet builds and runs the query and loads the first row through sMoveDados,
' and LeProximo walks through the remaining rows the same way. Retorno is 0 after a row loads, 1
' when no row is left, and 2 on failure. BD must be assigned even though the query itself runs on
' CR77LibLogin.HSIS.BDConexao.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary.VB6Methods

Friend Class oParamCalculo
    Implements System.IDisposable

    'Variaveis locais para as propriedades
	Private mvarCn As ADODB.Connection
	''' <summary>
	''' Result set kept open between the MontaSet and LeProximo calls.
	''' </summary>
	Private mvarDset As ADODB.Recordset
	Private mvarRetorno As Short
	Private mvarTipoBanco As Short

    Private mpclCodEmpresa As String
	Private mpclCodFolha As String
	Private mpclDataCompetencia As Integer
	Private mpclDtInicVigencia As String
	Private mpclDtFimVigencia As String
	Private mpclCaracFolha As Short
	Private mpclValidFolha As Short
	Private mpclDataPagto As String
	Private mpclDataCompetComplem As String
	Private mpclReserva As String
	''' <summary>
	''' A value of 1 adds the CodFolha and CaracFolha filters to MontaSet's query.
	''' </summary>
	Private mpclIdEspecif As Short
	''' <summary>
	''' A value of 1 replaces the exact DataCompetencia match with the CompetInicial to CompetFinal
	''' range.
	''' </summary>
	Private mpclIntervCompet As Short
	Private mpclCompetInicial As Integer
	Private mpclCompetFinal As Integer
	
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'Properties
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	Public Property CodEmpresa() As String
		Get
			CodEmpresa = mpclCodEmpresa
		End Get
		Set(ByVal value As String)
			mpclCodEmpresa = value
			
		End Set
	End Property
	
	Public Property CodFolha() As String
		Get
			CodFolha = mpclCodFolha
		End Get
		Set(ByVal Value As String)
			mpclCodFolha = Value
			
		End Set
	End Property
	
	Public WriteOnly Property CompetFinal() As Integer
		Set(ByVal Value As Integer)
			mpclCompetFinal = Value
			
		End Set
	End Property
	
	Public WriteOnly Property CompetInicial() As Integer
		Set(ByVal Value As Integer)
			mpclCompetInicial = Value
			
		End Set
	End Property
	
	Public Property DataCompetencia() As Integer
		Get
			DataCompetencia = mpclDataCompetencia
		End Get
		Set(ByVal Value As Integer)
			mpclDataCompetencia = Value
			
		End Set
	End Property
	
	Public Property DtInicVigencia() As String
		Get
			DtInicVigencia = mpclDtInicVigencia
		End Get
		Set(ByVal Value As String)
			mpclDtInicVigencia = Value
			
		End Set
	End Property
	
	Public Property DtFimVigencia() As String
		Get
			DtFimVigencia = mpclDtFimVigencia
		End Get
		Set(ByVal Value As String)
			mpclDtFimVigencia = Value
			
		End Set
	End Property
	
	Public WriteOnly Property IdEspecif() As Short
		Set(ByVal Value As Short)
			mpclIdEspecif = Value
			
		End Set
	End Property
	
	Public Property CaracFolha() As Short
		Get
			CaracFolha = mpclCaracFolha
		End Get
		Set(ByVal Value As Short)
			mpclCaracFolha = Value
			
		End Set
	End Property
	
	Public WriteOnly Property IntervCompet() As Short
		Set(ByVal Value As Short)
			mpclIntervCompet = Value
			
		End Set
	End Property
	
	Public Property ValidFolha() As Short
		Get
			ValidFolha = mpclValidFolha
		End Get
		Set(ByVal Value As Short)
			mpclValidFolha = Value
			
		End Set
	End Property
	
	Public Property DataPagto() As String
		Get
			DataPagto = mpclDataPagto
		End Get
		Set(ByVal Value As String)
			mpclDataPagto = Value
			
		End Set
	End Property
	
	Public Property DataCompetComplem() As String
		Get
			DataCompetComplem = mpclDataCompetComplem
		End Get
		Set(ByVal Value As String)
			mpclDataCompetComplem = Value
			
		End Set
	End Property
	
	Public Property Reserva() As String
		Get
			Reserva = mpclReserva
		End Get
		Set(ByVal Value As String)
			mpclReserva = Value
			
		End Set
	End Property
	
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
	
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'Métodos
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	
	Public Sub MontaSet()
10000:
		' Filters are always by company and ValidFolha. String values have their quotes doubled
		' before being embedded, and numbers are embedded as their text.
		Dim vSQL As String
		vSQL = ""
		
10005:
		' Without a connection, this shows a message and sets Retorno to 2. The error handler is
		' armed only in the other branch.
		If mvarCn Is Nothing Then
10010:
			VB6.MsgBox6("oParamCalculo:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
10015:
			mvarRetorno = 2
10020:
			
		Else 'isso raramente não aconteceria
			
10030:
			On Error GoTo L0
10035:
			If Not mvarDset Is Nothing Then
				mvarDset.Close()
				mvarDset = Nothing
			End If
10040:
			vSQL = "SELECT * "
10045:
			vSQL = vSQL & " FROM PARAMCALC" & " WHERE "
10050:
			' Doubling the quotes keeps a value such as O'B inside the literal as 'O''B'.
			vSQL = vSQL & " pclCodEmpresa ='" & Replace(mpclCodEmpresa, "'", "''") & "'"

10055:
            If mpclIntervCompet = 1 Then
10060:
                ' BETWEEN includes both ends, so CompetInicial 5 and CompetFinal 8 select
                ' competences 5 through 8.
                vSQL = vSQL & " AND pclDataCompetencia BETWEEN " & mpclCompetInicial & " AND " & mpclCompetFinal
10065:
            Else
10070:
                vSQL = vSQL & " AND pclDataCompetencia = " & mpclDataCompetencia
10075:
            End If
10080:
            vSQL = vSQL & " AND pclValidFolha =" & CStr(mpclValidFolha)
10085:
            If mpclIdEspecif = 1 Then
10090:
                vSQL = vSQL & " AND pclCodFolha ='" & Replace(mpclCodFolha, "'", "''") & "'"
10095:
                vSQL = vSQL & " AND pclCaracFolha =" & CStr(mpclCaracFolha)
10100:
            End If

10105:
            ' LeProximo walks each CodFolha's rows in order of DtInicVigencia.
            vSQL = vSQL & " ORDER BY pclCodFolha ASC, pclDtInicVigencia ASC"
10110:
            ' mvarCn is only checked for presence; the statement runs on this other connection.
            mvarDset = CR77LibLogin.HSIS.BDConexao.Execute(vSQL, , 0)

10115:
            ' An empty result returns 1 and leaves the fields holding the filter values previously
            ' set.
            If mvarDset.EOF Then
10120:
                mvarRetorno = 1
10125:
                Exit Sub
            End If

10135:
            sMoveDados()
10140:
            Exit Sub
L0:
10150:
            CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
10155:
            mvarRetorno = 2
10160:
        End If
    End Sub
	
	''' <summary>
	''' Maps a null column to "" for strings and 0 for numbers, and converts other values
	''' implicitly. A value that fails conversion lands in L0 with Retorno 2. Loading overwrites
	''' filter fields such as CodEmpresa, CodFolha and ValidFolha, so a later MontaSet filters by
	''' the last row read.
	''' </summary>
	Private Sub sMoveDados()
10000:
10005:
		On Error GoTo L0
10010:
		If mvarDset Is Nothing Then
10015:
			mvarRetorno = 1
10020:
			Exit Sub
		End If
10030:
		If mvarDset.EOF Then
10035:
			mvarRetorno = 1
10040:
			Exit Sub
		End If
		
10050:
		If IsDBNull(mvarDset.Fields("pclCodEmpresa").Value) Then
10055:
			mpclCodEmpresa = ""
10060:
		Else
10065:
			mpclCodEmpresa = mvarDset.Fields("pclCodEmpresa").Value
10070:
		End If
		
10075:
		If IsDBNull(mvarDset.Fields("pclCodFolha").Value) Then
10080:
			mpclCodFolha = ""
10085:
		Else
10090:
			mpclCodFolha = mvarDset.Fields("pclCodFolha").Value
10095:
		End If
		
10100:
		If IsDBNull(mvarDset.Fields("pclDataCompetencia").Value) Then
10105:
			mpclDataCompetencia = 0
10110:
		Else
10115:
			mpclDataCompetencia = mvarDset.Fields("pclDataCompetencia").Value
10120:
		End If
		
10125:
		If IsDBNull(mvarDset.Fields("pclDtInicVigencia").Value) Then
10130:
			mpclDtInicVigencia = ""
10135:
		Else
10140:
			mpclDtInicVigencia = mvarDset.Fields("pclDtInicVigencia").Value
10145:
		End If
		
10150:
		If IsDBNull(mvarDset.Fields("pclDtFimVigencia").Value) Then
10155:
			mpclDtFimVigencia = ""
10160:
		Else
10165:
			mpclDtFimVigencia = mvarDset.Fields("pclDtFimVigencia").Value
10170:
		End If
		
10175:
		If IsDBNull(mvarDset.Fields("pclCaracFolha").Value) Then
10180:
			mpclCaracFolha = 0
10185:
		Else
10190:
			mpclCaracFolha = mvarDset.Fields("pclCaracFolha").Value
10195:
		End If
		
10200:
		If IsDBNull(mvarDset.Fields("pclValidFolha").Value) Then
10205:
			mpclValidFolha = 0
10210:
		Else
10215:
			mpclValidFolha = mvarDset.Fields("pclValidFolha").Value
10220:
		End If
		
10225:
		If IsDBNull(mvarDset.Fields("pclDataPagto").Value) Then
10230:
			mpclDataPagto = ""
10235:
		Else
10240:
			mpclDataPagto = mvarDset.Fields("pclDataPagto").Value
10245:
		End If
		
10250:
		If IsDBNull(mvarDset.Fields("pclDataCompetComplem").Value) Then
10255:
			mpclDataCompetComplem = ""
10260:
		Else
10265:
			mpclDataCompetComplem = mvarDset.Fields("pclDataCompetComplem").Value
10270:
		End If
		
10275:
		If IsDBNull(mvarDset.Fields("pclReserva").Value) Then
10280:
			mpclReserva = ""
10285:
		Else
10290:
			mpclReserva = mvarDset.Fields("pclReserva").Value
10295:
		End If
		
10300:
		mvarRetorno = 0
		
10305:
		Exit Sub
L0:
10315:
		CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
10320:
		mvarRetorno = 2
10325:
		
	End Sub
	
	''' <summary>
	''' Advances the set and loads the next row. Errors from MoveNext are ignored. Retorno 1 marks
	''' the end of the set or a set that was never opened.
	''' </summary>
	Public Sub LeProximo()
10000:
		On Error Resume Next
10005:
		If mvarDset Is Nothing Then
10010:
			mvarRetorno = 1
10015:
			Exit Sub
10020:
		End If
10025:
		mvarDset.MoveNext()
10030:
		If mvarDset.EOF Then
10035:
			mvarRetorno = 1
10040:
			Exit Sub
10045:
		Else
10050:
			sMoveDados()
			
		End If
    End Sub

    Private Sub Class_Initialize_VB6()
        'banco de dados
        mvarCn = Nothing

        'recordset
        mvarDset = Nothing
    End Sub

    ''' <summary>
    ''' Closes the set if one is held, with errors ignored; the connection reference is left
    ''' unchanged.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
10000:
        On Error Resume Next
10005:
        If Not mvarDset Is Nothing Then mvarDset.Close()
10010:
        mvarDset = Nothing

    End Sub

    ''' <summary>
    ''' The string fields start as "", so the getters return "" before any row is loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mpclCodEmpresa = ""
        mpclCodFolha = ""
        mpclReserva = ""
        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
