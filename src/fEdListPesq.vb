' Dialog for editing the observation note of a candidate held in S_ZenbeTra. Load copies the
' search and person fields into text boxes and clears the cancel flag. Toolbar buttons close the
' form, and SAI and CANCELA set the flag first. Unload then uses the flag to decide whether the
' note is written back.
Option Strict Off
Option Explicit On

Imports CR_Login.CR77Lib
Imports CR_Mensagem.CR77Lib
Imports CR_LibAssinatura.CR77Lib


Partial Friend Class fEdListPesq
    Inherits VBLibrary.VB6Form
	''' <summary>
	''' Set to 0 on load and to -1 by SAI or CANCELA; Form_Unload reads it.
	''' </summary>
	Private lfCancela As Short

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		ObjectIsInitializing = True
		InitializeComponent()
		ObjectIsInitializing = False
	End Sub

	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo CRTBAR1_Clicado_Err
		
		' INCLUI, EDITA, EXCLUI and unknown keys do nothing except reset the mouse pointer.
		Select Case Button.Key
			
			Case "SAI"
				lfCancela = - 1
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
			
			Case "INCLUI"			
			
			Case "EDITA"			

			Case "EXCLUI"			
			
			' Leaves lfCancela at 0, so Form_Unload saves the note.
			Case "SALVA"
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
			
			Case "CANCELA"
				lfCancela = - 1
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
			
			Case Else
				
		End Select

CRTBAR1_Clicado_Exit:
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
CRTBAR1_Clicado_Err: 
		' After the error is shown, control goes to the exit label, so the pointer is still reset.
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
		Resume CRTBAR1_Clicado_Exit
	End Sub


	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		
		Me.Icon = CR77LibView.FMDI.Icon
		
		CR77LibView.CR_s76CenterForm(Me)
		
		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		
		CRTBAR1.CR_SetBarra("0001100")
		
		' Only txObservacao is copied back on unload, so edits to Text1 through Text4 are
		' discarded.
		Me.Text1.Text = S_ZenbeTra.P_pshCodPesq
		Me.Text2.Text = S_ZenbeTra.P_pshDenomPesq

        Me.Text3.Text = S_ZenbeTra.P_psqMatrExterna
        Me.Text4.Text = S_ZenbeTra.P_psqNomePessoa

		' Caption do Form
        Me.Caption = "Edita Lista de Candidatos"

        Me.txObservacao.Text = S_ZenbeTra.P_psqObservacao

        lfCancela = 0

	End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload


        ' A nonzero flag means cancel: the return code becomes 0 and the note in S_ZenbeTra stays as
        ' it was. Otherwise the edited note is copied back and the return code is -1.
        If lfCancela Then
            S_ZenbeTra.P_CodRetorno = 0
            Exit Sub
        End If

        S_ZenbeTra.P_psqObservacao = txObservacao.Text

        S_ZenbeTra.P_CodRetorno = -1

        
    End Sub
End Class
