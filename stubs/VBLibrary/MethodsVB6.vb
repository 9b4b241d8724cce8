' Stands in for the VB6 compatibility runtime's module VBLibrary.VB6Methods: the VB6 built-in statements and
' functions (MsgBox, DoEvents, Load, Unload, Format, Len, IsDate, LoadPicture, Dir, Clipboard ...) with VB6 semantics,
' handing on to Microsoft.VisualBasic's runtime where it does the work.
Imports System.IO
Imports System.Reflection

Namespace Global.VBLibrary

    Public Module VB6Methods

        ''' <summary>VB6 MsgBox: shows the message and returns the button pressed (vbOK=1 ... vbNo=7).</summary>
        Public Function MsgBox6(ByVal Prompt As Object, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly,
                                Optional ByVal Title As Object = Nothing) As MsgBoxResult
            Return Interaction.MsgBox(Prompt, Buttons, Title)
        End Function

        ''' <summary>VB6 DoEvents: lets queued window messages run; returns the number of open forms.</summary>
        Public Function DoEvents6() As Integer
            Application.DoEvents()
            Return Application.OpenForms.Count
        End Function

        ''' <summary>VB6 Load: loads the form (its Load event runs once) without showing it.</summary>
        Public Sub Load6(ByVal frm As Object)
            If frm Is Nothing Then Exit Sub
            ' VB6Form.LoadForm (late bound: the form classes live in the forms' files of this library).
            If HasMethod(frm, "LoadForm") Then frm.LoadForm()
        End Sub

        ''' <summary>VB6 Unload: QueryUnload/Unload run (Cancel honoured), then the form is closed.</summary>
        Public Sub Unload6(ByVal frm As Object)
            If frm Is Nothing Then Exit Sub
            If HasMethod(frm, "UnloadForm") Then
                frm.UnloadForm()
            Else
                Dim f As Form = TryCast(frm, Form)
                If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
            End If
        End Sub

        Private Function HasMethod(ByVal obj As Object, ByVal name As String) As Boolean
            Return obj.GetType().GetMethod(name, BindingFlags.Public Or BindingFlags.Instance) IsNot Nothing
        End Function

        ''' <summary>VB6 Len: characters in the text form of the value; Nothing, Empty and Null give 0;
        ''' a structure (user-defined type) gives its size in bytes.</summary>
        Public Function Len6(ByVal Expression As Object) As Integer
            If Expression Is Nothing OrElse TypeOf Expression Is DBNull Then Return 0
            If TypeOf Expression Is String Then Return DirectCast(Expression, String).Length
            If TypeOf Expression Is VB6FixedString Then Return DirectCast(Expression, VB6FixedString).Length
            Dim t As Type = Expression.GetType()
            If t.IsValueType AndAlso Not t.IsPrimitive AndAlso Not t.IsEnum AndAlso t IsNot GetType(Decimal) AndAlso t IsNot GetType(Date) Then
                Return Runtime.InteropServices.Marshal.SizeOf(t)
            End If
            Return CStr(Expression).Length
        End Function

        ''' <summary>VB6 IsDate: True when the value is a date or text that converts to one.</summary>
        Public Function IsDate6(ByVal Expression As Object) As Boolean
            If Expression Is Nothing OrElse TypeOf Expression Is DBNull Then Return False
            If TypeOf Expression Is VB6FixedString Then Expression = Expression.ToString()
            Return Information.IsDate(Expression)
        End Function

        ''' <summary>VB6 IsNumeric: True when the value is a number or text that converts to one.</summary>
        Public Function IsNumeric6(ByVal Expression As Object) As Boolean
            If Expression Is Nothing OrElse TypeOf Expression Is DBNull Then Return False
            If TypeOf Expression Is Date Then Return False
            Return Information.IsNumeric(Expression)
        End Function

        ''' <summary>VB6 CDate: converts text or a number to a date; raises error 13 when it cannot.</summary>
        Public Function CDate6(ByVal Expression As Object) As Date
            If TypeOf Expression Is VB6FixedString Then Expression = Expression.ToString()
            If Expression IsNot Nothing AndAlso Not TypeOf Expression Is String AndAlso Not TypeOf Expression Is Date AndAlso Information.IsNumeric(Expression) Then
                Return Date.FromOADate(CDbl(Expression))
            End If
            Return CDate(Expression)
        End Function

        ''' <summary>VB6 Format, with VB6's date, number and text format codes.</summary>
        Public Function Format6(ByVal Expression As Object, Optional ByVal Style As Object = "",
                                Optional ByVal DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday,
                                Optional ByVal WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As String
            Return VB6Format.FormatValue(Expression, If(Style Is Nothing, "", CStr(Style)))
        End Function

        ''' <summary>VB6 String(n, ch): n copies of the first character of ch (or of the character code ch).</summary>
        Public Function String6(ByVal Number As Integer, ByVal Character As Object) As String
            If TypeOf Character Is String Then Return StrDup(Number, CStr(Character))
            If TypeOf Character Is Char Then Return New String(CChar(Character), Number)
            Return New String(ChrW(CInt(Character) And &HFFFF), Number)
        End Function

        ''' <summary>VB6 Split: an empty text gives an empty array (UBound -1), unlike .NET's one empty element.</summary>
        Public Function Split6(ByVal Expression As String, Optional ByVal Delimiter As String = " ",
                               Optional ByVal Limit As Integer = -1,
                               Optional ByVal Compare As CompareMethod = CompareMethod.Binary) As String()
            If String.IsNullOrEmpty(Expression) Then Return New String() {}
            Return Strings.Split(Expression, Delimiter, Limit, Compare)
        End Function

        ''' <summary>VB6 StrConv (vbProperCase 3, vbUpperCase 1, vbLowerCase 2 ...).</summary>
        Public Function StrConv6(ByVal Str As Object, ByVal Conversion As Object, Optional ByVal LocaleID As Integer = 0) As String
            Dim s As String = If(Str Is Nothing OrElse TypeOf Str Is DBNull, "", CStr(Str))
            Return Strings.StrConv(s, CType(CInt(Conversion), Microsoft.VisualBasic.VbStrConv), LocaleID)
        End Function

        ''' <summary>VB6 Dir: the first (or, with no argument, the next) file matching the pattern, or "".</summary>
        Public Function Dir6(Optional ByVal PathName As Object = Nothing, Optional ByVal Attributes As FileAttribute = FileAttribute.Normal) As String
            If PathName Is Nothing Then Return FileSystem.Dir()
            Return FileSystem.Dir(CStr(PathName), Attributes)
        End Function

        ''' <summary>VB6 LoadPicture: the picture in the file; no file name gives no picture. Error 53 when absent.</summary>
        Public Function LoadPicture6(Optional ByVal FileName As Object = Nothing, Optional ByVal Size As Object = Nothing,
                                     Optional ByVal ColorDepth As Object = Nothing, Optional ByVal X As Object = Nothing,
                                     Optional ByVal Y As Object = Nothing) As Image
            If FileName Is Nothing OrElse TypeOf FileName Is DBNull OrElse CStr(FileName) = "" Then Return Nothing
            ' Read through memory so the file is not held open (VB6 released it after loading).
            Dim bytes() As Byte = File.ReadAllBytes(CStr(FileName))
            Using ms As New MemoryStream(bytes)
                Using img As Image = Image.FromStream(ms)
                    Return New Bitmap(img)
                End Using
            End Using
        End Function

        ''' <summary>VB6 SavePicture: writes the picture to the file as a bitmap, as VB6 did.</summary>
        Public Sub SavePicture6(ByVal Picture As Image, ByVal FileName As String)
            If Picture Is Nothing Then Err.Raise(380)
            Picture.Save(FileName, Imaging.ImageFormat.Bmp)
        End Sub

        ''' <summary>VB6 Clipboard object.</summary>
        Public ReadOnly Clipboard6 As New VB6Clipboard()

    End Module

    ''' <summary>VB6 Clipboard object on the Windows Forms clipboard.</summary>
    Public Class VB6Clipboard
        Public Sub Clear()
            Clipboard.Clear()
        End Sub

        Public Sub SetText(ByVal Str As String, Optional ByVal Format As Object = Nothing)
            If String.IsNullOrEmpty(Str) Then Clipboard.Clear() Else Clipboard.SetText(Str)
        End Sub

        Public Function GetData(Optional ByVal Format As Object = Nothing) As Object
            Dim fmt As Integer = If(Format Is Nothing, 2, CInt(Format))
            Select Case fmt
                Case VBRUN.ClipBoardConstants.vbCFText
                    Return Clipboard.GetText()
                Case VBRUN.ClipBoardConstants.vbCFDIB, VBRUN.ClipBoardConstants.vbCFBitmap
                    Return Clipboard.GetImage()
                Case Else
                    Return Clipboard.GetData(DataFormats.Bitmap)
            End Select
        End Function
    End Class

End Namespace
