' Stands in for the VB6 compatibility runtime's module VBLibrary.VB6Support: Weekday, date-to-number, array copy,
' font renaming and the VB6 Printer object (lines printed with System.Drawing.Printing on EndDoc).
Imports System.Drawing.Printing
Imports System.Drawing.Text

Namespace Global.VBLibrary

    Public Module VB6Support

        ''' <summary>VB6 Weekday: 1 for the given first day of the week (Sunday by default) ... 7.</summary>
        Public Function Weekday6(ByVal [Date] As Object, Optional ByVal FirstDayOfWeekValue As FirstDayOfWeek = FirstDayOfWeek.Sunday) As Integer
            Return DateAndTime.Weekday(VB6Methods.CDate6([Date]), FirstDayOfWeekValue)
        End Function

        ''' <summary>A date as VB6 held it in a Double: days since 30/12/1899, time as the fraction.</summary>
        Public Function DateToDouble6(ByVal [Date] As Object) As Double
            Return VB6Methods.CDate6([Date]).ToOADate()
        End Function

        ''' <summary>VB6 array assignment copies the array; deep also copies elements that can clone themselves.</summary>
        Public Function CloneArray6(Of T)(ByVal Source As T(), Optional ByVal Deep As Boolean = False) As T()
            If Source Is Nothing Then Return Nothing
            Dim copy As T() = DirectCast(Source.Clone(), T())
            If Deep Then
                For i As Integer = 0 To copy.Length - 1
                    Dim c As ICloneable = TryCast(copy(i), ICloneable)
                    If c IsNot Nothing Then copy(i) = DirectCast(c.Clone(), T)
                Next
            End If
            Return copy
        End Function

        ''' <summary>Copy of an array held in a Variant (Nothing stays Nothing).</summary>
        Public Function CloneArray6(ByVal Source As Object) As Object
            Dim a As Array = TryCast(Source, Array)
            If a Is Nothing Then Return Source
            Return a.Clone()
        End Function

        ''' <summary>VB6 Font.Name = ...: .NET fonts are fixed, so the font is replaced by one of that name.</summary>
        Public Sub FontChangeName6(ByRef Font As Font, ByVal Name As String)
            Font = New Font(Name, Font.Size, Font.Style)
        End Sub

        ''' <summary>VB6 Printer object.</summary>
        Public ReadOnly Printer6 As New VB6Printer()

    End Module

    ''' <summary>VB6 Printer: collects printed lines and sends them to the default printer on EndDoc.</summary>
    Public Class VB6Printer
        Private ReadOnly mLines As New List(Of String)
        Private mFont As New Font("Courier New", 10.0F)

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(ByVal value As Font)
                mFont = value
            End Set
        End Property

        Public Property FontSize As Single
            Get
                Return mFont.SizeInPoints
            End Get
            Set(ByVal value As Single)
                mFont = New Font(mFont.FontFamily, value, mFont.Style)
            End Set
        End Property

        ''' <summary>Number of fonts available for printing.</summary>
        Public ReadOnly Property FontCount As Integer
            Get
                Using installed As New InstalledFontCollection()
                    Return installed.Families.Length
                End Using
            End Get
        End Property

        ''' <summary>Name of the font at the index (0 .. FontCount - 1).</summary>
        Public ReadOnly Property Fonts(ByVal Index As Integer) As String
            Get
                Using installed As New InstalledFontCollection()
                    Return installed.Families(Index).Name
                End Using
            End Get
        End Property

        ''' <summary>VB6 Printer.Print: adds a line to the page being built.</summary>
        Public Sub PrintLine(ByVal ParamArray Output() As Object)
            mLines.Add(String.Concat(Output.Select(Function(o) If(o Is Nothing, "", CStr(o)))))
        End Sub

        ''' <summary>VB6 Printer.EndDoc: prints the collected lines, page after page, then starts afresh.</summary>
        Public Sub EndDoc()
            Dim lines As New List(Of String)(mLines)
            mLines.Clear()
            Dim font As Font = mFont
            Dim nextLine As Integer = 0
            Using doc As New PrintDocument()
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim y As Single = e.MarginBounds.Top
                        Dim h As Single = font.GetHeight(e.Graphics)
                        While nextLine < lines.Count AndAlso y + h <= e.MarginBounds.Bottom
                            e.Graphics.DrawString(lines(nextLine), font, Brushes.Black, e.MarginBounds.Left, y)
                            y += h
                            nextLine += 1
                        End While
                        e.HasMorePages = nextLine < lines.Count
                    End Sub
                doc.Print()
            End Using
        End Sub
    End Class

End Namespace
