' Part of the stand-in for CR77LibLogin: parameterised SQL on the session's connection, used by
' the suite's core stand-ins (rights, options, audit, sign-in) for their own SQL.
Namespace Global.CR77LibLogin

    Public Class BDAux
        ''' <summary>Runs pSql with ? parameters on HSIS.BDConexao and returns its recordset.</summary>
        Public Shared Function BDConsulta(ByVal pSql As String, ParamArray pValores() As Object) As ADODB.Recordset
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = HSIS.BDConexao
            cmd.CommandText = pSql
            For Each v As Object In pValores
                If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Long OrElse TypeOf v Is Byte Then
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, v))
                ElseIf TypeOf v Is Date Then
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 30, CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)))
                Else
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 4000, If(v Is Nothing, Nothing, CStr(v))))
                End If
            Next
            Return cmd.Execute()
        End Function

        ''' <summary>First column of the first row, or Nothing when there is no row or it is NULL.</summary>
        Public Shared Function BDValor(ByVal pSql As String, ParamArray pValores() As Object) As Object
            Dim rs As ADODB.Recordset = BDConsulta(pSql, pValores)
            Try
                If rs.EOF Then Return Nothing
                Dim v As Object = rs.Fields(0).Value
                If IsDBNull(v) Then Return Nothing
                Return v
            Finally
                rs.Close()
            End Try
        End Function

        ''' <summary>First column as text ("" when no row or NULL).</summary>
        Public Shared Function BDTexto(ByVal pSql As String, ParamArray pValores() As Object) As String
            Dim v As Object = BDValor(pSql, pValores)
            If v Is Nothing Then Return ""
            Return CStr(v)
        End Function
    End Class

End Namespace
