' Stands in for the VB6 compatibility runtime's module VBLibrary.VisualBasic6_Support: VB6's global objects
' App (App6), Screen (Screen6) and the Forms collection (Forms6).
' The module sits in the global namespace: src names it (VisualBasic6_Support.Screen6) in files that import nothing
' of VBLibrary. Its helper classes stay in VBLibrary.
Imports System.IO
Imports VBLibrary

Namespace Global

    Public Module VisualBasic6_Support

        ''' <summary>VB6 App object.</summary>
        Public ReadOnly App6 As New VB6App()

        ''' <summary>VB6 Screen object.</summary>
        Public ReadOnly Screen6 As New VB6Screen()

        ''' <summary>VB6 Forms collection: the loaded forms of the program (the VB6Form ones, MDI form included;
        ''' plain dialogs of other libraries were never in it).</summary>
        Public ReadOnly Property Forms6 As List(Of Form)
            Get
                Dim list As New List(Of Form)
                For Each f As Form In Application.OpenForms
                    Dim t As Type = f.GetType()
                    While t IsNot Nothing AndAlso t.Name <> "VB6Form"
                        t = t.BaseType
                    End While
                    If t IsNot Nothing Then list.Add(f)
                Next
                Return list
            End Get
        End Property

    End Module

End Namespace

Namespace Global.VBLibrary

    ''' <summary>VB6 App: program folder, help file and previous-instance check.</summary>
    Public Class VB6App
        ''' <summary>Help file the program set (VB6 App.HelpFile).</summary>
        Public Property HelpFile As String = ""

        ''' <summary>Folder of the program, without a trailing separator.</summary>
        Public ReadOnly Property Path As String
            Get
                Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetEntryAssembly()?.Location & "").TrimEnd(System.IO.Path.DirectorySeparatorChar)
            End Get
        End Property

        ''' <summary>True when another copy of this program is already running.</summary>
        Public ReadOnly Property PrevInstance As Boolean
            Get
                Dim me1 As Process = Process.GetCurrentProcess()
                Dim exe As String = System.IO.Path.GetFileName(System.Reflection.Assembly.GetEntryAssembly()?.Location & "")
                For Each p As Process In Process.GetProcesses()
                    If p.Id = me1.Id Then Continue For
                    Try
                        If String.Equals(p.ProcessName, me1.ProcessName, StringComparison.OrdinalIgnoreCase) AndAlso
                           (me1.ProcessName.ToLowerInvariant() <> "mono" OrElse ProcessRunsFile(p, exe)) Then Return True
                    Catch
                    End Try
                Next
                Return False
            End Get
        End Property

        ' Under mono every program is "mono": the command line tells which assembly it runs.
        Private Shared Function ProcessRunsFile(ByVal p As Process, ByVal exe As String) As Boolean
            Dim cmd As String = "/proc/" & p.Id & "/cmdline"
            If exe = "" OrElse Not File.Exists(cmd) Then Return False
            Dim args() As String = File.ReadAllText(cmd).Split(ControlChars.NullChar)
            Return args.Any(Function(a) System.IO.Path.GetFileName(a).Equals(exe, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    ''' <summary>VB6 Screen: size in twips and the mouse pointer shown over every form.</summary>
    Public Class VB6Screen
        Private mPointer As Integer

        ''' <summary>Screen width in twips.</summary>
        Public ReadOnly Property Width As Single
            Get
                Return Screen.PrimaryScreen.Bounds.Width * TwipsPerPixel(True)
            End Get
        End Property

        ''' <summary>Screen height in twips.</summary>
        Public ReadOnly Property Height As Single
            Get
                Return Screen.PrimaryScreen.Bounds.Height * TwipsPerPixel(False)
            End Get
        End Property

        Private Shared Function TwipsPerPixel(ByVal x As Boolean) As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return 1440.0F / If(x, g.DpiX, g.DpiY)
            End Using
        End Function

        ''' <summary>VB6 Screen.MousePointer (0 default, 11 hourglass ...): applies to the whole program.</summary>
        Public Property MousePointer As Integer
            Get
                Return mPointer
            End Get
            Set(ByVal value As Integer)
                mPointer = value
                Dim c As Cursor = CursorOf(value)
                Application.UseWaitCursor = (value = 11 OrElse value = 13)
                Cursor.Current = If(c, Cursors.Default)
                For Each f As Form In Application.OpenForms
                    f.Cursor = If(c, Cursors.Default)
                Next
            End Set
        End Property

        ' VB6 MousePointerConstants to cursors (0 = the control's own).
        Private Shared Function CursorOf(ByVal p As Integer) As Cursor
            Select Case p
                Case 1 : Return Cursors.Arrow
                Case 2 : Return Cursors.Cross
                Case 3 : Return Cursors.IBeam
                Case 5, 15 : Return Cursors.SizeAll
                Case 6 : Return Cursors.SizeNESW
                Case 7 : Return Cursors.SizeNS
                Case 8 : Return Cursors.SizeNWSE
                Case 9 : Return Cursors.SizeWE
                Case 10 : Return Cursors.UpArrow
                Case 11 : Return Cursors.WaitCursor
                Case 12 : Return Cursors.No
                Case 13 : Return Cursors.AppStarting
                Case 14 : Return Cursors.Help
                Case 99 : Return Cursors.Hand
                Case Else : Return Nothing
            End Select
        End Function
    End Class

End Namespace
