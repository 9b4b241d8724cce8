' Stands in for the VB6 list controls and the masked edit box of the VB6 compatibility layer (VBLibrary):
' ComboBox, ListBox, CheckedListBox (VB6 ListBox of checkbox style) and MaskEdBox, on the Windows Forms
' controls of their kind, with AddItem, ItemData, List, ListIndex, ListCount, NewIndex, Selected, SelCount,
' Style, Mask/FormattedText/ClipText and the VB6 events (Click on selection, Change on edit, ItemCheck ...).
Imports System.ComponentModel

Namespace VBLibrary

    ''' <summary>
    ''' Unlike the VB6 ComboBox, this stub has no RemoveItem, so upgraded code that calls it on a
    ''' combo box will not compile against it.
    ''' </summary>
    Public Class VB6ComboBox
        Inherits ComboBox

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        ''' <summary>VB6 Click: an entry was chosen (by the user or by setting ListIndex).</summary>
        Public Shadows Event Click As EventHandler
        ''' <summary>VB6 Change: the text of the edit part changed.</summary>
        Public Event Change As EventHandler
        Public Event DblClick As EventHandler

        Private ReadOnly mList As VB6ListLogic
        Private mStyle As VBRUN.ComboBoxConstants = VBRUN.ComboBoxConstants.vbComboDropdown

        Public Sub New()
            MyBase.New()
            mList = New VB6ListLogic(Items)
        End Sub

        Public Property Style As VBRUN.ComboBoxConstants
            Get
                Return mStyle
            End Get
            Set(value As VBRUN.ComboBoxConstants)
                ' The VB6 ComboBox makes Style read-only at run time; this stub lets it be set at
                ' any time and applies it to DropDownStyle at once.
                mStyle = value
                Select Case value
                    Case VBRUN.ComboBoxConstants.vbComboDropdownList : DropDownStyle = ComboBoxStyle.DropDownList
                    Case VBRUN.ComboBoxConstants.vbComboSimple : DropDownStyle = ComboBoxStyle.Simple
                    Case Else : DropDownStyle = ComboBoxStyle.DropDown
                End Select
            End Set
        End Property

        Public Sub AddItem(ByVal Item As Object, Optional ByVal Index As Object = Nothing)
            mList.AddItem(Item, Index)
        End Sub

        Public Sub Clear()
            mList.Clear()
            If DropDownStyle <> ComboBoxStyle.DropDownList Then Text = ""
        End Sub

        Public Property ItemData(ByVal Index As Integer) As Integer
            Get
                Return mList.GetData(Index)
            End Get
            Set(value As Integer)
                mList.SetData(Index, value)
            End Set
        End Property

        Public Property List(ByVal Index As Integer) As String
            Get
                Return mList.GetText(Index)
            End Get
            Set(value As String)
                mList.SetText(Index, value)
            End Set
        End Property

        Public ReadOnly Property ListCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property NewIndex As Integer
            Get
                Return mList.NewIndex
            End Get
        End Property

        Public Property ListIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If SelectedIndex >= 0 AndAlso VB6Events.Raise(Me) Then RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>
        ''' Change comes from OnTextUpdate, which Windows Forms raises only for edits made by the
        ''' user. Setting Text from code therefore raises no Change here, unlike the VB6 ComboBox,
        ''' which also raises Change when code changes its text.
        ''' </summary>
        Protected Overrides Sub OnTextUpdate(e As EventArgs)
            MyBase.OnTextUpdate(e)
            If VB6Events.Raise(Me) Then RaiseEvent Change(Me, e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub

    End Class

    Public Class VB6ListBox
        Inherits ListBox

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        ''' <summary>VB6 Click: the chosen entry changed (by the user or by code).</summary>
        Public Shadows Event Click As EventHandler
        Public Event DblClick As EventHandler

        Private ReadOnly mList As VB6ListLogic

        Public Sub New()
            MyBase.New()
            mList = New VB6ListLogic(Items)
        End Sub

        Public Sub AddItem(ByVal Item As Object, Optional ByVal Index As Object = Nothing)
            mList.AddItem(Item, Index)
        End Sub

        Public Sub RemoveItem(ByVal Index As Integer)
            mList.RemoveItem(Index)
        End Sub

        Public Sub Clear()
            mList.Clear()
        End Sub

        Public Property ItemData(ByVal Index As Integer) As Integer
            Get
                Return mList.GetData(Index)
            End Get
            Set(value As Integer)
                mList.SetData(Index, value)
            End Set
        End Property

        Public Property List(ByVal Index As Integer) As String
            Get
                Return mList.GetText(Index)
            End Get
            Set(value As String)
                mList.SetText(Index, value)
            End Set
        End Property

        Public ReadOnly Property ListCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property NewIndex As Integer
            Get
                Return mList.NewIndex
            End Get
        End Property

        Public Property ListIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public ReadOnly Property SelCount As Integer
            Get
                Return SelectedIndices.Count
            End Get
        End Property

        Public Property Selected(ByVal Index As Integer) As Boolean
            Get
                Return GetSelected(Index)
            End Get
            Set(value As Boolean)
                SetSelected(Index, value)
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If VB6Events.Raise(Me) Then RaiseEvent Click(Me, e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub
    End Class

    ''' <summary>VB6 ListBox of checkbox style: Selected(i) is the check mark of entry i.</summary>
    Public Class VB6CheckedListBoxBase
        Inherits CheckedListBox

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        Public Shadows Event Click As EventHandler
        ''' <summary>VB6 ItemCheck: entry Item was checked or unchecked.</summary>
        Public Shadows Event ItemCheck As VB6ItemCheckEventHandler

        Private ReadOnly mList As VB6ListLogic
        Private mSettingCheck As Boolean

        ''' <summary>Designer-saved ItemData of the entries (kept as given).</summary>
        Public Property ItemDataValues As String = ""

        Public Sub New()
            MyBase.New()
            mList = New VB6ListLogic(Items)
        End Sub

        ''' <summary>
        ''' Unlike the VB6 ListBox, this stub has AddItem and Clear but no RemoveItem.
        ''' </summary>
        Public Sub AddItem(ByVal Item As Object, Optional ByVal Index As Object = Nothing)
            mList.AddItem(Item, Index)
        End Sub

        Public Sub Clear()
            mList.Clear()
        End Sub

        Public Property ItemData(ByVal Index As Integer) As Integer
            Get
                Return mList.GetData(Index)
            End Get
            Set(value As Integer)
                mList.SetData(Index, value)
            End Set
        End Property

        Public Property List(ByVal Index As Integer) As String
            Get
                Return mList.GetText(Index)
            End Get
            Set(value As String)
                mList.SetText(Index, value)
            End Set
        End Property

        Public ReadOnly Property ListCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property NewIndex As Integer
            Get
                Return mList.NewIndex
            End Get
        End Property

        Public Property ListIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        ''' <summary>Number of checked entries.</summary>
        Public ReadOnly Property SelCount As Integer
            Get
                Return CheckedIndices.Count
            End Get
        End Property

        Public Property Selected(ByVal Index As Integer) As Boolean
            Get
                Return GetItemChecked(Index)
            End Get
            Set(value As Boolean)
                SetItemChecked(Index, value)
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnItemCheck(ice As ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If mSettingCheck OrElse Not VB6Events.Raise(Me) Then Return
            ' VB6 raises ItemCheck after the entry changed: apply the new state first
            mSettingCheck = True
            Try
                SetItemCheckState(ice.Index, ice.NewValue)
                Dim item As Short = CShort(ice.Index)
                RaiseEvent ItemCheck(item)
                ice.NewValue = GetItemCheckState(ice.Index)
            Finally
                mSettingCheck = False
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If VB6Events.Raise(Me) Then RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class VB6CheckedListBox
        Inherits VB6CheckedListBoxBase

        ''' <summary>The accessor the upgraded code calls directly.</summary>
        Public Shadows Sub set_Selected(ByVal Index As Integer, ByVal Value As Boolean)
            Selected(Index) = Value
        End Sub
    End Class

    Public Class VB6MaskEdBox
        Inherits MaskedTextBox

        Public Event Change As EventHandler
        Public Shadows Event KeyPress As VB6KeyPressEventHandler
        Public Shadows Event KeyDown As VB6KeyEventHandler

        ''' <summary>
        ''' ClipMode is only stored and nothing here reads it. In the VB6 MaskEdBox it decides
        ''' whether the mask's literals go with text that is cut or copied.
        ''' </summary>
        Public Property ClipMode As MSMask.ClipModeConstants

        ''' <summary>VB6 strings are never Nothing: Nothing is taken as "" (Mono's MaskedTextBox throws on it).</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = If(value, "")
            End Set
        End Property
        ''' <summary>VB6 Format: the display format (kept for the code that reads it back).</summary>
        Public Property Format As String = ""

        ''' <summary>The text as shown: literals and prompt characters included.</summary>
        Public ReadOnly Property FormattedText As String
            Get
                If String.IsNullOrEmpty(Mask) Then Return Text
                Dim p As MaskedTextProvider = MaskedTextProvider
                If p Is Nothing Then Return Text
                Return p.ToString(True, True)
            End Get
        End Property

        ''' <summary>VB6 ClipText: the characters typed, without the mask's literals and prompts.</summary>
        Public ReadOnly Property ClipText As String
            Get
                If String.IsNullOrEmpty(Mask) Then Return Text
                Dim p As MaskedTextProvider = MaskedTextProvider
                If p Is Nothing Then Return Text
                Dim s As New System.Text.StringBuilder
                For i As Integer = 0 To p.Length - 1
                    If p.IsEditPosition(i) AndAlso Not p.IsAvailablePosition(i) Then s.Append(p(i))
                Next
                Return s.ToString()
            End Get
        End Property

        Public Property SelStart As Integer
            Get
                Return SelectionStart
            End Get
            Set(value As Integer)
                SelectionStart = Math.Min(Math.Max(0, value), TextLength)
            End Set
        End Property

        Public Property SelLength As Integer
            Get
                Return SelectionLength
            End Get
            Set(value As Integer)
                SelectionLength = Math.Max(0, value)
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If VB6Events.Raise(Me) Then RaiseEvent Change(Me, e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Dim k As Short = CShort(AscW(e.KeyChar))
            RaiseEvent KeyPress(k)
            VB6Events.ApplyKeyPress(e, k)
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim k As Short = CShort(e.KeyCode And Keys.KeyCode)
            Dim s As Short = VB6Events.ShiftState(e)
            RaiseEvent KeyDown(k, s)
            If k = 0 Then e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub
    End Class

End Namespace
