Option Strict Off
Option Explicit On

''' <summary>
''' The module's own globals and helpers that MDIZenbeTra uses: the flag set before the candidate
''' screen opens, the screen recorder button and the idle time read by Timer1.
''' The idle time is the time since the last key or mouse input this program received (there is
''' no system-wide input clock under Mono), counted in the same milliseconds as GetTickCount.
''' </summary>
Module S_ZenbeTraSuite

	' Set to 1 before the candidate screen (f77CadBasico) is shown from the Cadastros menu.
	Public RgQuadalio As Short

	Public Structure LASTINPUTINFO
		Dim cbSize As Integer
		Dim dwTime As Integer
	End Structure

	Private mUltimaEntrada As Integer
	Private mFiltro As FiltroEntrada

	''' <summary>Milliseconds since the system started (wraps as the Windows counter does).</summary>
	Public Function GetTickCount() As Integer
		Return Environment.TickCount
	End Function

	''' <summary>Fills dwTime with the tick of the program's last key or mouse input. The first call
	''' starts watching the input, so the idle time counts from then.</summary>
	Public Function GetLastInputInfo(ByRef plii As LASTINPUTINFO) As Boolean
		If mFiltro Is Nothing Then
			mUltimaEntrada = Environment.TickCount
			mFiltro = New FiltroEntrada
			Application.AddMessageFilter(mFiltro)
		End If
		plii.dwTime = mUltimaEntrada
		Return True
	End Function

	Private Class FiltroEntrada
		Implements IMessageFilter

		Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
			Select Case m.Msg
				' key down/up, system keys, mouse move, buttons and wheel
				Case &H100, &H101, &H104, &H105, &H200 To &H20E
					mUltimaEntrada = Environment.TickCount
			End Select
			Return False
		End Function
	End Class

	''' <summary>Starts the screen recorder named in ZenbeTra.ini ([Gravador] Programa); without one a
	''' message says it is not installed.</summary>
	Public Sub sAbreGravador()
		Dim sProg As String = CR77LibLogin.HSIS.LeConfig("Gravador", "Programa")
		If sProg = "" Then
			CR77Lib.oErr.CR_Mostra("Gravador de tela não instalado nesta estação.", MsgBoxStyle.Information, "Gravador")
			Exit Sub
		End If
		Try
			Process.Start(sProg)
		Catch ex As Exception
			CR77Lib.oErr.CR_Mostra("Não foi possível iniciar o gravador de tela " & sProg & "." & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Gravador")
		End Try
	End Sub

End Module
