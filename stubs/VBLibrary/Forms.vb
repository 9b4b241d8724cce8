' Stands in for the form classes of the VB6 compatibility layer (VBLibrary): VB6Form, the base of every
' form of the program, and VB6MdiForm, the MDI main window. Built on System.Windows.Forms.Form: they raise
' the VB6 form events (Load once, Activate, QueryUnload, Unload) with VB6 signatures, honour Cancel, show
' forms modally or modeless (MDI children inside the MDI form), and join the control arrays of the form to
' its <array>_<Event> methods when the designer code finishes (ObjectIsInitializing = False).
Imports System.ComponentModel
Imports System.Reflection

Namespace VBLibrary

    Public Delegate Sub VB6CancelEventHandler(ByRef Cancel As Short)
    Public Delegate Sub VB6QueryUnloadEventHandler(ByRef Cancel As Short, ByRef UnloadMode As Short)

    Public Class VB6Form
        Inherits Form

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

        ''' <summary>VB6 Activate: the form became the active one.</summary>
        Public Shadows Event Activate As EventHandler
        ''' <summary>VB6 QueryUnload: Cancel &lt;&gt; 0 keeps the form loaded.</summary>
        Public Event QueryUnload As VB6QueryUnloadEventHandler
        ''' <summary>VB6 Unload: Cancel &lt;&gt; 0 keeps the form loaded.</summary>
        Public Event Unload As VB6CancelEventHandler

        Private mObjectIsInitializing As Boolean
        Private mLoaded As Boolean
        Private mInLoad As Boolean
        Private mUnloaded As Boolean
        Private mUnloadPending As Boolean
        Private mInDialog As Boolean
        Private mMousePointer As VBRUN.MousePointerConstants
        Private mBorderStyle As VBRUN.FormBorderStyleConstants = VBRUN.FormBorderStyleConstants.vbSizable
        Private mToolTip As ToolTip
        Private mScaleWidth As Single = -1
        Private mScaleHeight As Single = -1

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>Designer code of the forms overrides this and builds the controls and control arrays in it.</summary>
        Protected Overridable Sub InitializeComponents()
        End Sub

        ''' <summary>True while the designer code builds the form; set to False it joins the control arrays to the form's methods.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property ObjectIsInitializing As Boolean
            Get
                Return mObjectIsInitializing
            End Get
            Set(value As Boolean)
                mObjectIsInitializing = value
                If value Then
                    VB6Events.sInitializing = Me
                Else
                    If VB6Events.sInitializing Is Me Then VB6Events.sInitializing = Nothing
                    VB6ControlArrayBinder.BindArraysOf(Me)
                End If
            End Set
        End Property

        ''' <summary>VB6 MDIChild: the form shows inside the MDI form when shown modeless.</summary>
        Public Property MDIChild As Boolean

        Public Property HelpContextID As Integer

        ''' <summary>VB6 FillColor: colour the form's graphics methods fill with (kept as set).</summary>
        Public Property FillColor As Color

        Public Property MaxButton As Boolean
            Get
                Return MaximizeBox
            End Get
            Set(value As Boolean)
                MaximizeBox = value
            End Set
        End Property

        Public Property MinButton As Boolean
            Get
                Return MinimizeBox
            End Get
            Set(value As Boolean)
                MinimizeBox = value
            End Set
        End Property

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Shadows Property BorderStyle As VBRUN.FormBorderStyleConstants
            Get
                Return mBorderStyle
            End Get
            Set(value As VBRUN.FormBorderStyleConstants)
                mBorderStyle = value
                Select Case value
                    Case VBRUN.FormBorderStyleConstants.vbBSNone : FormBorderStyle = FormBorderStyle.None
                    Case VBRUN.FormBorderStyleConstants.vbFixedSingle : FormBorderStyle = FormBorderStyle.FixedSingle
                    Case VBRUN.FormBorderStyleConstants.vbFixedDouble : FormBorderStyle = FormBorderStyle.FixedDialog
                    Case VBRUN.FormBorderStyleConstants.vbFixedToolWindow : FormBorderStyle = FormBorderStyle.FixedToolWindow
                    Case VBRUN.FormBorderStyleConstants.vbSizableToolWindow : FormBorderStyle = FormBorderStyle.SizableToolWindow
                    Case Else : FormBorderStyle = FormBorderStyle.Sizable
                End Select
            End Set
        End Property

        Public Property MousePointer As VBRUN.MousePointerConstants
            Get
                Return mMousePointer
            End Get
            Set(value As VBRUN.MousePointerConstants)
                mMousePointer = value
                Cursor = VB6Cursors.FromMousePointer(value)
            End Set
        End Property

        ''' <summary>VB6 Load statement: runs the form's Load handlers (once) without showing it.</summary>
        Public Sub LoadForm()
            If mLoaded OrElse IsDisposed Then Return
            RunLoad(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            If mLoaded Then Return
            RunLoad(e)
        End Sub

        Private Sub RunLoad(e As EventArgs)
            mLoaded = True
            VB6ControlArrayBinder.BindArraysOf(Me)
            mInLoad = True
            Try
                MyBase.OnLoad(e)
            Finally
                mInLoad = False
            End Try
            If mUnloadPending Then
                ' Unload ran inside Load: close once the showing that raised Load is over
                mUnloadPending = False
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf FinishUnload)) Else FinishUnload()
            End If
        End Sub

        Protected Overrides Sub OnActivated(e As EventArgs)
            MyBase.OnActivated(e)
            RaiseEvent Activate(Me, e)
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            ' Mono's ShowDialog disables every open form, this one too when VB6 Load already opened it
            If mInDialog AndAlso Not Enabled Then Enabled = True
            MyBase.OnShown(e)
        End Sub

        ''' <summary>VB6 Unload statement: QueryUnload, then (for the MDI form) the children's unload, then Unload;
        ''' any of them may cancel. Then the form closes and is disposed. A form never loaded is just disposed.
        ''' Returns False when a handler cancelled.</summary>
        Public Function UnloadForm(Optional ByVal UnloadMode As Short = VBRUN.UnloadMode.vbFormCode) As Boolean
            If mUnloaded OrElse IsDisposed Then Return True
            If mLoaded Then
                If Not RaiseQueryUnload(UnloadMode) Then Return False
                If Not UnloadChildren() Then Return False
                If Not RaiseUnload() Then Return False
            End If
            mUnloaded = True
            If mInLoad Then
                mUnloadPending = True
            Else
                FinishUnload()
            End If
            Return True
        End Function

        ''' <summary>The MDI form unloads its children (UnloadMode vbFormMDIForm) before its own Unload.</summary>
        Friend Overridable Function UnloadChildren() As Boolean
            Return True
        End Function

        Private Sub FinishUnload()
            If IsDisposed Then Return
            If mInDialog Then
                ' ShowDialog returns and Show disposes the form
                DialogResult = DialogResult.Cancel
            ElseIf IsHandleCreated AndAlso Visible Then
                Close()
                If Not IsDisposed Then Dispose()
            Else
                Dispose()
            End If
        End Sub

        Private Function RaiseQueryUnload(ByVal mode As Short) As Boolean
            Dim cancel As Short = 0
            Dim um As Short = mode
            RaiseEvent QueryUnload(cancel, um)
            Return cancel = 0
        End Function

        Private Function RaiseUnload() As Boolean
            Dim cancel As Short = 0
            RaiseEvent Unload(cancel)
            Return cancel = 0
        End Function

        ''' <summary>Closing from the window (control menu, MDI form closing, Windows): the VB6 events, as for Unload.
        ''' The MDI form's QueryUnload comes before its children's, as in VB6.</summary>
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            Dim mdiSelf As VB6MdiForm = TryCast(Me, VB6MdiForm)
            Try
                If Not mUnloaded AndAlso Not e.Cancel Then
                    Dim mode As Short
                    Select Case e.CloseReason
                        Case CloseReason.UserClosing : mode = VBRUN.UnloadMode.vbFormControlMenu
                        Case CloseReason.MdiFormClosing : mode = VBRUN.UnloadMode.vbFormMDIForm
                        Case CloseReason.WindowsShutDown : mode = VBRUN.UnloadMode.vbAppWindows
                        Case CloseReason.TaskManagerClosing : mode = VBRUN.UnloadMode.vbAppTaskManager
                        Case CloseReason.FormOwnerClosing : mode = VBRUN.UnloadMode.vbFormOwner
                        Case Else : mode = VBRUN.UnloadMode.vbFormCode
                    End Select
                    Dim parent As VB6MdiForm = TryCast(MdiParent, VB6MdiForm)
                    If e.CloseReason = CloseReason.MdiFormClosing AndAlso parent IsNot Nothing AndAlso Not parent.QueryBeforeChildren() Then
                        e.Cancel = True
                        Return
                    End If
                    Dim asked As Boolean = mdiSelf IsNot Nothing AndAlso mdiSelf.QueryAsked
                    If Not asked AndAlso Not RaiseQueryUnload(mode) Then
                        e.Cancel = True
                        Return
                    End If
                    If Not RaiseUnload() Then
                        e.Cancel = True
                        Return
                    End If
                    mUnloaded = True
                End If
                MyBase.OnFormClosing(e)
                If e.Cancel Then mUnloaded = False
            Finally
                If mdiSelf IsNot Nothing Then mdiSelf.EndCloseRound()
            End Try
        End Sub

        ''' <summary>Raises QueryUnload from the window's close (used by the MDI form for its children's turn).</summary>
        Friend Function QueryUnloadFromWindow(ByVal mode As Short) As Boolean
            Return RaiseQueryUnload(mode)
        End Function

        ''' <summary>VB6 Show: Modal = 1 (vbModal) waits until the form is closed; 0 shows it modeless
        ''' (inside the MDI form when MDIChild).</summary>
        Public Overloads Sub Show(ByVal Modal As Integer, Optional ByVal OwnerForm As Object = Nothing)
            If Modal <> 0 Then
                mInDialog = True
                Try
                    Dim owner As IWin32Window = TryCast(OwnerForm, IWin32Window)
                    If owner Is Nothing Then
                        MyBase.ShowDialog()
                    Else
                        MyBase.ShowDialog(owner)
                    End If
                Finally
                    mInDialog = False
                End Try
                If mUnloaded AndAlso Not IsDisposed Then Dispose()
            Else
                If MDIChild AndAlso MdiParent Is Nothing Then
                    Dim mdi As VB6MdiForm = VB6MdiForm.Current
                    ' (an MDI form not shown, as in a test, leaves the child a window of its own)
                    If mdi IsNot Nothing AndAlso Not mdi.IsDisposed AndAlso mdi.Visible AndAlso mdi IsNot Me Then MdiParent = mdi
                End If
                Dim owner As Form = TryCast(OwnerForm, Form)
                If owner IsNot Nothing AndAlso MdiParent Is Nothing AndAlso owner IsNot Me Then Me.Owner = owner
                MyBase.Show()
                If Not IsDisposed AndAlso Visible Then MyBase.Activate()
            End If
        End Sub

        Public Overloads Sub Show()
            Show(0, Nothing)
        End Sub

        ''' <summary>VB6 Controls("name"): the form's control or windowless control of that name.</summary>
        Public Function Controls6(ByVal Name As String) As Object
            Dim t As Type = Me.GetType()
            Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase
            While t IsNot Nothing AndAlso t IsNot GetType(VB6Form)
                Dim p As PropertyInfo = t.GetProperty(Name, flags Or BindingFlags.DeclaredOnly)
                If p IsNot Nothing AndAlso p.GetIndexParameters().Length = 0 Then Return p.GetValue(Me, Nothing)
                Dim f As FieldInfo = t.GetField(Name, flags Or BindingFlags.DeclaredOnly)
                If f IsNot Nothing Then Return f.GetValue(Me)
                t = t.BaseType
            End While
            Dim found As Control() = Controls.Find(Name, True)
            If found.Length > 0 Then Return found(0)
            Throw New ArgumentException("Control '" & Name & "' not found")
        End Function

        ''' <summary>The form's tool tips (the designer code sets the controls' VB6 ToolTipText through it).</summary>
        <Browsable(False)>
        Public ReadOnly Property ToolTip1 As ToolTip
            Get
                If mToolTip Is Nothing Then mToolTip = New ToolTip()
                Return mToolTip
            End Get
        End Property

        ''' <summary>The form's scale, twips as in VB6: ScaleWidth/ScaleHeight, TextWidth and its controls'
        ''' Left/Top/Width/Height answer in it.</summary>
        Public Property ScaleMode As VBRUN.ScaleModeConstants = VBRUN.ScaleModeConstants.vbTwips

        Public Property ScaleWidth As Single
            Get
                Return VB6Scale.Measure(ScaleMode, mScaleWidth, ClientSize.Width)
            End Get
            Set(value As Single)
                mScaleWidth = value
                ScaleMode = VBRUN.ScaleModeConstants.vbUser
            End Set
        End Property

        Public Property ScaleHeight As Single
            Get
                Return VB6Scale.Measure(ScaleMode, mScaleHeight, ClientSize.Height)
            End Get
            Set(value As Single)
                mScaleHeight = value
                ScaleMode = VBRUN.ScaleModeConstants.vbUser
            End Set
        End Property

        ''' <summary>VB6 hWnd: the window handle of the form.</summary>
        <Browsable(False)>
        Public ReadOnly Property hWnd As Integer
            Get
                Return Handle.ToInt32()
            End Get
        End Property

        ''' <summary>VB6 TextWidth: width of the text in the form's font, in its ScaleMode.</summary>
        Public Function TextWidth(ByVal Str As String) As Single
            Return TextRenderer.MeasureText(If(Str, ""), Font).Width * VB6Scale.Ratio(ScaleMode, ScaleWidth, ClientSize.Width)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso mToolTip IsNot Nothing Then
                mToolTip.Dispose()
                mToolTip = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>VB6 ZOrder: 0 brings the form to the front.</summary>
        Public Sub ZOrder(Optional ByVal Position As Short = 0)
            If Position = 0 Then BringToFront() Else SendToBack()
        End Sub

    End Class

    ''' <summary>VB6 MDIForm: the main window; MDI children shown modeless go inside it.</summary>
    Public Class VB6MdiForm
        Inherits VB6Form

        Private Shared sCurrent As VB6MdiForm

        ''' <summary>The MDI form of the application (the last one made).</summary>
        Public Shared ReadOnly Property Current As VB6MdiForm
            Get
                Return sCurrent
            End Get
        End Property

        Public Sub New()
            MyBase.New()
            IsMdiContainer = True
            sCurrent = Me
        End Sub

        ''' <summary>VB6 MDIForm.ActiveForm: the active MDI child, Nothing when none is open.</summary>
        Public Shadows ReadOnly Property ActiveForm As Form
            Get
                Dim f As Form = ActiveMdiChild
                If f Is Nothing AndAlso MdiChildren.Length > 0 Then
                    For Each c As Form In MdiChildren
                        If c.Visible Then Return c
                    Next
                End If
                Return f
            End Get
        End Property

        Private mQueryAsked As Boolean
        Private mQueryRefused As Boolean

        Friend ReadOnly Property QueryAsked As Boolean
            Get
                Return mQueryAsked
            End Get
        End Property

        ''' <summary>On the first child closing with the MDI form, the MDI form's own QueryUnload runs (once).</summary>
        Friend Function QueryBeforeChildren() As Boolean
            If Not mQueryAsked Then
                mQueryAsked = True
                mQueryRefused = Not QueryUnloadFromWindow(VBRUN.UnloadMode.vbFormControlMenu)
            End If
            Return Not mQueryRefused
        End Function

        Friend Sub EndCloseRound()
            mQueryAsked = False
            mQueryRefused = False
        End Sub

        Friend Overrides Function UnloadChildren() As Boolean
            For Each c As Form In MdiChildren
                Dim vf As VB6Form = TryCast(c, VB6Form)
                If vf IsNot Nothing AndAlso Not vf.UnloadForm(VBRUN.UnloadMode.vbFormMDIForm) Then Return False
            Next
            Return True
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If sCurrent Is Me Then sCurrent = Nothing
            MyBase.Dispose(disposing)
        End Sub

    End Class

    Friend Module VB6Cursors
        Function FromMousePointer(ByVal value As VBRUN.MousePointerConstants) As Cursor
            Select Case CInt(value)
                Case 11, 13 : Return Cursors.WaitCursor
                Case 1 : Return Cursors.Arrow
                Case 2 : Return Cursors.Cross
                Case 3 : Return Cursors.IBeam
                Case 5, 15 : Return Cursors.SizeAll
                Case 6 : Return Cursors.SizeNESW
                Case 7 : Return Cursors.SizeNS
                Case 8 : Return Cursors.SizeNWSE
                Case 9 : Return Cursors.SizeWE
                Case 10 : Return Cursors.UpArrow
                Case 12 : Return Cursors.No
                Case 14 : Return Cursors.Help
                Case Else : Return Cursors.Default
            End Select
        End Function
    End Module

End Namespace
