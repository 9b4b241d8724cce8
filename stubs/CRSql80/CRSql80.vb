' Stand-in for the suite's SQL builder CRSql80 (CRSql, used through CR77Lib.oSQL). CR_Traduz turns
' the program's SQL markup into SQL for the database class in use (SQL Server class, run on MariaDB):
'   $[text]  -> 'text' (quotes doubled)        %number -> number (NULL when empty)
'   @date    -> 'yyyy-mm-dd[ hh:mm:ss]' (NULL when empty; dd/mm/yyyy is read)
'   #value   -> decimal number, "1234,56" or "1.234,56" read as 1234.56 (NULL when empty)
' Text inside quotes is left as it is. The result is in CR_SQLGerado; a fault is described in
' CR_MsgErro and CR_Traduz returns False.
Imports System.Globalization
Imports System.Text

Namespace Global.CRSql80

    Public Class CRSql
        Public Property CR_SQLGerado As String = ""
        Public Property CR_MsgErro As String = ""

        Public Function CR_Traduz(ByVal pSql As String, Optional ByVal pExibeErro As Boolean = False) As Boolean
            CR_MsgErro = ""
            Dim s As String = If(pSql, "")
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            Try
                While i < s.Length
                    Dim c As Char = s(i)
                    If c = "'"c Then
                        Dim j As Integer = s.IndexOf("'"c, i + 1)
                        While j >= 0 AndAlso j + 1 < s.Length AndAlso s(j + 1) = "'"c
                            j = s.IndexOf("'"c, j + 2)
                        End While
                        If j < 0 Then j = s.Length - 1
                        sb.Append(s, i, j - i + 1)
                        i = j + 1
                    ElseIf c = "$"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "["c Then
                        Dim j As Integer = s.IndexOf("]"c, i + 2)
                        If j < 0 Then Throw New FormatException("Marcador $[ sem ] de fechamento.")
                        sb.Append("'").Append(s.Substring(i + 2, j - i - 2).Replace("'", "''")).Append("'")
                        i = j + 1
                    ElseIf c = "%"c OrElse c = "#"c Then
                        Dim j As Integer = FimValor(s, i + 1, False)
                        If c = "#"c Then j = DecimalComVirgula(s, j)
                        Dim v As String = s.Substring(i + 1, j - i - 1).Trim()
                        If v = "" Then
                            sb.Append("NULL")
                        Else
                            sb.Append(Numero(v))
                        End If
                        i = j
                    ElseIf c = "@"c Then
                        Dim j As Integer = FimValor(s, i + 1, True)
                        Dim v As String = s.Substring(i + 1, j - i - 1).Trim()
                        If v = "" Then
                            sb.Append("NULL")
                        Else
                            sb.Append(Data(v))
                        End If
                        i = j
                    Else
                        sb.Append(c)
                        i += 1
                    End If
                End While
            Catch ex As FormatException
                CR_MsgErro = ex.Message
                CR_SQLGerado = s
                If pExibeErro Then MsgBox(CR_MsgErro & vbCrLf & s, MsgBoxStyle.Critical, "CR_Traduz")
                Return False
            End Try
            CR_SQLGerado = sb.ToString()
            Return True
        End Function

        ''' <summary>End of a value after a marker: up to a space, comma, parenthesis or the end. A date
        ''' may carry a time after one space.</summary>
        Private Shared Function FimValor(ByVal s As String, ByVal i As Integer, ByVal pData As Boolean) As Integer
            Dim j As Integer = i
            While j < s.Length AndAlso Not " ,()".Contains(s(j)) AndAlso Not (s(j) = vbCr OrElse s(j) = vbLf)
                j += 1
            End While
            If pData AndAlso j < s.Length AndAlso s(j) = " "c Then
                Dim m = System.Text.RegularExpressions.Regex.Match(s.Substring(j), "^ \d{1,2}:\d{2}(:\d{2})?")
                If m.Success Then j += m.Length
            End If
            Return j
        End Function

        ''' <summary>A value after # may carry a decimal comma ("#1234,56,"): the comma and the digits
        ''' after it belong to the value when a delimiter or the end follows them.</summary>
        Private Shared Function DecimalComVirgula(ByVal s As String, ByVal j As Integer) As Integer
            If j < s.Length AndAlso s(j) = ","c Then
                Dim k As Integer = j + 1
                While k < s.Length AndAlso Char.IsDigit(s(k))
                    k += 1
                End While
                If k > j + 1 AndAlso (k = s.Length OrElse " ,)".Contains(s(k))) Then Return k
            End If
            Return j
        End Function

        Private Shared Function Numero(ByVal v As String) As String
            Dim t As String = v
            If t.Contains(",") Then t = t.Replace(".", "").Replace(",", ".")
            Dim d As Double
            If Not Double.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                Throw New FormatException("Valor numérico inválido: " & v)
            End If
            Return d.ToString("R", CultureInfo.InvariantCulture)
        End Function

        Private Shared ReadOnly FormatosData As String() = {"dd/MM/yyyy HH:mm:ss", "dd/MM/yyyy H:mm:ss", "dd/MM/yyyy HH:mm", "dd/MM/yyyy H:mm",
            "dd/MM/yyyy", "d/M/yyyy", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyyMMdd"}

        Private Shared Function Data(ByVal v As String) As String
            Dim d As Date
            If Not Date.TryParseExact(v, FormatosData, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                If Not Date.TryParse(v, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                    Throw New FormatException("Data inválida: " & v)
                End If
            End If
            If d.TimeOfDay = TimeSpan.Zero Then Return "'" & d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) & "'"
            Return "'" & d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
        End Function
    End Class

End Namespace
