' Sets which tabs and lookup buttons of the form can be used, from the person type chosen in
' cbTpPess and the candidate choice in opCand. Picking a person type loads its attributes through
' oTpPess into iPesFisJur and iPesFisCadastro. sAcertaTabs then recomputes the tab and button
' states from those fields, and the search is cleared. Changing the branch reruns sAcertaTabs, and
' clicking it blanks both registration-number boxes. The remaining handlers clear the list
' selection or the collected person codes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports CR77Bas.CR77
Imports VBLibrary

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class fEmissDocum
	Inherits VB6Form
	
	Dim lCodPessoa As Integer '         -> valor do código do colaborador
	Dim iCandidato As Short '           -> 0=não é candidato; 1=é candidato
	Dim lCodPessoaF As Integer '        -> valor do código do colaborador no Ponto
	Dim iPesFisJur As Short '           -> 1=Pes.Fisica; 2=Pes.Juridica
	Dim idMatriculaExterna As Short ' -> DX - a Chave VB é o idMatricula
	Dim iPesFisCadastro As Short '      -> 1=Pes.Fisico; 2=PessoaFisJur (pode muda p/fisico 
	'                                   -> mais tarde)
	Dim idPessoaFisica As Short
	Dim idPessoaFunc As Short
	Dim idPessoaFisFunc As Short
	Dim idPessoaCandidato As Short
	Dim idTransferencia As Short

	Private components As System.ComponentModel.IContainer
	Public cmdOper As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public opSexo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public opAbrang As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public opCand As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public WithEvents SSTab1 As VBLibrary.VB6SSTab
	Public WithEvents cbTpPess As VBLibrary.VB6ComboBox
	Public WithEvents txNroMatricF As VBLibrary.VB6TextBox
	Public WithEvents txNroMatric As VBLibrary.VB6TextBox
	Public WithEvents lbTpBenef As VBLibrary.VB6Label
	Public WithEvents lbHorario As VBLibrary.VB6Label
	Public WithEvents lbCargo As VBLibrary.VB6Label
	Public WithEvents lbSindicato As VBLibrary.VB6Label

    ''' <summary>
    ''' Tab 1 is enabled only when iPesFisJur is 1. A checked opCand(0) disables tab 2, and any
    ''' other choice enables tab 2 and disables tab 3. iCandidato is only updated in the iPesFisJur
    ''' = 1 branch, so in the other branch it keeps its previous value.
    ''' </summary>
    Private Sub sAcertaTabs()
        If (iPesFisJur = 1) Then
            SSTab1.set_TabEnabled(1, True)
            If (opCand(0).Value = True) Then
                iCandidato = 1
                SSTab1.set_TabEnabled(2, False)
                ' A candidate keeps tab 3 unless iPesFisCadastro is 2.
                If (iPesFisCadastro = 2) Then SSTab1.set_TabEnabled(3, False) Else SSTab1.set_TabEnabled(3, True)
            Else
                iCandidato = 0
                SSTab1.set_TabEnabled(2, True)
                SSTab1.set_TabEnabled(3, False) ' ( lTransf = 0 )
                ' The four lookups (buttons 13, 14, 15 and 17) are emptied and locked when
                ' iPesFisCadastro is 2. Otherwise their buttons are re-enabled and any values
                ' already typed are kept.
                If (iPesFisCadastro = 2) Then ' anula Sindic./Cargo/Bnfic./Horario
                    txSindicato.Text = ""
                    cmdPLst.Item(13).Enabled = False
                    lbSindicato.Caption = ""
                    txCargo.Text = ""
                    cmdPLst.Item(14).Enabled = False
                    lbCargo.Caption = ""
                    txTpBenef.Text = ""
                    cmdPLst.Item(15).Enabled = False
                    lbTpBenef.Caption = ""
                    txHorario.Text = ""
                    cmdPLst.Item(17).Enabled = False
                    lbHorario.Caption = ""
                Else
                    cmdPLst.Item(13).Enabled = True
                    cmdPLst.Item(14).Enabled = True
                    cmdPLst.Item(15).Enabled = True
                    cmdPLst.Item(17).Enabled = True
                End If
            End If

        Else
            SSTab1.set_TabEnabled(1, False)
            If (opCand(0).Value = True) Then
                SSTab1.set_TabEnabled(2, False)
                SSTab1.set_TabEnabled(3, False)
            Else
                SSTab1.set_TabEnabled(2, True)
                SSTab1.set_TabEnabled(3, False) ' (lTransf = 0)
                ' When iPesFisJur is not 1 and the person is not a candidate, the four lookups are
                ' always emptied and disabled, whatever iPesFisCadastro holds. This branch never
                ' re-enables them.
                txSindicato.Text = ""
                cmdPLst.Item(13).Enabled = False
                lbSindicato.Caption = ""
                txCargo.Text = ""
                cmdPLst.Item(14).Enabled = False
                lbCargo.Caption = ""
                txTpBenef.Text = ""
                cmdPLst.Item(15).Enabled = False
                lbTpBenef.Caption = ""
                txHorario.Text = ""
                cmdPLst.Item(17).Enabled = False
                lbHorario.Caption = ""
            End If
        End If
    End Sub
	' **********************************************************************
	Private Sub cbFilial_Change() Handles cbFilial.Change
		sAcertaTabs()
	End Sub
	
	Private Sub cbFilial_Click() Handles cbFilial.Click
		txNroMatric.Text = ""
		txNroMatricF.Text = ""
	End Sub
	
	Private Sub cbTpPess_Click() Handles cbTpPess.Click
		Dim sColab As String
		Dim iPt As Short
		
        On Error GoTo Trata_Erro
		
		MousePointer = 11
		'-> busca código do tipo de pessoa
		iPt = InStr(cbTpPess.Text, "-")
		sColab = VB.Left(cbTpPess.Text, iPt - 1)
		
		'-> preenche demais valores do tipo de pessoa
        oTpPess.SetTotal = False
		oTpPess.CodTipoPessoa = sColab
		oTpPess.MontaSet()
		' A nonzero Retorno means the type was not found. The message is shown and the cursor
		' restored, and the form fields are left unchanged.
		If oTpPess.Retorno <> 0 Then
            iPt = oErr.CR_Msg(45, 16, "Tipo de Pessoa")
            MousePointer = 0
            Exit Sub
        End If

        '-> transfere características do tipo de pessoa
        S_ZenbeTra.P_dusCodAgrupMatr = oTpPess.CodAgrupMatr
        sTipoPessoa = oTpPess.CodTipoPessoa
        iPesFisJur = oTpPess.TipoFisJur
        iPesFisCadastro = oTpPess.PesFisCadastro
        ' A legal-person type forces iPesFisCadastro to 2, whatever the type record holds.
        If (iPesFisJur = 2) Then iPesFisCadastro = 2
        ' This must come after both fields are assigned, because sAcertaTabs reads them.
        sAcertaTabs()
		
		cmdLimpaPesq_Click()
		
		MousePointer = 0
		
		Exit Sub
		
Trata_Erro: 
		' Any runtime error in the handler is reported here, and the pointer is reset from the
		' busy value 11 so the cursor is not left busy.
		iPt = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
		MousePointer = 0
	End Sub
	
	Private Sub cmdDesmTodos_Click() Handles CmdDesmTodos.Click
		Dim iLoop As Short
		
		' Clears the selection of every list item and leaves the items themselves in place.
		For iLoop = 0 To LstColab.ListCount - 1
			LstColab.set_Selected(iLoop, False)
		Next 
	End Sub
	
	''' <summary>
	''' Empties the typed codes and the P_sListaCodPessoa list, then resets CRMATR1, so the next
	''' selection starts empty.
	''' </summary>
	Private Sub cmdLimpaColab_Click() Handles cmdLimpaColab.Click
		txColabs.Text = ""
		P_sListaCodPessoa = ""
		
		CRMATR1.CR_Reset()
	End Sub
End Class
