' Stands in for the shared parts of the VB6 controls of the VB6 compatibility layer (VBLibrary): the VB6
' event delegates (KeyPress(ByRef KeyAscii), KeyDown(ByRef KeyCode, ByRef Shift) ...), the rule that no
' VB6 event is raised while the designer code builds the form, VB6Component (base of the windowless
' VB6 controls: Name6, ParentForm) and the list items that carry ItemData in combo and list boxes.
Imports System.ComponentModel

Namespace VBLibrary

    Public Delegate Sub VB6KeyPressEventHandler(ByRef KeyAscii As Short)
    Public Delegate Sub VB6KeyEventHandler(ByRef KeyCode As Short, ByRef Shift As Short)
    Public Delegate Sub VB6ItemCheckEventHandler(ByRef Item As Short)
    Public Delegate Sub VB6TabClickEventHandler(ByRef PreviousTab As Short)

    Friend Module VB6Events

        ''' <summary>The form being built by its designer code when the control is not yet on a form.</summary>
        <ThreadStatic> Friend sInitializing As VB6Form

        ''' <summary>False while the form of the control (or, before it is on one, the form being built) runs its designer code:
        ''' VB6 raises no events for design-time values.</summary>
        Friend Function Raise(ByVal c As Control) As Boolean
            Dim f As Form = c.FindForm()
            If f Is Nothing Then Return sInitializing Is Nothing
            Dim vf As VB6Form = TryCast(f, VB6Form)
            If vf IsNot Nothing AndAlso vf.ObjectIsInitializing Then Return False
            Return True
        End Function

        Friend Function ShiftState(ByVal e As KeyEventArgs) As Short
            Dim s As Short = 0
            If e.Shift Then s = s Or 1S
            If e.Control Then s = s Or 2S
            If e.Alt Then s = s Or 4S
            Return s
        End Function

        Friend Sub ApplyKeyPress(ByVal e As KeyPressEventArgs, ByVal k As Short)
            If k = 0 Then
                e.Handled = True
            ElseIf k <> AscW(e.KeyChar) Then
                e.KeyChar = ChrW(k)
            End If
        End Sub

        ''' <summary>VB6 twips to pixels (15 twips a pixel at 96 dpi).</summary>
        Friend Function TwipsToPixels(ByVal twips As Single) As Integer
            Return CInt(Math.Round(twips / 15.0!))
        End Function

        Friend Function PixelsToTwips(ByVal px As Integer) As Single
            Return px * 15.0!
        End Function

        Friend Function BorderFrom(ByVal value As VB6BorderStyleConstants) As BorderStyle
            Return If(CInt(value) = 0, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
        End Function

    End Module

    ''' <summary>An entry of a VB6 combo or list box: its text and its ItemData.</summary>
    Public Class VB6ListItem
        Public Property Text As String
        Public Property ItemData As Integer
        Public Sub New(ByVal text As String, Optional ByVal itemData As Integer = 0)
            Me.Text = text
            Me.ItemData = itemData
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>VB6 list semantics over a WinForms item collection (AddItem, ItemData, List, NewIndex).</summary>
    Friend Class VB6ListLogic
        Private ReadOnly mItems As IList
        Friend NewIndex As Integer = -1

        Friend Sub New(ByVal items As IList)
            mItems = items
        End Sub

        Friend Sub AddItem(ByVal item As Object, ByVal index As Object)
            Dim li As New VB6ListItem(If(item Is Nothing, "", CStr(item)))
            If index Is Nothing OrElse TypeOf index Is System.Reflection.Missing OrElse CInt(index) = -1 Then
                NewIndex = mItems.Add(li)
            Else
                Dim i As Integer = CInt(index)
                mItems.Insert(i, li)
                NewIndex = i
            End If
        End Sub

        Friend Sub RemoveItem(ByVal index As Integer)
            mItems.RemoveAt(index)
            NewIndex = -1
        End Sub

        Friend Sub Clear()
            mItems.Clear()
            NewIndex = -1
        End Sub

        Friend Function GetData(ByVal index As Integer) As Integer
            Dim li As VB6ListItem = TryCast(mItems(index), VB6ListItem)
            Return If(li Is Nothing, 0, li.ItemData)
        End Function

        Friend Sub SetData(ByVal index As Integer, ByVal value As Integer)
            Dim li As VB6ListItem = TryCast(mItems(index), VB6ListItem)
            If li Is Nothing Then
                li = New VB6ListItem(CStr(mItems(index)), value)
                mItems(index) = li
            Else
                li.ItemData = value
            End If
        End Sub

        Friend Function GetText(ByVal index As Integer) As String
            If index < 0 OrElse index >= mItems.Count Then Return ""
            Dim o As Object = mItems(index)
            Return If(o Is Nothing, "", o.ToString())
        End Function

        Friend Sub SetText(ByVal index As Integer, ByVal value As String)
            Dim li As VB6ListItem = TryCast(mItems(index), VB6ListItem)
            mItems(index) = New VB6ListItem(value, If(li Is Nothing, 0, li.ItemData))
        End Sub
    End Class

    ''' <summary>Base of the windowless VB6 controls (timer, image list, common dialog, line, shape).</summary>
    Public Class VB6Component
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String
        Public Property Name6 As String
        ''' <summary>The form the control belongs to.</summary>
        Public Property ParentForm As Form

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Friend Module VB6Scale
        ''' <summary>A VB6 ScaleWidth/ScaleHeight: the user scale when set, else the pixels in pixels or twips.</summary>
        Function Measure(ByVal mode As VBRUN.ScaleModeConstants, ByVal userValue As Single, ByVal pixels As Integer) As Single
            If mode = VBRUN.ScaleModeConstants.vbUser AndAlso userValue >= 0 Then Return userValue
            If mode = VBRUN.ScaleModeConstants.vbPixels Then Return pixels
            Return VB6Events.PixelsToTwips(pixels)
        End Function

        ''' <summary>Units of a VB6 Left/Top/Width/Height per pixel: twips for a form; for a control, the ScaleMode of
        ''' the nearest VB6 form or picture box holding it (twips unless it sets another), pixels in a plain Windows
        ''' Forms form or user control (the stand-ins' own, built in pixels), twips before it is on a container.</summary>
        Function UnitsPerPixel(ByVal c As Control, ByVal vertical As Boolean) As Single
            If TypeOf c Is Form Then Return 15
            Dim p As Control = c.Parent
            Do While p IsNot Nothing
                Dim f As VB6Form = TryCast(p, VB6Form)
                If f IsNot Nothing Then Return Ratio(f.ScaleMode, If(vertical, f.ScaleHeight, f.ScaleWidth), If(vertical, f.ClientSize.Height, f.ClientSize.Width))
                Dim pb As VB6PictureBox = TryCast(p, VB6PictureBox)
                If pb IsNot Nothing Then Return Ratio(pb.ScaleMode, If(vertical, pb.ScaleHeight, pb.ScaleWidth), If(vertical, pb.ClientSize.Height, pb.ClientSize.Width))
                If TypeOf p Is Form OrElse (TypeOf p Is UserControl AndAlso Not TypeOf p Is VB6UserControl) Then Return 1
                p = p.Parent
            Loop
            Return 15
        End Function

        ''' <summary>Units of the scale mode per pixel (scaled: the ScaleWidth or ScaleHeight, pixels: the inner size).</summary>
        Function Ratio(ByVal mode As VBRUN.ScaleModeConstants, ByVal scaled As Single, ByVal pixels As Integer) As Single
            If mode = VBRUN.ScaleModeConstants.vbPixels Then Return 1
            If mode = VBRUN.ScaleModeConstants.vbUser AndAlso pixels > 0 Then Return scaled / pixels
            Return 15
        End Function

        ''' <summary>A pixel position or size of c in the units of its VB6 Left/Top/Width/Height.</summary>
        Function ToUnits(ByVal c As Control, ByVal px As Integer, ByVal vertical As Boolean) As Single
            Dim k As Single = UnitsPerPixel(c, vertical)
            Return If(k = 15, VB6Events.PixelsToTwips(px), px * k)
        End Function

        Function ToPixels(ByVal c As Control, ByVal value As Single, ByVal vertical As Boolean) As Integer
            Dim k As Single = UnitsPerPixel(c, vertical)
            Return If(k = 15, VB6Events.TwipsToPixels(value), CInt(Math.Round(value / k)))
        End Function
    End Module

End Namespace
