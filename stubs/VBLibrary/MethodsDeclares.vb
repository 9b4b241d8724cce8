' Stands in for the VB6 compatibility runtime's module VBLibrary.VB6Declares: the Win32 calls the VB6 code declared
' (Sleep, GetTickCount, GetLastInputInfo), done in managed code so they work on any platform. Last input is taken
' from the keyboard and mouse messages the program's windows receive.
Namespace Global.VBLibrary

    ''' <summary>Win32 LASTINPUTINFO: cbSize (bytes of the structure) and dwTime (tick count of the last input).</summary>
    Public Structure LASTINPUTINFO
        Public cbSize As Integer
        Public dwTime As Integer
    End Structure

    Public Module VB6Declares

        ''' <summary>Win32 Sleep: waits the given milliseconds.</summary>
        Public Sub Sleep(ByVal dwMilliseconds As Integer)
            Threading.Thread.Sleep(dwMilliseconds)
        End Sub

        ''' <summary>Win32 GetTickCount: milliseconds since the system started.</summary>
        Public Function GetTickCount() As Integer
            Return Environment.TickCount
        End Function

        ''' <summary>Win32 GetLastInputInfo: tick count of the last keyboard or mouse input to the program.</summary>
        Public Function GetLastInputInfo(ByRef plii As LASTINPUTINFO) As Boolean
            InputWatch.Start()
            plii.dwTime = InputWatch.LastInput
            Return True
        End Function

        ' Records the tick count of every keyboard and mouse message (watching from the first call on).
        Private Class InputWatch
            Implements IMessageFilter

            Private Shared sWatch As InputWatch
            Friend Shared LastInput As Integer

            Friend Shared Sub Start()
                If sWatch IsNot Nothing Then Return
                LastInput = Environment.TickCount
                sWatch = New InputWatch()
                Application.AddMessageFilter(sWatch)
            End Sub

            Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                ' WM_KEYFIRST..WM_KEYLAST (&H100-&H109), WM_MOUSEFIRST..WM_MOUSELAST (&H200-&H20E), WM_NCMOUSEMOVE..
                If (m.Msg >= &H100 AndAlso m.Msg <= &H109) OrElse (m.Msg >= &H200 AndAlso m.Msg <= &H20E) OrElse
                   (m.Msg >= &HA0 AndAlso m.Msg <= &HAD) Then
                    LastInput = Environment.TickCount
                End If
                Return False
            End Function
        End Class

    End Module

End Namespace
