' Stands in for the VB6 compatibility runtime's Format engine behind VB6Methods.Format6: VB6 format codes
' (dd/mm/yyyy where m is month unless it follows h or precedes s, n for minutes, @ & ! < > text codes,
' # 0 , . % number codes) turned into .NET formatting in the current culture, as VB6 used the locale.
Imports System.Globalization
Imports System.Text

Namespace Global.VBLibrary

    Friend Module VB6Format

        Private Enum StyleKind
            General
            Text
            DateTime
            Number
        End Enum

        Friend Function FormatValue(ByVal value As Object, ByVal style As String) As String
            ' VB6 formats a Null value with the style's Null section (the fourth section of a
            ' number style, the second of a text style). This stub returns "" for Nothing and
            ' DBNull before it reads the style.
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is VB6FixedString Then value = value.ToString()
            ' VB6 maps its named formats ("Short Date", "Fixed", "Yes/No" and the others) to their
            ' own fixed layouts. This stub has no case for them and sorts them by their letters
            ' like any custom style, so the "d" in "Fixed" makes it a date style.
            Select Case KindOf(style)
                Case StyleKind.General
                    If TypeOf value Is Boolean Then Return If(CBool(value), "True", "False")
                    Return CStr(value)
                Case StyleKind.Text
                    Return FormatText(CStr(value), style)
                Case StyleKind.DateTime
                    Dim d As Date
                    If TypeOf value Is Date Then
                        d = CDate(value)
                    ElseIf TypeOf value Is String Then
                        If Information.IsDate(value) Then
                            d = CDate(value)
                        ElseIf Information.IsNumeric(value) Then
                            d = Date.FromOADate(CDbl(value))
                        Else
                            Return CStr(value)
                        End If
                    ElseIf Information.IsNumeric(value) Then
                        d = Date.FromOADate(CDbl(value))
                    Else
                        Return CStr(value)
                    End If
                    Return FormatDate(d, style)
                Case Else
                    Dim n As Object
                    If TypeOf value Is Date Then
                        n = CDate(value).ToOADate()
                    ElseIf TypeOf value Is Boolean Then
                        n = If(CBool(value), -1, 0)
                    ElseIf TypeOf value Is String Then
                        If Not Information.IsNumeric(value) Then Return CStr(value)
                        n = CDbl(value)
                    ElseIf Information.IsNumeric(value) Then
                        n = value
                    Else
                        Return CStr(value)
                    End If
                    ' The VB6 style goes to .NET's custom numeric formatting unchanged, so the
                    ' rules of that formatting apply rather than VB6's.
                    Return DirectCast(n, IFormattable).ToString(style, CultureInfo.CurrentCulture)
            End Select
        End Function

        ' Sorts a style by the codes it holds outside quotes and escapes.
        Private Function KindOf(ByVal style As String) As StyleKind
            If String.IsNullOrEmpty(style) Then Return StyleKind.General
            Dim hasText As Boolean, hasDate As Boolean, hasNum As Boolean
            Dim i As Integer = 0
            While i < style.Length
                Dim c As Char = style(i)
                If c = """"c Then
                    Dim j As Integer = style.IndexOf(""""c, i + 1)
                    i = If(j < 0, style.Length, j + 1)
                    Continue While
                End If
                If c = "\"c Then
                    i += 2
                    Continue While
                End If
                Select Case Char.ToLower(c)
                    Case "@"c, "&"c, "<"c, ">"c, "!"c : hasText = True
                    Case "0"c, "#"c : hasNum = True
                    Case "d"c, "m"c, "y"c, "h"c, "n"c, "s"c, "w"c, "q"c : hasDate = True
                End Select
                i += 1
            End While
            If hasText AndAlso Not hasNum Then Return StyleKind.Text
            If hasDate Then Return StyleKind.DateTime
            Return StyleKind.Number
        End Function

        ' @ is a character or a space, & a character or nothing; filled right to left unless ! is given.
        Private Function FormatText(ByVal s As String, ByVal style As String) As String
            Dim sections() As String = style.Split(";"c)
            Dim fmt As String = sections(0)
            If s = "" AndAlso sections.Length > 1 Then fmt = sections(1)
            Dim leftToRight As Boolean = fmt.Contains("!")
            Dim caseMode As Char = ControlChars.NullChar
            ' Parse into parts: placeholders and literal texts.
            Dim parts As New List(Of String)
            Dim i As Integer = 0
            While i < fmt.Length
                Dim c As Char = fmt(i)
                Select Case c
                    Case "@"c, "&"c
                        parts.Add(c)
                    Case "!"c
                    Case "<"c, ">"c
                        caseMode = c
                    Case """"c
                        Dim j As Integer = fmt.IndexOf(""""c, i + 1)
                        If j < 0 Then j = fmt.Length
                        parts.Add("L" & fmt.Substring(i + 1, j - i - 1))
                        i = j
                    Case "\"c
                        If i + 1 < fmt.Length Then parts.Add("L" & fmt(i + 1))
                        i += 1
                    Case Else
                        parts.Add("L" & c)
                End Select
                i += 1
            End While
            Dim holders As Integer = parts.Where(Function(p) p = "@" OrElse p = "&").Count()
            If holders = 0 Then
                Dim lit As New StringBuilder(s)
                For Each p In parts
                    lit.Append(p.Substring(1))
                Next
                Return ApplyCase(lit.ToString(), caseMode)
            End If
            Dim outParts(parts.Count - 1) As String
            If leftToRight Then
                Dim k As Integer = 0
                Dim lastHolder As Integer = -1
                For idx As Integer = 0 To parts.Count - 1
                    If parts(idx) = "@" OrElse parts(idx) = "&" Then
                        If k < s.Length Then
                            outParts(idx) = s(k) : k += 1
                        Else
                            outParts(idx) = If(parts(idx) = "@", " ", "")
                        End If
                        lastHolder = idx
                    Else
                        outParts(idx) = parts(idx).Substring(1)
                    End If
                Next
                If k < s.Length Then outParts(lastHolder) &= s.Substring(k)
            Else
                Dim k As Integer = s.Length - 1
                Dim firstHolder As Integer = -1
                For idx As Integer = parts.Count - 1 To 0 Step -1
                    If parts(idx) = "@" OrElse parts(idx) = "&" Then
                        If k >= 0 Then
                            outParts(idx) = s(k) : k -= 1
                        Else
                            outParts(idx) = If(parts(idx) = "@", " ", "")
                        End If
                        firstHolder = idx
                    Else
                        outParts(idx) = parts(idx).Substring(1)
                    End If
                Next
                If k >= 0 Then outParts(firstHolder) = s.Substring(0, k + 1) & outParts(firstHolder)
            End If
            Return ApplyCase(String.Concat(outParts), caseMode)
        End Function

        Private Function ApplyCase(ByVal s As String, ByVal caseMode As Char) As String
            If caseMode = "<"c Then Return s.ToLower()
            If caseMode = ">"c Then Return s.ToUpper()
            Return s
        End Function

        ' Turns a VB6 date style into a .NET custom date format and applies it.
        Private Function FormatDate(ByVal d As Date, ByVal style As String) As String
            Dim ci As CultureInfo = CultureInfo.CurrentCulture
            Dim lower As String = style.ToLowerInvariant()
            Dim ampm As Boolean = lower.Contains("am/pm") OrElse lower.Contains("a/p") OrElse lower.Contains("ampm")
            Dim sb As New StringBuilder()
            Dim lastWasHour As Boolean = False
            Dim i As Integer = 0
            While i < style.Length
                Dim c As Char = style(i)
                Dim lc As Char = Char.ToLowerInvariant(c)
                Dim run As Integer = 1
                While i + run < style.Length AndAlso Char.ToLowerInvariant(style(i + run)) = lc
                    run += 1
                End While
                Select Case lc
                    Case """"c
                        Dim j As Integer = style.IndexOf(""""c, i + 1)
                        If j < 0 Then j = style.Length
                        sb.Append(Literal(style.Substring(i + 1, j - i - 1)))
                        i = j + 1
                        Continue While
                    Case "\"c
                        If i + 1 < style.Length Then sb.Append(Literal(style(i + 1)))
                        i += 2
                        Continue While
                    Case "a"c
                        ' VB6 writes uppercase letters for AM/PM and A/P and lowercase for am/pm
                        ' and a/p, and takes the locale's strings only for AMPM. This stub turns
                        ' every spelling into the culture's designator, which keeps the culture's
                        ' own case.
                        If lower.Substring(i).StartsWith("am/pm") Then
                            sb.Append("tt") : i += 5 : Continue While
                        ElseIf lower.Substring(i).StartsWith("a/p") Then
                            sb.Append("%t") : i += 3 : Continue While
                        ElseIf lower.Substring(i).StartsWith("ampm") Then
                            sb.Append("tt") : i += 4 : Continue While
                        End If
                        sb.Append(Literal(c)) : i += 1 : Continue While
                    Case "d"c
                        Select Case run
                            Case 1 : sb.Append("%d")
                            Case 2 : sb.Append("dd")
                            Case 3 : sb.Append("ddd")
                            Case 4 : sb.Append("dddd")
                            Case 5 : sb.Append(ci.DateTimeFormat.ShortDatePattern)
                            Case Else : sb.Append(ci.DateTimeFormat.LongDatePattern)
                        End Select
                        lastWasHour = False
                    Case "y"c
                        Select Case run
                            Case 1 : sb.Append(Literal(d.DayOfYear.ToString()))
                            Case 2 : sb.Append("yy")
                            Case Else : sb.Append("yyyy")
                        End Select
                        lastWasHour = False
                    Case "m"c
                        If run <= 2 AndAlso (lastWasHour OrElse NextLetterIsSecond(lower, i + run)) Then
                            sb.Append(If(run = 1, "%m", "mm"))
                        Else
                            sb.Append(Choose4(run, "%M", "MM", "MMM", "MMMM"))
                        End If
                        lastWasHour = False
                    Case "n"c
                        sb.Append(If(run = 1, "%m", "mm"))
                        lastWasHour = False
                    Case "h"c
                        If ampm Then sb.Append(If(run = 1, "%h", "hh")) Else sb.Append(If(run = 1, "%H", "HH"))
                        lastWasHour = True
                    Case "s"c
                        sb.Append(If(run = 1, "%s", "ss"))
                        lastWasHour = False
                    Case "w"c
                        If run = 1 Then
                            sb.Append(Literal(CStr(DateAndTime.Weekday(d))))
                        Else
                            sb.Append(Literal(CStr(DateAndTime.DatePart(DateInterval.WeekOfYear, d))))
                        End If
                        lastWasHour = False
                    Case "q"c
                        sb.Append(Literal(CStr((d.Month - 1) \ 3 + 1)))
                        lastWasHour = False
                    Case "/"c
                        sb.Append("/")
                    Case ":"c
                        sb.Append(":")
                    ' VB6 reads c as the general date and time and ttttt as the locale's long
                    ' time. This stub copies those letters as literal text here, and KindOf does
                    ' not count them as date codes.
                    Case Else
                        For k As Integer = 1 To run
                            sb.Append(Literal(c))
                        Next
                End Select
                i += run
            End While
            ' A lone "%x" is a one-letter custom format; longer strings must lose the marks.
            Dim fmt As String = sb.ToString()
            If fmt.Length > 2 Then fmt = StripPercent(fmt)
            Return d.ToString(fmt, ci)
        End Function

        Private Function Choose4(ByVal run As Integer, ByVal a As String, ByVal b As String, ByVal c As String, ByVal d As String) As String
            Select Case run
                Case 1 : Return a
                Case 2 : Return b
                Case 3 : Return c
                Case Else : Return d
            End Select
        End Function

        ' "m" is minutes when the next date letter after it is "s" (as in "mm:ss").
        Private Function NextLetterIsSecond(ByVal lower As String, ByVal start As Integer) As Boolean
            For k As Integer = start To lower.Length - 1
                Dim c As Char = lower(k)
                If Char.IsLetter(c) Then Return c = "s"c
            Next
            Return False
        End Function

        ' Removes the "%" that marks a one-letter format, leaving escaped text ("\%") alone.
        Private Function StripPercent(ByVal fmt As String) As String
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            While i < fmt.Length
                If fmt(i) = "\"c AndAlso i + 1 < fmt.Length Then
                    sb.Append(fmt, i, 2) : i += 2
                ElseIf fmt(i) = "%"c Then
                    i += 1
                Else
                    sb.Append(fmt(i)) : i += 1
                End If
            End While
            Return sb.ToString()
        End Function

        Private Function Literal(ByVal s As String) As String
            Dim sb As New StringBuilder()
            For Each c As Char In s
                sb.Append("\"c).Append(c)
            Next
            Return sb.ToString()
        End Function

    End Module

End Namespace
