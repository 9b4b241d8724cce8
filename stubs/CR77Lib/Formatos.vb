' Stand-in for the formatting helpers of the suite's CR77Lib (oLib): dates and values written
' into SQL for the database class in use (SQL Server class on MariaDB: ISO 'yyyy-mm-dd'
' literals), values shown to the user in Brazilian format, document check digits.
Imports System.Globalization

Namespace Global.CR77Lib

    Public Class cLib
        Private Shared ReadOnly ptBR As New CultureInfo("pt-BR")
        Private Shared ReadOnly FormatosData As String() = {"dd/MM/yyyy", "d/M/yyyy", "dd/MM/yy", "dd/MM/yyyy HH:mm:ss", "dd/MM/yyyy HH:mm", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "ddMMyyyy"}

        ''' <summary>Reads a date given as Date or as text (dd/mm/yyyy first); False when it is none.</summary>
        Public Shared Function LeData(ByVal pValor As Object, ByRef pData As Date) As Boolean
            If pValor Is Nothing OrElse IsDBNull(pValor) Then Return False
            If TypeOf pValor Is Date Then pData = CDate(pValor) : Return True
            Dim s As String = Trim(CStr(pValor))
            If s = "" OrElse s.Replace("/", "").Replace("_", "").Trim() = "" Then Return False
            If Date.TryParseExact(s, FormatosData, CultureInfo.InvariantCulture, DateTimeStyles.None, pData) Then Return True
            Return Date.TryParse(s, ptBR, DateTimeStyles.None, pData)
        End Function

        ''' <summary>Date as an SQL literal for pClasseBD ("NULL" when empty or not a date).</summary>
        Public Shared Function CR_FormatData(ByVal pValor As Object, Optional ByVal pClasseBD As Integer = 1) As String
            Dim d As Date
            If Not LeData(pValor, d) Then Return "NULL"
            Return "'" & d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) & "'"
        End Function

        ''' <summary>Date typed in an edit field as an SQL literal; with pHora the time goes too.</summary>
        Public Shared Function CR_FormatDataEdit(ByVal pValor As Object, Optional ByVal pClasseBD As Integer = 1, Optional ByVal pHora As String = "") As String
            Dim d As Date
            If Not LeData(pValor, d) Then Return "NULL"
            If pHora <> "" OrElse d.TimeOfDay <> TimeSpan.Zero Then Return "'" & d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
            Return "'" & d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) & "'"
        End Function

        Public Shared Function CR_fFormatData(ByVal pValor As Object, Optional ByVal pClasseBD As Integer = 1) As String
            Return CR_FormatData(pValor, pClasseBD)
        End Function

        Public Shared Function CR_fFormatDataEdit(ByVal pValor As Object, Optional ByVal pClasseBD As Integer = 1, Optional ByVal pHora As String = "") As String
            Return CR_FormatDataEdit(pValor, pClasseBD, pHora)
        End Function

        ''' <summary>A value typed in Brazilian format ("1.234,56") as an SQL number ("1234.56"); "0" when empty.</summary>
        Public Shared Function CR_DesformatVlr(ByVal pValor As Object) As String
            If pValor Is Nothing OrElse IsDBNull(pValor) Then Return "0"
            If TypeOf pValor Is Double OrElse TypeOf pValor Is Decimal OrElse TypeOf pValor Is Single OrElse TypeOf pValor Is Integer OrElse TypeOf pValor Is Short OrElse TypeOf pValor Is Long Then
                Return Convert.ToDouble(pValor).ToString("R", CultureInfo.InvariantCulture)
            End If
            Dim s As String = Trim(CStr(pValor))
            If s = "" Then Return "0"
            If s.Contains(",") Then s = s.Replace(".", "").Replace(",", ".")
            Dim d As Double
            If Not Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return "0"
            Return d.ToString("R", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A value read from the database or typed (either format) as a Double; 0 when empty.</summary>
        Public Shared Function CR_fFormataValor(ByVal pValor As Object) As Double
            Return Double.Parse(CR_DesformatVlr(pValor), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>pValor right-aligned in pTam characters, filled on the left with pPreenche (space when "").</summary>
        Public Shared Function CR_fAjustaDireita(ByVal pValor As Object, ByVal pTam As Integer, Optional ByVal pPreenche As String = "") As String
            Dim s As String = If(pValor Is Nothing OrElse IsDBNull(pValor), "", CStr(pValor))
            Dim c As Char = If(pPreenche = "", " "c, pPreenche(0))
            Return s.PadLeft(pTam, c)
        End Function

        ''' <summary>Text made safe inside an SQL literal: single quotes doubled.</summary>
        Public Shared Function CR_fCheckTexto(ByVal pTexto As Object) As String
            If pTexto Is Nothing OrElse IsDBNull(pTexto) Then Return ""
            Return CStr(pTexto).Replace("'", "''")
        End Function

        Public Shared Function CR_fIsDate(ByVal pTexto As Object) As Boolean
            Dim d As Date
            Return LeData(pTexto, d)
        End Function

        ''' <summary>pValor cut (not rounded) to pDecimais places.</summary>
        Public Shared Function CR_fTrunca(ByVal pValor As Object, ByVal pDecimais As Integer) As Double
            Dim v As Double = CR_fFormataValor(pValor)
            Dim f As Double = Math.Pow(10, pDecimais)
            Return Math.Truncate(v * f) / f
        End Function

        Public Shared Function CR_fUltimoDiaMes(ByVal pMes As Integer, ByVal pAno As Integer) As Integer
            Return Date.DaysInMonth(pAno, pMes)
        End Function

        ''' <summary>True for a competence "mm/yyyy" with month 1-12.</summary>
        Public Shared Function CR_fValidaCompetencia(ByVal pCompet As String) As Boolean
            Dim d As Date
            Return Date.TryParseExact(Trim(pCompet), {"MM/yyyy", "M/yyyy"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d)
        End Function

        ''' <summary>True for a registration number of digits above zero; otherwise message 5 ("matrícula inválida").</summary>
        Public Shared Function CR_fValidaMatricula(ByVal pMatric As String) As Boolean
            Dim s As String = Trim(pMatric)
            If s <> "" AndAlso s.All(Function(c) Char.IsDigit(c)) AndAlso Val(s) > 0 Then Return True
            cErr.CR_Mostra("Matrícula inválida: " & s, 16, "Crítica")
            Return False
        End Function

        ''' <summary>True when the 11 digits of a CPF carry valid check digits.</summary>
        Public Shared Function CR_fCalcDgCPF(ByVal pCPF As String) As Boolean
            Dim s As String = New String(If(pCPF, "").Where(Function(c) Char.IsDigit(c)).ToArray())
            If s.Length <> 11 OrElse s.Distinct().Count() = 1 Then Return False
            For dv As Integer = 9 To 10
                Dim soma As Integer = 0
                For i As Integer = 0 To dv - 1
                    soma += (AscW(s(i)) - 48) * (dv + 1 - i)
                Next
                Dim r As Integer = (soma * 10) Mod 11
                If r = 10 Then r = 0
                If r <> AscW(s(dv)) - 48 Then Return False
            Next
            Return True
        End Function

        ''' <summary>True when the 11 digits of a PIS carry a valid check digit.</summary>
        Public Shared Function CR_fCalcDgPIS(ByVal pPIS As String) As Boolean
            Dim s As String = New String(If(pPIS, "").Where(Function(c) Char.IsDigit(c)).ToArray())
            If s.Length <> 11 Then Return False
            Dim pesos As Integer() = {3, 2, 9, 8, 7, 6, 5, 4, 3, 2}
            Dim soma As Integer = 0
            For i As Integer = 0 To 9
                soma += (AscW(s(i)) - 48) * pesos(i)
            Next
            Dim r As Integer = 11 - (soma Mod 11)
            If r >= 10 Then r = 0
            Return r = AscW(s(10)) - 48
        End Function
    End Class

End Namespace
