Option Strict Off
Option Explicit On

''' <summary>
''' Runs the SQL of the data classes that take their values as parameters: each ? of the text takes
''' the next value, in order, through an ADODB.Command on the class's connection. Dates typed on the
''' screens (dd/mm/yyyy) go to the database as dates, and come back as the same text. A class whose
''' caller handed it no connection works on the session's (HSIS.BDConexao), as o77ADOAgentes does.
''' </summary>
Module S_ParamSQL

    Friend Function fAbreParam(ByVal pCn As ADODB.Connection, ByVal pSQL As String, ByVal ParamArray pValores() As Object) As ADODB.Recordset
        fAbreParam = fMontaCmd(pCn, pSQL, pValores).Execute()
    End Function

    Friend Sub sExecParam(ByVal pCn As ADODB.Connection, ByVal pSQL As String, ByVal ParamArray pValores() As Object)
        fMontaCmd(pCn, pSQL, pValores).Execute()
    End Sub

    Private Function fMontaCmd(ByVal pCn As ADODB.Connection, ByVal pSQL As String, ByVal pValores() As Object) As ADODB.Command
        Dim xCmd As New ADODB.Command
        xCmd.ActiveConnection = pCn
        xCmd.CommandText = pSQL
        If Not pValores Is Nothing Then
            For Each xValor As Object In pValores
                xCmd.Parameters.Append(xCmd.CreateParameter("", , ADODB.ParameterDirectionEnum.adParamInput, 0, xValor))
            Next
        End If
        fMontaCmd = xCmd
    End Function

    ''' <summary>The class's connection, or the session's when the caller handed it none.</summary>
    Friend Function fConexao(ByVal pCn As ADODB.Connection) As ADODB.Connection
        If pCn Is Nothing Then Return CR77LibLogin.HSIS.BDConexao
        Return pCn
    End Function

    ''' <summary>A date typed as text (dd/mm/yyyy, with or without time) as a Date; blank or invalid gives NULL.</summary>
    Friend Function fDataParam(ByVal pData As Object) As Object
        If pData Is Nothing OrElse IsDBNull(pData) Then Return DBNull.Value
        If TypeOf pData Is Date Then Return pData
        Dim xTexto As String = Trim(CStr(pData))
        Dim xData As Date
        Dim xFormatos() As String = {"dd/MM/yyyy", "d/M/yyyy", "dd/MM/yyyy HH:mm:ss", "dd/MM/yyyy HH:mm", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "ddMMyyyy"}
        If Date.TryParseExact(xTexto, xFormatos, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, xData) Then Return xData
        Return DBNull.Value
    End Function

    ''' <summary>A date column as the dd/mm/yyyy text the screens show; NULL gives "".</summary>
    Friend Function fDataTexto(ByVal pValor As Object) As String
        If pValor Is Nothing OrElse IsDBNull(pValor) Then Return ""
        If TypeOf pValor Is Date Then Return CDate(pValor).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        ' a date kept in a text column comes back as the ISO text the database wrote
        Dim xData As Date
        If Date.TryParseExact(CStr(pValor), {"yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, xData) Then
            Return xData.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        End If
        Return CStr(pValor)
    End Function

    ''' <summary>A column value as the property type wants it: NULL gives "" for text and 0 for numbers.</summary>
    Friend Function fValorCampo(ByVal pValor As Object, ByVal pNumerico As Boolean) As Object
        If pValor Is Nothing OrElse IsDBNull(pValor) Then
            If pNumerico Then Return 0 Else Return ""
        End If
        ' a number kept in a text column ("", "12") is read as its value
        If pNumerico AndAlso TypeOf pValor Is String Then Return Val(pValor)
        Return pValor
    End Function

End Module
