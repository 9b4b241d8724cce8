Option Strict Off
Option Explicit On

Imports VBLibrary

' What the three batch screens (f77LoteInfoAdm, f77LoteInfoAdmESocial and sLoteInfoAdm of
' Admissão Coletiva) show and save alike: the LOTE_INFO_ADM columns that each of them keeps in the
' same txCampo, txeCampo, chkOpc and opOpc index. Each screen adds its own fields and labels.
Friend Module LoteInfoAdmTela

	''' <summary>The column pNome of the current row of pDs as text ("" for NULL).</summary>
	Friend Function fCampoLote(ByVal pDs As ADODB.Recordset, ByVal pNome As String) As String
		fCampoLote = Trim(CStr(pDs.Fields(pNome).Value & ""))
	End Function

	''' <summary>A date column as dd/mm/yyyy ("" for NULL).</summary>
	Friend Function fDataLote(ByVal pDs As ADODB.Recordset, ByVal pNome As String) As String
		If IsDBNull(pDs.Fields(pNome).Value) Then Return ""
		Return VB6Methods.Format6(pDs.Fields(pNome).Value, "dd/mm/yyyy", 0, 0)
	End Function

	''' <summary>The date typed in pCampo, "" when left blank.</summary>
	Friend Function fDataTelaLote(ByVal pCampo As VB6MaskEdBox) As String
		If CRLib80.CRBiblioteca.GetTextBoxValue(pCampo) = "" Then Return ""
		Return pCampo.FormattedText
	End Function

	''' <summary>Shows the shared columns of the batch in the current row of pDs.</summary>
	Friend Sub sMostraCamposLote(ByVal pDs As ADODB.Recordset, ByVal txCampo As VB6ControlArray(Of VB6TextBox), ByVal txeCampo As VB6ControlArray(Of VB6MaskEdBox), ByVal chkOpc As VB6ControlArray(Of VB6CheckBox), ByVal opOpc As VB6ControlArray(Of VB6OptionButton))
		Dim i As Short

		txCampo(0).Text = fCampoLote(pDs, "liaCodLote")
		txCampo(1).Text = fCampoLote(pDs, "liaDenomLote")
		txCampo(2).Text = fCampoLote(pDs, "liaCodEmpresa")
		txCampo(3).Text = fCampoLote(pDs, "liaNroFilial")
		txCampo(5).Text = fCampoLote(pDs, "liaTipoPessoa")
		txCampo(6).Text = fCampoLote(pDs, "liaEstadoCivil")
		txCampo(7).Text = fCampoLote(pDs, "liaNacionalidade")
		txCampo(8).Text = fCampoLote(pDs, "liaGrauInstrucao")
		txCampo(9).Text = fCampoLote(pDs, "liaEndRua")
		txCampo(10).Text = fCampoLote(pDs, "liaEndNumero")
		txCampo(11).Text = fCampoLote(pDs, "liaEndComplem")
		txCampo(12).Text = fCampoLote(pDs, "liaEndBairro")
		txCampo(13).Text = fCampoLote(pDs, "liaEndCidade")
		txCampo(14).Text = fCampoLote(pDs, "liaEndEstado")
		txCampo(15).Text = fCampoLote(pDs, "liaTipoContrato")
		txCampo(16).Text = fCampoLote(pDs, "liaMotivoContrato")
		txCampo(17).Text = fCampoLote(pDs, "liaTipoSalario")
		txCampo(18).Text = fCampoLote(pDs, "liaCodRecebimento")
		txCampo(19).Text = fCampoLote(pDs, "liaCodGRPS")
		txCampo(20).Text = fCampoLote(pDs, "liaCodMaoObra")
		txCampo(21).Text = fCampoLote(pDs, "liaCodBancoPgto")
		txCampo(22).Text = fCampoLote(pDs, "liaCategTrab")
		txCampo(23).Text = fCampoLote(pDs, "liaClasseContrib")
		txCampo(24).Text = fCampoLote(pDs, "liaOcorrencia")
		txCampo(25).Text = fCampoLote(pDs, "liaCodSindicato")
		txCampo(26).Text = fCampoLote(pDs, "liaCodHorario")
		txCampo(27).Text = fCampoLote(pDs, "liaDiasVlTransp")
		txCampo(34).Text = fCampoLote(pDs, "liaMotivoHistSalario")
		txCampo(35).Text = fCampoLote(pDs, "liaRAISTpAdmissao")
		txCampo(36).Text = fCampoLote(pDs, "liaRAISTpSalario")
		txCampo(37).Text = fCampoLote(pDs, "liaRAISTpVinculo")
		txCampo(38).Text = fCampoLote(pDs, "liaRacaCor")
		txCampo(39).Text = fCampoLote(pDs, "liaFGTSTpAdmissao")
		txCampo(40).Text = fCampoLote(pDs, "liaFGTSCodBanco")
		txCampo(41).Text = fCampoLote(pDs, "liaCAGEDTpAdmissao")
		txCampo(42).Text = fCampoLote(pDs, "liaNroPontosBeneficio")

		' CEP and the two contract dates take their masks before the text.
		txeCampo(0).Mask = "#####-###"
		txeCampo(0).Text = fCampoLote(pDs, "liaEndCEP")
		For i = 1 To 2
			txeCampo(i).Mask = "##/##/####"
		Next
		txeCampo(1).Text = fDataLote(pDs, "liaDtInicioContrato")
		txeCampo(2).Text = fDataLote(pDs, "liaDtTerminoContrato")

		chkOpc(0).Value = IIf(fCampoLote(pDs, "liaGeraHistLot") = "1", 1, 0)
		chkOpc(2).Value = Val(fCampoLote(pDs, "liaRAISPartcipa"))
		' Sex: "9" not informed (as the readers of the batch take it), "0" male, "1" female.
		chkOpc(1).Value = IIf(fCampoLote(pDs, "liaSexo") = "9", 0, 1)
		If fCampoLote(pDs, "liaSexo") <> "9" Then opOpc(IIf(fCampoLote(pDs, "liaSexo") = "1", 1, 0)).Value = True
		' RAIS commission: 0 none, 1 pure, 2 mixed.
		Select Case Val(fCampoLote(pDs, "liaRAISComissao"))
			Case 1 : opOpc(4).Value = True
			Case 2 : opOpc(5).Value = True
			Case Else : opOpc(6).Value = True
		End Select
	End Sub

	''' <summary>Hands the shared fields of the screen to pLote (an oLoteInfoAdm or
	''' oLoteInfoAdmESocial whose key is already read).</summary>
	Friend Sub sGravaCamposLote(ByVal pLote As Object, ByVal txCampo As VB6ControlArray(Of VB6TextBox), ByVal txeCampo As VB6ControlArray(Of VB6MaskEdBox), ByVal chkOpc As VB6ControlArray(Of VB6CheckBox), ByVal opOpc As VB6ControlArray(Of VB6OptionButton))
		With pLote
			.DenomLote = txCampo(1).Text
			.CodEmpresa = txCampo(2).Text
			.NroFilial = Val(txCampo(3).Text)
			.GeraHistLot = CStr(chkOpc(0).Value)
			.TipoPessoa = txCampo(5).Text
			.EstadoCivil = txCampo(6).Text
			.Nacionalidade = txCampo(7).Text
			.GrauInstrucao = txCampo(8).Text
			.EndRua = txCampo(9).Text
			.EndNumero = txCampo(10).Text
			.EndComplem = txCampo(11).Text
			.EndBairro = txCampo(12).Text
			.EndCidade = txCampo(13).Text
			.EndEstado = txCampo(14).Text
			.EndCEP = CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(0))
			.TipoContrato = txCampo(15).Text
			.MotivoContrato = txCampo(16).Text
			.TipoSalario = txCampo(17).Text
			.CodRecebimento = txCampo(18).Text
			.CodGRPS = Val(txCampo(19).Text)
			.CodMaoObra = txCampo(20).Text
			.CodBancoPgto = txCampo(21).Text
			.CategTrab = txCampo(22).Text
			.ClasseContrib = txCampo(23).Text
			.Ocorrencia = txCampo(24).Text
			.CodSindicato = txCampo(25).Text
			.CodHorario = txCampo(26).Text
			.DiasVlTransp = Val(txCampo(27).Text)
			.CodCargo = txCampo(28).Text
			.ValorSalario = CDbl(txCampo(33).Text)
			.MotivoHistSalario = txCampo(34).Text
			.RAISTpAdmissao = txCampo(35).Text
			.RAISTpSalario = txCampo(36).Text
			.RAISTpVinculo = txCampo(37).Text
			.RacaCor = txCampo(38).Text
			.FGTSTpAdmissao = txCampo(39).Text
			.FGTSCodBanco = txCampo(40).Text
			.CAGEDTpAdmissao = txCampo(41).Text
			.NroPontosBeneficio = Val(txCampo(42).Text)
			.DtInicioContrato = fDataTelaLote(txeCampo(1))
			.DtTerminoContrato = fDataTelaLote(txeCampo(2))
			.RAISPartcipa = chkOpc(2).Value
			If chkOpc(1).Value = 0 Then
				.Sexo = "9"
			Else
				.Sexo = IIf(opOpc(1).Value, "1", "0")
			End If
			.RAISComissao = IIf(opOpc(4).Value, 1, IIf(opOpc(5).Value, 2, 0))
		End With
	End Sub

End Module
