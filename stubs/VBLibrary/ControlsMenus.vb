' Stands in for the VB6 menu, toolbar, status bar, image list, timer, common dialog, line and shape of the
' VB6 compatibility layer (VBLibrary). Menus are ToolStripMenuItems of a MenuStrip; the toolbar and status
' bar are placeholders that drive the real ToolStrip/StatusStrip the designer code builds next to them
' (Buttons.Item(key), ButtonClick, Panels.Item(n).Text); per-item VB6 settings come in the item's Tag as
' "Name<CR>Value<LF>" pairs. Line and Shape draw on their container, in twips as VB6 did.
Imports System.ComponentModel

Namespace VBLibrary

    Public Delegate Sub VB6ButtonClickEventHandler(ByVal Button As VB6Button)

    Public Class VB6Menu
        Inherits ToolStripMenuItem

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property HelpContextID As Integer

        ''' <summary>VB6 Visible: the value set, whether or not the menu is open on screen.</summary>
        Public Shadows Property Visible As Boolean
            Get
                Return Available
            End Get
            Set(value As Boolean)
                Available = value
            End Set
        End Property
    End Class

    Public Class VB6MainMenu
        Inherits MenuStrip
    End Class

    Friend Module VB6PropertyBag
        ''' <summary>Reads the "Name CR Value LF" pairs that the designer code puts in an item's Tag.</summary>
        Function Parse(ByVal tag As Object) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim s As String = TryCast(tag, String)
            If s Is Nothing Then Return d
            For Each pair As String In s.Split(ChrW(10))
                Dim i As Integer = pair.IndexOf(ChrW(13))
                If i > 0 Then d(pair.Substring(0, i)) = pair.Substring(i + 1)
            Next
            Return d
        End Function
    End Module

    ''' <summary>A VB6 toolbar button: a Button (the suite's toolbars place it themselves) or, for a
    ''' VB6Toolbar, the face of one of its ToolStrip items, whose state it reads and sets.</summary>
    Public Class VB6Button
        Inherits Button

        Private ReadOnly mItem As ToolStripItem

        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal item As ToolStripItem)
            MyBase.New()
            mItem = item
            Dim bag As Dictionary(Of String, String) = VB6PropertyBag.Parse(item.Tag)
            Dim v As String = Nothing
            Key = If(bag.TryGetValue("Key", v), v, "")
            If bag.TryGetValue("Tag", v) Then Tag = v
        End Sub

        Public Property Key As String = ""

        Friend ReadOnly Property Item As ToolStripItem
            Get
                Return mItem
            End Get
        End Property

        Public Shadows Property Enabled As Boolean
            Get
                Return If(mItem Is Nothing, MyBase.Enabled, mItem.Enabled)
            End Get
            Set(value As Boolean)
                If mItem Is Nothing Then MyBase.Enabled = value Else mItem.Enabled = value
            End Set
        End Property
    End Class

    ''' <summary>VB6 Buttons collection: Item(1-based index or Key).</summary>
    Public Class VB6Buttons
        Implements IEnumerable

        Private ReadOnly mToolbar As VB6Toolbar

        Friend Sub New(ByVal toolbar As VB6Toolbar)
            mToolbar = toolbar
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As VB6Button
            Get
                Dim list As List(Of VB6Button) = mToolbar.ButtonList
                If TypeOf Index Is String Then
                    For Each b As VB6Button In list
                        If String.Equals(b.Key, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return b
                    Next
                    Throw New ArgumentException("Element not found: " & CStr(Index))
                End If
                Dim i As Integer = CInt(Index)
                If i < 1 OrElse i > list.Count Then Throw New IndexOutOfRangeException("Index out of bounds")
                Return list(i - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mToolbar.ButtonList.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mToolbar.ButtonList.GetEnumerator()
        End Function
    End Class

    ''' <summary>VB6 Toolbar: drives the ToolStrip the designer code sets in ToolStrip.</summary>
    Public Class VB6Toolbar
        Inherits Control
        Implements ISupportInitialize

        Public Event ButtonClick As VB6ButtonClickEventHandler

        Private mToolStrip As ToolStrip
        Private mButtons As List(Of VB6Button)

        Public Property ImageList As VB6ImageList
        ''' <summary>
        ''' ButtonHeight and ButtonWidth are only stored in this stub and change no button's size,
        ''' unlike the VB6 Toolbar, where they set the size of its buttons.
        ''' </summary>
        Public Property ButtonHeight As Single
        Public Property ButtonWidth As Single

        Public Property ToolStrip As ToolStrip
            Get
                Return mToolStrip
            End Get
            Set(value As ToolStrip)
                If mToolStrip IsNot Nothing Then RemoveHandler mToolStrip.ItemAdded, AddressOf OnItemAdded
                mToolStrip = value
                mButtons = Nothing
                If value IsNot Nothing Then
                    AddHandler value.ItemAdded, AddressOf OnItemAdded
                    For Each it As ToolStripItem In value.Items
                        AddHandler it.Click, AddressOf OnItemClick
                    Next
                End If
            End Set
        End Property

        Private Sub OnItemAdded(ByVal sender As Object, ByVal e As ToolStripItemEventArgs)
            mButtons = Nothing
            AddHandler e.Item.Click, AddressOf OnItemClick
        End Sub

        Public ReadOnly Property Buttons As VB6Buttons
            Get
                Return New VB6Buttons(Me)
            End Get
        End Property

        Friend ReadOnly Property ButtonList As List(Of VB6Button)
            Get
                If mButtons Is Nothing Then
                    mButtons = New List(Of VB6Button)
                    If mToolStrip IsNot Nothing Then
                        For Each it As ToolStripItem In mToolStrip.Items
                            mButtons.Add(New VB6Button(it))
                        Next
                    End If
                End If
                Return mButtons
            End Get
        End Property

        Private Sub OnItemClick(ByVal sender As Object, ByVal e As EventArgs)
            For Each b As VB6Button In ButtonList
                If b.Item Is sender Then
                    If b.Enabled Then RaiseEvent ButtonClick(b)
                    Return
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mButtons = Nothing
        End Sub
    End Class

    ''' <summary>VB6 Panels collection: Item(1-based index or Key) is the status label.</summary>
    Public Class VB6Panels
        Implements IEnumerable

        Private ReadOnly mStrip As StatusStrip

        Friend Sub New(ByVal strip As StatusStrip)
            mStrip = strip
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As ToolStripStatusLabel
            Get
                If mStrip Is Nothing Then Throw New IndexOutOfRangeException("Index out of bounds")
                If TypeOf Index Is String Then
                    For Each it As ToolStripItem In mStrip.Items
                        Dim v As String = Nothing
                        If VB6PropertyBag.Parse(it.Tag).TryGetValue("Key", v) AndAlso String.Equals(v, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return DirectCast(it, ToolStripStatusLabel)
                    Next
                    Throw New ArgumentException("Element not found: " & CStr(Index))
                End If
                Dim i As Integer = CInt(Index)
                If i < 1 OrElse i > mStrip.Items.Count Then Throw New IndexOutOfRangeException("Index out of bounds")
                Return DirectCast(mStrip.Items(i - 1), ToolStripStatusLabel)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return If(mStrip Is Nothing, 0, mStrip.Items.Count)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return If(mStrip Is Nothing, New List(Of Object)().GetEnumerator(), mStrip.Items.GetEnumerator())
        End Function
    End Class

    ''' <summary>VB6 StatusBar: drives the StatusStrip the designer code sets in StatusStrip.</summary>
    Public Class VB6StatusBar
        Inherits Control
        Implements ISupportInitialize

        Private mStrip As StatusStrip

        Public Property StatusStrip As StatusStrip
            Get
                Return mStrip
            End Get
            Set(value As StatusStrip)
                mStrip = value
            End Set
        End Property

        Public ReadOnly Property Panels As VB6Panels
            Get
                Return New VB6Panels(mStrip)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Applies the panels' VB6 MinWidth (twips) and AutoSize (spring) settings.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mStrip Is Nothing Then Return
            For Each it As ToolStripItem In mStrip.Items
                Dim lbl As ToolStripStatusLabel = TryCast(it, ToolStripStatusLabel)
                If lbl Is Nothing Then Continue For
                Dim bag As Dictionary(Of String, String) = VB6PropertyBag.Parse(lbl.Tag)
                Dim v As String = Nothing
                If bag.TryGetValue("MinWidth", v) Then lbl.Width = Math.Max(lbl.Width, VB6Events.TwipsToPixels(CSng(Val(v))))
                If bag.TryGetValue("AutoSize", v) AndAlso Val(v) = 1 Then lbl.Spring = True
                If bag.TryGetValue("Text", v) AndAlso String.IsNullOrEmpty(lbl.Text) Then lbl.Text = v
            Next
        End Sub
    End Class

    Public Class VB6ImageList
        Inherits VB6Component

        Public Property ImageList As ImageList
        Public Property MaskColor As Color
    End Class

    Public Class VB6Timer
        Inherits VB6Component

        ''' <summary>VB6 Timer event: the interval elapsed.</summary>
        Public Event Timer As EventHandler

        Private WithEvents mTimer As New System.Windows.Forms.Timer()
        Private mEnabled As Boolean = True
        Private mInterval As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Apply()
            End Set
        End Property

        ''' <summary>Milliseconds; 0 stops the timer as in VB6.</summary>
        Public Property Interval As Integer
            Get
                Return mInterval
            End Get
            Set(value As Integer)
                mInterval = value
                Apply()
            End Set
        End Property

        Private Sub Apply()
            If mEnabled AndAlso mInterval > 0 Then
                mTimer.Interval = mInterval
                mTimer.Start()
            Else
                mTimer.Stop()
            End If
        End Sub

        Private Sub mTimer_Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
            RaiseEvent Timer(Me, e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>VB6 CommonDialog: Action / ShowOpen / ShowSave on the Windows Forms file dialogs.</summary>
    Public Class VB6CommonDialog
        Inherits VB6Component

        Public Property CancelError As Boolean
        Public Property FileName As String = ""
        Public Property Filter As String = ""
        Public Property FilterIndex As Integer = 1
        Public Property InitDir As String = ""
        Public Property DialogTitle As String = ""
        Public Property FontSize As Single
        Public Property ColorDialog As ColorDialog
        Public Property FontDialog As FontDialog
        Public Property OpenFileDialog As OpenFileDialog
        Public Property PrintDialog As PrintDialog
        Public Property SaveFileDialog As SaveFileDialog

        ''' <summary>VB6 Action: 1 opens the Open dialog, 2 the Save As dialog.</summary>
        Public Property Action As Short
            Get
                Return 0
            End Get
            Set(value As Short)
                Select Case value
                    Case 1 : ShowOpen()
                    Case 2 : ShowSave()
                End Select
            End Set
        End Property

        Private Sub ShowOpen()
            Using d As New OpenFileDialog()
                RunFileDialog(d)
            End Using
        End Sub

        Private Sub ShowSave()
            Using d As New SaveFileDialog()
                RunFileDialog(d)
            End Using
        End Sub

        Private Sub RunFileDialog(ByVal d As FileDialog)
            d.Filter = Filter
            If FilterIndex > 0 Then d.FilterIndex = FilterIndex
            d.InitialDirectory = InitDir
            d.FileName = FileName
            If DialogTitle <> "" Then d.Title = DialogTitle
            If d.ShowDialog(ParentForm) = DialogResult.OK Then
                FileName = d.FileName
                FilterIndex = d.FilterIndex
            ElseIf CancelError Then
                Err.Raise(32755, "CommonDialog", "Cancel was selected.")
            End If
        End Sub
    End Class

    ''' <summary>VB6 Line: drawn on its container; coordinates in twips.</summary>
    Public Class VB6Line
        Inherits VB6Component

        Private mContainer As Control

        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Short = 1
        Public Property Visible As Boolean = True

        Public Property Container As Control
            Get
                Return mContainer
            End Get
            Set(value As Control)
                If mContainer IsNot Nothing Then RemoveHandler mContainer.Paint, AddressOf OnContainerPaint
                mContainer = value
                If value IsNot Nothing Then AddHandler value.Paint, AddressOf OnContainerPaint
            End Set
        End Property

        Private Sub OnContainerPaint(ByVal sender As Object, ByVal e As PaintEventArgs)
            If Not Visible Then Return
            Using p As New Pen(BorderColor, Math.Max(1, CInt(BorderWidth)))
                e.Graphics.DrawLine(p, VB6Events.TwipsToPixels(X1), VB6Events.TwipsToPixels(Y1), VB6Events.TwipsToPixels(X2), VB6Events.TwipsToPixels(Y2))
            End Using
        End Sub

        Public Overrides Sub EndInit()
            If mContainer IsNot Nothing Then mContainer.Invalidate()
        End Sub
    End Class

    ''' <summary>VB6 Shape (rectangle): drawn on its container; position and size in twips.</summary>
    Public Class VB6Shape
        Inherits VB6Component

        Private mContainer As Control

        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Short = 1
        ''' <summary>
        ''' BackStyle is stored but never read when painting, so an opaque shape is not filled with
        ''' a background here as it is in VB6.
        ''' </summary>
        Public Property BackStyle As VB6BackStyleConstants
        Public Property FillColor As Color = Color.Black
        Public Property FillStyle As VBRUN.FillStyleConstants = VBRUN.FillStyleConstants.vbFSTransparent
        Public Property Visible As Boolean = True

        Public Property Container As Control
            Get
                Return mContainer
            End Get
            Set(value As Control)
                If mContainer IsNot Nothing Then RemoveHandler mContainer.Paint, AddressOf OnContainerPaint
                mContainer = value
                If value IsNot Nothing Then AddHandler value.Paint, AddressOf OnContainerPaint
            End Set
        End Property

        Private Sub OnContainerPaint(ByVal sender As Object, ByVal e As PaintEventArgs)
            If Not Visible Then Return
            Dim r As New Rectangle(VB6Events.TwipsToPixels(Left), VB6Events.TwipsToPixels(Top), VB6Events.TwipsToPixels(Width), VB6Events.TwipsToPixels(Height))
            ' Only vbFSSolid fills the rectangle; the hatched fill styles paint nothing inside the
            ' shape in this stub, unlike VB6, which draws their lines in FillColor.
            If FillStyle = VBRUN.FillStyleConstants.vbFSSolid Then
                Using b As New SolidBrush(FillColor)
                    e.Graphics.FillRectangle(b, r)
                End Using
            End If
            Using p As New Pen(BorderColor, Math.Max(1, CInt(BorderWidth)))
                e.Graphics.DrawRectangle(p, r)
            End Using
        End Sub

        Public Overrides Sub EndInit()
            If mContainer IsNot Nothing Then mContainer.Invalidate()
        End Sub
    End Class

End Namespace
