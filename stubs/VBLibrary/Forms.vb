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

        Public Sub New()
            MyBase.New()
            KeyPreview = False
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

        ''' <summary>True once Load has run and until the form is unloaded.</summary>
        <Browsable(False)>
        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return mLoaded AndAlso Not mUnloaded
            End Get
        End Property

        ''' <summary>VB6 Load statement: runs the form's Load handlers (once) without showing it.</summary>
        Public Sub LoadForm()
            If mLoaded OrElse IsDisposed Then Return
            CreateControl()
            If Not mLoaded Then RunLoad(EventArgs.Empty)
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
                mUnloadPending = False
                FinishUnload()
            End If
        End Sub

        Protected Overrides Sub OnActivated(e As EventArgs)
            MyBase.OnActivated(e)
            RaiseEvent Activate(Me, e)
        End Sub

        ''' <summary>VB6 Unload statement: QueryUnload and Unload (either may cancel), then the form closes and is disposed.
        ''' Returns False when a handler cancelled.</summary>
        Public Function UnloadForm(Optional ByVal UnloadMode As Short = VBRUN.UnloadMode.vbFormCode) As Boolean
            If mUnloaded OrElse IsDisposed Then Return True
            If Not RaiseUnloadEvents(UnloadMode) Then Return False
            mUnloaded = True
            If mInLoad Then
                mUnloadPending = True
            Else
                FinishUnload()
            End If
            Return True
        End Function

        Private Sub FinishUnload()
            If mInDialog Then
                ' ShowDialog returns and then disposes the form (see Show)
                DialogResult = DialogResult.Cancel
            ElseIf IsHandleCreated AndAlso Visible Then
                Close()
                If Not IsDisposed Then Dispose()
            Else
                Dispose()
            End If
        End Sub

        Private Function RaiseUnloadEvents(ByVal mode As Short) As Boolean
            Dim cancel As Short = 0
            Dim um As Short = mode
            RaiseEvent QueryUnload(cancel, um)
            If cancel <> 0 Then Return False
            cancel = 0
            RaiseEvent Unload(cancel)
            Return cancel = 0
        End Function

        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If Not mUnloaded Then
                Dim mode As Short
                Select Case e.CloseReason
                    Case CloseReason.UserClosing : mode = VBRUN.UnloadMode.vbFormControlMenu
                    Case CloseReason.MdiFormClosing : mode = VBRUN.UnloadMode.vbFormMDIForm
                    Case CloseReason.WindowsShutDown : mode = VBRUN.UnloadMode.vbAppWindows
                    Case CloseReason.TaskManagerClosing : mode = VBRUN.UnloadMode.vbAppTaskManager
                    Case CloseReason.FormOwnerClosing : mode = VBRUN.UnloadMode.vbFormOwner
                    Case Else : mode = VBRUN.UnloadMode.vbFormCode
                End Select
                If Not RaiseUnloadEvents(mode) Then
                    e.Cancel = True
                    Return
                End If
                mUnloaded = True
            End If
            MyBase.OnFormClosing(e)
            If e.Cancel Then mUnloaded = False
        End Sub

        ''' <summary>VB6 Show: Modal = 1 (vbModal) waits until the form is closed; 0 shows it modeless
        ''' (inside the MDI form when MDIChild).</summary>
        Public Overloads Sub Show(ByVal Modal As Integer, Optional ByVal OwnerForm As Object = Nothing)
            If IsDisposed Then Return
            If Modal <> 0 Then
                If Visible Then Return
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
                    If mdi IsNot Nothing AndAlso Not mdi.IsDisposed AndAlso mdi IsNot Me Then MdiParent = mdi
                End If
                Dim owner As Form = TryCast(OwnerForm, Form)
                If owner IsNot Nothing AndAlso MdiParent Is Nothing AndAlso owner IsNot Me Then Me.Owner = owner
                MyBase.Show()
                If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
                Activate2()
            End If
        End Sub

        Public Overloads Sub Show()
            Show(0, Nothing)
        End Sub

        Private Sub Activate2()
            If Not IsDisposed AndAlso Visible Then MyBase.Activate()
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
