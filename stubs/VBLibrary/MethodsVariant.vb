' Stands in for the VB6 compatibility runtime's module VBLibrary.VB6VariantMethods: VB6's Variant-taking date
' and character functions (DateAdd, DateDiff with "d","m","yyyy"... intervals, Chr), on Microsoft.VisualBasic's runtime.
Namespace Global.VBLibrary

    Public Module VB6VariantMethods

        ''' <summary>VB6 DateDiff: intervals crossed from Date1 to Date2 ("d" days, "m" months, "yyyy" years ...);
        ''' text dates are read in the current locale, and text that is not a date raises error 13.</summary>
        Public Function DateDiff6(ByVal Interval As String, ByVal Date1 As Object, ByVal Date2 As Object,
                                  Optional ByVal DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday,
                                  Optional ByVal WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As Long
            Return DateAndTime.DateDiff(Interval, VB6Methods.CDate6(Date1), VB6Methods.CDate6(Date2), DayOfWeek, WeekOfYear)
        End Function

        ''' <summary>VB6 DateAdd: the date moved by Number intervals ("d", "m", "yyyy" ...).</summary>
        Public Function DateAdd6(ByVal Interval As String, ByVal Number As Double, ByVal [Date] As Object) As Date
            Return DateAndTime.DateAdd(Interval, Number, VB6Methods.CDate6([Date]))
        End Function

        ''' <summary>VB6 Chr: the character of the code, as text.</summary>
        Public Function Chr6(ByVal CharCode As Object) As String
            Return Strings.Chr(CInt(CharCode)).ToString()
        End Function

    End Module

End Namespace
