Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The days of the work schedules (RGL_HORARIO_DIA): per schedule and weekday (1 Sunday .. 7 Saturday) the
''' start and end of the two shifts (hhmm), whether it is a rest day and the hours worked.
''' MontaSetGeral reads every day of every schedule of CodEmpresa, by schedule and weekday.
''' </summary>
Friend Class o76HorarioDia
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BDConexao. MontaSetGeral opens its query on it through fConexao.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' The open set of schedule days that MontaSetGeral fills and LeProximo walks. sMoveDados
    ''' copies its current row into the fields below.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' 0 when a row was loaded, 1 when there is no row or the set has ended, 2 on error.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mCodHorario As String = ""
    Private mDiaSemana As Short
    ''' <summary>
    ''' The four shift times are kept as the hhmm integers read, for example 800 and 1200 for a
    ''' first shift from 8:00 to noon. Nothing in this class converts them into hours.
    ''' </summary>
    Private mHoraInicioTurno1 As Integer
    Private mHoraFimTurno1 As Integer
    Private mHoraInicioTurno2 As Integer
    Private mHoraFimTurno2 As Integer
    Private mDescanso As Short
    Private mHorasDia As Double


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodHorario() As String
        Get
            CodHorario = mCodHorario
        End Get
        Set(ByVal pValue As String)
            mCodHorario = pValue
        End Set
    End Property

    Public Property DiaSemana() As Short
        Get
            DiaSemana = mDiaSemana
        End Get
        Set(ByVal pValue As Short)
            mDiaSemana = pValue
        End Set
    End Property

    Public Property HoraInicioTurno1() As Integer
        Get
            HoraInicioTurno1 = mHoraInicioTurno1
        End Get
        Set(ByVal pValue As Integer)
            mHoraInicioTurno1 = pValue
        End Set
    End Property

    Public Property HoraFimTurno1() As Integer
        Get
            HoraFimTurno1 = mHoraFimTurno1
        End Get
        Set(ByVal pValue As Integer)
            mHoraFimTurno1 = pValue
        End Set
    End Property

    Public Property HoraInicioTurno2() As Integer
        Get
            HoraInicioTurno2 = mHoraInicioTurno2
        End Get
        Set(ByVal pValue As Integer)
            mHoraInicioTurno2 = pValue
        End Set
    End Property

    Public Property HoraFimTurno2() As Integer
        Get
            HoraFimTurno2 = mHoraFimTurno2
        End Get
        Set(ByVal pValue As Integer)
            mHoraFimTurno2 = pValue
        End Set
    End Property

    Public Property Descanso() As Short
        Get
            Descanso = mDescanso
        End Get
        Set(ByVal pValue As Short)
            mDescanso = pValue
        End Set
    End Property

    Public Property HorasDia() As Double
        Get
            HorasDia = mHorasDia
        End Get
        Set(ByVal pValue As Double)
            mHorasDia = pValue
        End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mvarCn
        End Get
        Set(ByVal pValue As ADODB.Connection)
            mvarCn = pValue
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal pValue As Short)
            mvarTipoBanco = pValue
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public Sub LeProximo()
        ' Resume Next matters once the end is reached. A further MoveNext at EOF raises an error
        ' that is skipped, EOF stays True and Retorno stays 1, so callers can loop while Retorno
        ' is 0.
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            ' Copies the new current row into the fields and sets Retorno to 0, or to 2 if reading
            ' a field fails.
            sMoveDados()
        End If
    End Sub

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        ' Every field, CodEmpresa included, is overwritten from the row, so the properties
        ' describe the current record rather than the filter that was set.
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        mCodHorario = "" & mvarDset.Fields("CodHorario").Value
        mDiaSemana = fValorCampo(mvarDset.Fields("DiaSemana").Value, True)
        mHoraInicioTurno1 = fValorCampo(mvarDset.Fields("HoraInicioTurno1").Value, True)
        mHoraFimTurno1 = fValorCampo(mvarDset.Fields("HoraFimTurno1").Value, True)
        mHoraInicioTurno2 = fValorCampo(mvarDset.Fields("HoraInicioTurno2").Value, True)
        mHoraFimTurno2 = fValorCampo(mvarDset.Fields("HoraFimTurno2").Value, True)
        mDescanso = fValorCampo(mvarDset.Fields("Descanso").Value, True)
        mHorasDia = fValorCampo(mvarDset.Fields("HorasDia").Value, True)

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76HorarioDia: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Sub MontaSetGeral()
        On Error GoTo TrataErro
        ' A set left open by an earlier call is closed before the new query replaces it.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' Ordering by CodHorario and then DiaSemana keeps each schedule's days together. With
        ' schedules A and B of seven days each, the first read gives A day 1, six LeProximo calls
        ' reach A day 7, and the seventh gives B day 1.
        mvarDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM RGL_HORARIO_DIA WHERE CodEmpresa = ? ORDER BY CodHorario, DiaSemana", mCodEmpresa)
        ' When there is no row the fields keep the values they held before, so check for Retorno 1
        ' before reading them.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76HorarioDia: MontaSetGeral")
        mvarRetorno = 2
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

