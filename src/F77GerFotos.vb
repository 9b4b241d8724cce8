' Lets a user filter the collaborators of the logged-in company, list them in Grid1 with an icon
' showing whether they have a row in PESSOA_FOTO1, and view, import, capture, export or delete
' that photo. ExecSelec turns the filter controls into a marker-style query that
' CR77Lib.oSQL.CR_Traduz converts before it runs on the login connection. Selecting a grid row
' passes its hidden person code (column 2) into mCodPessoa, and CR_BuscaFoto, CR_InsereFoto and
' CR_RemoveFoto then act on that person through goCnx. goCnx exists only after CR_iStrConexao is
' set and oCR_Inicializa succeeds, and CR_InsereFoto and CR_BuscaFoto also stop early unless
' CR_iDirTemp was given. Webcam captures take a separate path through AddFoto, while the other
' photo routines report failures in mCodErro and mMsgErro instead of raising them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary
Partial Friend Class F77GerFotos
	Inherits VB6.VB6Form

    ''' <summary>
    ''' Shared file dialog: CR_InsereFoto opens it in open mode (Action 1) and cmdSalvaImg_Click in
    ''' save mode (Action 2); both set CancelError, so a cancel arrives as an error in their
    ''' handlers.
    ''' </summary>
    Private oCmDialog As New VB6.VB6CommonDialog
    ''' <summary>
    ''' ExecSelec stores its start time here as "HH:MM:SS", then appends " - " and the end time;
    ''' dDataIniCons keeps the start time for the elapsed-time sum and dDataFimCons receives that
    ''' elapsed time.
    ''' </summary>
    Private sTexto As String = ""
    Private dDataFimCons As String = ""
    Private dDataIniCons As String = ""
	Private oMte As New oMatrExterna
	''' <summary>
	''' Recordset for the grid listing; ExecSelec opens it, walks it once and always closes and
	''' releases it at UnLoadFilter.
	''' </summary>
	Private dset As ADODB.Recordset
    Private dsetaux As ADODB.Recordset
	Private lsCodAgrupMat As String = ""
	Private iCondicao As Short
	Private ArqMsg As Short
    Private FlagErro As Boolean
    Private lNroMatric As Integer
	Private sNomeColab As String = ""
	Private sMens As String = ""
    ''' <summary>
    ''' When greater than zero, ExecSelec restricts the listing to this person and shows a photo
    ''' afterwards; CodPessoaFt and CRMATR1_Resposta set it, cmdInicialFiltros and a failed CRMATR1
    ''' answer reset it to 0.
    ''' </summary>
    Private lCodPessoa As Integer
    ''' <summary>
    ''' Company chosen in picklist 1; picklists 2, 11, 12 and 13 use it to filter their tables.
    ''' </summary>
    Private vrCodEmpresa As String = ""
    ''' <summary>
    ''' Movement codes chosen in picklists 3 and 4; PL1_Change passes each one to
    ''' CR_fGetCodLegalTransf as soon as it is picked.
    ''' </summary>
    Private vrMovOrigem As String = ""
    Private vrMovDestino As String = ""
	Private vrNroRegistroAnt As Integer
    Private lsUsrPrivInd As String = ""
    Private CgcFormat As String = ""
    Private CgcMask As String = ""
    Private CEIFormat As String = ""
    Private CeiMask As String = ""
    ''' <summary>
    ''' Filled by fSelCargo and fSelLotacao with selected codes from index 1 upward; index 0 is left
    ''' empty.
    ''' </summary>
    Private vCargo() As String
    Private vLotacao() As String
    ''' <summary>
    ''' ExecSelec sets 1 when CRMATR1 holds no person (CR_oCodPessoa = 0) and 2 otherwise;
    ''' CRMATR1_Resposta also sets 2.
    ''' </summary>
    Private iTipoTransferencia As Short
	Private NvCodEspAgrupMatr As String = ""
    Private sLotVincGPS As String = ""

    'VARIAVEIS LOCAIS PARA TRATAMENTO DE VARIAVEIS PUBLICAS
    'DO COMPONENTE

    Private goCnx As ADODB.Connection
    ''' <summary>
    ''' These fields only receive values through the write-only CR_i* properties.
    ''' </summary>
    Private mBDClasse As Short
    ''' <summary>
    ''' Person the photo routines act on; CR_InsereFoto and CR_BuscaFoto reject values below 1 with
    ''' code 1034. Grid1_SelChange and cmdAdiciona_Click load it from the grid's hidden column 2.
    ''' </summary>
    Private mCodPessoa As Integer
    Private mStrConexao As String = ""
    ''' <summary>
    ''' Folder where CR_InsereFoto writes its intermediate x.jpg; a trailing backslash is added when
    ''' missing, so "C:\tmp" becomes "C:\tmp\".
    ''' </summary>
    Private mTmpPath As String = ""

    'VARIAVES LOCAIS PARA TRATAMENTO DE VARIAVEIS REFERENTES
    'AO TRATAMENTO DE ERROS

    Public mCodErro As Integer
    ''' <summary>
    ''' mCodErro, mMsgErro and mTipoErro are cleared at the start of CR_InsereFoto and CR_BuscaFoto
    ''' and filled by their handlers; callers read them through CR_oCodErro, CR_oMsgErro and
    ''' CR_oTipoErro.
    ''' </summary>
    Private mMsgErro As String = ""
    ''' <summary>
    ''' crNaoTipado after a reset; crSistema when a runtime error was caught.
    ''' </summary>
    Public mTipoErro As CRLib80.crEnumTipoErro

    'VARIAVES LOCAIS PARA TRATAMENTO DE VARIAVEIS PRIVADAS
    'NO COMPONENTE

    Private mDrive As String = ""
    ''' <summary>
    ''' True only after oCR_Inicializa opened goCnx; CR_InsereFoto and CR_BuscaFoto test it first
    ''' and return -1 with code 1005 when it is False.
    ''' </summary>
    Private mInicializado As Boolean

#Region "valores do colaborador"

    ''' <summary>
    ''' Branch number used by ExecSelec; set from cbFilial's ItemData or from the person picked in
    ''' CRMATR1.
    ''' </summary>
    Private F_NroFilial As Short

    Private F_TipoPessoa As String = ""
    ''' <summary>
    ''' Grouping code that ExecSelec requires in mteCodAgrupMatr; cbTpPes_Click and CRMATR1_Resposta
    ''' supply it.
    ''' </summary>
    Private F_CodAgrupMatr As String = ""

    ''' <summary>
    ''' CRMATR1_Resposta forces this to the reduced cadastro value when the person is a legal
    ''' entity.
    ''' </summary>
    Private F_PesFisCadastro As Short

    Private F_CodPessoa As Integer
    Private F_Matricula As Integer
    Private F_NomePessoa As String = ""

    'Variavel intenra para determinar se a tabela tem o cadastro de física e jurídica juntos
    Private F_PesFisJur As Short


#End Region

    ''' <summary>
    ''' GDI+ flat-API and ole32 declarations; handles and string pointers are passed as Integer, and
    ''' the GUID, EncoderParameters and GdiplusStartupInput structures at the end of the class match
    ''' their by-reference arguments.
    ''' </summary>
    Private Declare Function GdiplusStartup Lib "GDIPlus" (ByRef token As Integer, ByRef inputbuf As GdiplusStartupInput, Optional ByVal outputbuf As Integer = 0) As Integer
    Private Declare Function GdiplusShutdown Lib "GDIPlus" (ByVal token As Integer) As Integer
    Private Declare Function GdipCreateBitmapFromHBITMAP Lib "GDIPlus" (ByVal hbm As Integer, ByVal hpal As Integer, ByRef Bitmap As Integer) As Integer
    Private Declare Function GdipDisposeImage Lib "GDIPlus" (ByVal Image As Integer) As Integer
    Private Declare Function GdipSaveImageToFile Lib "GDIPlus" (ByVal Image As Integer, ByVal filename As Integer, ByRef clsidEncoder As GUID, ByRef encoderParams As EncoderParameters) As Integer
    Private Declare Function CLSIDFromString Lib "ole32" (ByVal str As Integer, ByRef id As GUID) As Integer

    ''' <summary>
    ''' Inputs for the photo routines; CR_iStrConexao must be set before oCR_Inicializa, and
    ''' CR_iDirTemp and CR_iCodPessoa before CR_InsereFoto or CR_BuscaFoto.
    ''' </summary>
    Public WriteOnly Property CR_iCodPessoa() As Integer
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property

    Public WriteOnly Property CR_iDirTemp() As String
        Set(ByVal Value As String)
            mTmpPath = Value
        End Set
    End Property

    Public WriteOnly Property CR_iBDClasse() As Short
        Set(ByVal Value As Short)
            mBDClasse = Value
        End Set
    End Property

    Public WriteOnly Property CR_iStrConexao() As String
        Set(ByVal Value As String)
            mStrConexao = Value
        End Set
    End Property

    ''' <summary>
    ''' Outputs filled by the photo routines after each call.
    ''' </summary>
    Public ReadOnly Property CR_oCodErro() As Integer
        Get
            Return mCodErro
        End Get
    End Property

    Public ReadOnly Property CR_oMsgErro() As String
        Get
            Return mMsgErro
        End Get
    End Property

    Public ReadOnly Property CR_oTipoErro() As CRLib80.crEnumTipoErro
        Get
            Return mTipoErro
        End Get
    End Property

	''' <summary>
	''' Passing Nothing to LoadPicture6 gives an empty picture, which blanks the displayed photo.
	''' </summary>
	Public Sub CR_LimpaFoto()
		picFtJpg.Picture = VB6.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
	End Sub

	''' <summary>
	''' Returns pNroRegistro when some non-candidate person of company pCodEmp already holds that
	''' registration number, 0 when none does or the stored value is NULL, and -1 on a database
	''' error. The branch filter applies only when pTipo is 2, so any other pTipo checks the whole
	''' company.
	''' </summary>
	Private Function lfGetNroRegistro(ByVal pCodEmp As String, ByVal pFilial As Short, ByVal pTipo As Short, ByVal pNroRegistro As Integer) As Integer
		'Funcao que retorna último nro de registro
		'Recebe como parâmetro
		'pCodEmp= código da empresa
		'pFilial= código da filial
		'pNroRegistro = Número de Registro do Colaborador
		
		Dim sSql As String = ""
        Dim oDs As ADODB.Recordset
		On Error GoTo Err_Proc
		
		' Starts at -1 so any exit before a value is assigned reports failure.
		lfGetNroRegistro = - 1
		
		sSql = "SELECT pffNroRegistro FROM MATRICULA_EXTERNA,PESSOA_FIS_FUNC"
		' Apostrophes are doubled to keep the company code inside its quoted literal, so A'B is
		' sent as 'A''B'.
		sSql = sSql & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "'"
		If pTipo = 2 Then
			sSql = sSql & " AND mteNroFilial=" & CStr(pFilial)
		End If
        sSql = sSql & " AND mteCandidato <> 1"
		sSql = sSql & " AND mteCodPessoa=pffCodPessoa"
		sSql = sSql & " AND pffNroRegistro = " & CStr(pNroRegistro)
		
		oDs = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
		
		' No joined row means the number is free and the function gives 0.
		If oDs.EOF Then
			lfGetNroRegistro = 0
		Else
			If Not IsDbNull(oDs.Fields("pffNroRegistro").Value) Then
				lfGetNroRegistro = oDs.Fields("pffNroRegistro").Value
			Else
				lfGetNroRegistro = 0
			End If
		End If
		
' Success and Err_Proc both finish here via Resume L1, so the recordset is closed on every path.
L1: 
		If Not oDs Is Nothing Then
			oDs.Close()
		End If
		oDs = Nothing
		Exit Function
		
Err_Proc: 
		lfGetNroRegistro = - 1
		CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Pesquisa Nro. de Registro")
		Resume L1

	End Function
	
	''' <summary>
	''' Gives the highest registration number among the company's non-candidate people plus one,
	''' scoped to pFilial only when pTipo is 2; with a maximum of 41 the result is 42, and -1
	''' signals a database error.
	''' </summary>
	Private Function lfGetProxNrReg(ByVal pCodEmp As String, ByVal pFilial As Short, ByVal pTipo As Short) As Integer
		'Funcao que retorna proximo nro de registro (máximo + 1)
		'Recebe como parâmetro
		'pCodEmp= código da empresa
		'pFilial= código da filial
        
		Dim sSql As String = ""
        Dim oDs As ADODB.Recordset
		On Error GoTo Err_Proc
		
		lfGetProxNrReg = - 1
		
        sSql = "SELECT Max(pffNroRegistro) as M FROM MATRICULA_EXTERNA,PESSOA_FIS_FUNC"
		sSql = sSql & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "'"
		If pTipo = 2 Then
			sSql = sSql & " AND mteNroFilial=" & CStr(pFilial)
		End If
        sSql = sSql & " AND mteCandidato <> 1"
		sSql = sSql & " AND mteCodPessoa=pffCodPessoa"
		
		oDs = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
		
		' MAX returns NULL when no rows match, so both this test and the IsDbNull test fall back
		' to 1 as the first number.
		If oDs.EOF Then
			lfGetProxNrReg = 1
		Else
			' The column is aliased "M" in the query; ADO field names are matched without regard
			' to case, so "m" finds it.
			If IsDbNull(oDs.Fields("m").Value) Then
				lfGetProxNrReg = 1
			Else
				lfGetProxNrReg = CInt(oDs.Fields("m").Value + 1)
			End If
		End If
		
L1: 
		If Not oDs Is Nothing Then
			oDs.Close()
		End If
		oDs = Nothing
		Exit Function
		
Err_Proc: 
		lfGetProxNrReg = - 1
		CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Próximo Nro. de Registro")
		Resume L1
	End Function
	
	''' <summary>
	''' Collects the selected lotação codes into vLotacao(1..n), taking the trimmed text before the
	''' first "-" of each item; for items "001 ... - A" and "005 ... - B" selected it yields "001"
	''' and "005".
	''' </summary>
	Private Function fSelLotacao()
		Dim sImgSit As String
		Dim iInd, i As Short
		Dim bEhCandidato As Short
		
		' iInd is still 0, so this cuts the array down to a single empty element and drops any
		' previous selection.
		ReDim Preserve vLotacao(iInd)
		
		If lstLotac.SelCount > 0 Then
			For i = 0 To lstLotac.ListCount - 1
				If lstLotac.Selected(i) Then
					iInd = iInd + 1
					ReDim Preserve vLotacao(iInd)
					
					' Items must contain "-"; sListaLotacao always writes " - " after the padded
					' code.
					vLotacao(iInd) = Trim(Mid(lstLotac.List(i), 1, InStr(lstLotac.List(i), "-") - 1))
				End If
			Next 
		End If
		
	End Function
	
	''' <summary>
	''' Same as fSelLotacao but for lstCargo into vCargo. The text before "-" is not trimmed, so
	''' codes keep the padding sListaCargo added: "12" comes back as "12" plus seven spaces.
	''' </summary>
	Private Function fSelCargo()
		Dim sImgSit As String
		Dim iInd, i As Short
		Dim bEhCandidato As Short
		
		ReDim Preserve vCargo(iInd)
		
		If lstCargo.SelCount > 0 Then
			For i = 0 To lstCargo.ListCount - 1
				If lstCargo.Selected(i) Then
					iInd = iInd + 1
					ReDim Preserve vCargo(iInd)
					
					' Requires a "-" in the item text, which sListaCargo guarantees.
					vCargo(iInd) = Mid(lstCargo.List(i), 1, InStr(lstCargo.List(i), "-") - 1)
				End If
			Next 
		End If
		
	End Function
	
	
	''' <summary>
	''' Fills lstLotac with the lotações of company CR77Lib.P_EmpLotac in code order. SSTab2_Click
	''' calls it each time tab 1 is chosen, so the list and its selection are rebuilt.
	''' </summary>
	Private Sub sListaLotacao()
		On Error GoTo sListaLotacao_error
		
		Dim rdsCriteria As ADODB.Recordset
		Dim sSql As String
		Dim iRetorno As Short
		
		sSql = "SELECT lotCodlotacao, lotDenominacao FROM LOTACAO"
		
		lstLotac.Clear()
		
		sSql = sSql & " WHERE lotCodEmpresa = '" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
		sSql = sSql & " ORDER BY lotCodLotacao ASC"
		
		rdsCriteria = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
		
		
		Do While Not rdsCriteria.EOF
			' Code padded or cut to 17 characters, then " - " and the name; "A1" becomes "A1" plus
			' 15 spaces, " - ", name. ExecSelec and fSelLotacao split on that "-".
			lstLotac.AddItem(VB.Left(Trim(rdsCriteria.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & rdsCriteria.Fields("lotDenominacao").Value)
			rdsCriteria.MoveNext()
		Loop 
		
L1: 
		If Not rdsCriteria Is Nothing Then
			rdsCriteria.Close()
		End If
		rdsCriteria = Nothing
		
		Exit Sub
sListaLotacao_error: 
		iRetorno = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Lotações")
		' A return of 5 resumes at the statement after the failing one; any other value goes to
		' cleanup.
		If iRetorno = 5 Then
			Resume Next
		End If
		Resume L1
	End Sub
	
	''' <summary>
	''' Fills lstCargo with enabled cargos (Habilitado = 0) of company CR77Lib.P_EmpCargo, called
	''' when tab 2 of SSTab2 is chosen.
	''' </summary>
	Private Sub sListaCargo()
		On Error GoTo sListaCargo_error
		
		Dim rdsCriteria As ADODB.Recordset
		Dim sSql As String
		Dim iRetorno As Short
		
		sSql = "Select CodCargo, Denominacao From CES_CARGO"
		
		lstCargo.Clear()
		
		sSql = sSql & " Where CodEmpresa = '" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND Habilitado=0"
		sSql = sSql & " Order by CodCargo ASC"
		
		rdsCriteria = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
		
		Do While Not rdsCriteria.EOF
			' Codes are padded or cut to 8 characters before " - ", so every item has the same
			' code width.
			lstCargo.AddItem(VB.Left(Trim(rdsCriteria.Fields("CodCargo").Value) & Space(8), 8) & " - " & rdsCriteria.Fields("Denominacao").Value)
			rdsCriteria.MoveNext()
		Loop 
		
L1: 
		If Not rdsCriteria Is Nothing Then
			rdsCriteria.Close()
		End If
		rdsCriteria = Nothing
		
		Exit Sub
		
sListaCargo_error: 
		iRetorno = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Cargos")
		If iRetorno = 5 Then
			Resume Next
		End If
		Resume L1
	End Sub

    Private Sub cbCond_Click() Handles cbCond.Click
        iCondicao = CShort(cbCond.ListIndex)
    End Sub

    ''' <summary>
    ''' ItemData carries the branch number behind the displayed text; ExecSelec filters mteNroFilial
    ''' with it.
    ''' </summary>
    Private Sub cbFilial_Click() Handles cbFilial.Click
        F_NroFilial = cbFilial.ItemData(cbFilial.ListIndex)
    End Sub

    ''' <summary>
    ''' Item text is read as "code-description": the part before the first "-" becomes F_TipoPessoa,
    ''' and text without "-" makes the Left call fail.
    ''' </summary>
    Private Sub cbTpPes_Click() Handles cbTpPes.Click

        Dim sX As String
        Dim sCod As Short
        Dim iResp As Short

        sX = cbTpPes.Text

        sCod = InStr(sX, "-")

        sX = VB.Left(sX, sCod - 1)

        F_TipoPessoa = sX

        ' Looks up the registration grouping for the chosen person type, passing F_CodAgrupMatr,
        ' which ExecSelec later uses as a filter.
        iResp = CR77Lib.oFAD.CR_fGetAgrupMatricula(F_TipoPessoa, F_CodAgrupMatr)

        F_PesFisCadastro = CR77Lib.oModObj.CR_fGetCadNorRed(F_TipoPessoa)

    End Sub

    '_______________________________________________________________________________________

    '    EVENTO DO CONTROLLER PARA INSERSAO DE FOTO PARA UMA PESSOA
    '_______________________________________________________________________________________

    Function CR_InsereFoto() As Short
        ' CR_InsereFoto lets the user pick an image file, fits it into picFtJpg, re-encodes that
        ' picture as JPEG into mTmpPath\x.jpg, and stores those bytes as the person's only
        ' PESSOA_FOTO1 row. The stored bytes are the resized re-encoding, not the original file.
        ' Returns 0 on success and -1 on any other outcome, including a cancelled dialog.
        Dim lQtdeBytes As Integer
        Dim sSql As String
        Dim byFoto_A() As Byte
        Dim oDs As ADODB.Recordset
        Dim oPar1 As ADODB.Parameter
        Dim oPar2 As ADODB.Parameter

		On Error GoTo ErrorHandler

        ' -1 is kept by every early exit; only a completed insert sets 0.
        CR_InsereFoto = -1

        mCodErro = 0
        mMsgErro = ""
        mTipoErro = CRLib80.crEnumTipoErro.crNaoTipado

		'VERIFICA SE FOI INICIALIZADA
        If (Not mInicializado) Then
            mCodErro = 1005
            GoTo ExitFunction
        End If

		'VERIFICA SE PARAMETROS INFORMADOS EH VALIDO
        If (mCodPessoa < 1) Then
            mCodErro = 1034
            GoTo ExitFunction
        End If

        If Trim(mTmpPath) = "" Then
            mCodErro = 1036
            GoTo ExitFunction
        End If

		'PROCESSA INCLUSAO DA FOTO DE UMA PESSOA

        If VB.Right(mTmpPath, 1) <> "\" Then mTmpPath = mTmpPath & "\"

		' MOSTRA CAIXA DE DIALOGO QUE EXIBE OS ARQUIVOS A SEREM IMPORTADOS PARA FOTOS
        oCmDialog.CancelError = True

        oCmDialog.Filter = "Arquivos de Imagem (*.bmp;*.gif;*.jpg;*.jpeg)|*.bmp;*.gif;*.jpg;*.jpeg"

        oCmDialog.InitDir = CR77LibLogin.HSIS.DiretorioTemp

        ' Action 1 shows the open dialog; cancelling raises error 32755, which the handler turns
        ' into -1 without recording an error.
        oCmDialog.Action = 1

        ' An empty FileName also ends with -1 and no error code.
        If VB6.VB6Methods.Len6(oCmDialog.FileName) <> 0 Then

            ' Lets pending window messages run once the dialog has closed and before the picture
            ' loads.
            VB6.VB6Methods.DoEvents6()
            picIMG.Picture = VB6.VB6Methods.LoadPicture6(oCmDialog.FileName, Nothing, Nothing, Nothing, Nothing)
            ' Copies picIMG's picture into picFtJpg scaled to picIMG's width and height, so
            ' picFtJpg.Image holds the displayed size.
            picFtJpg.PaintPicture(picIMG.Picture, 0, 0, picIMG.Width, picIMG.Height, 0, 0, -1, -1, VB6.VBRUN.DrawModeConstants.vbCopyPen)
            ' SaveJPG returns 1 on any encoding failure; the function then leaves with -1 and
            ' mCodErro still 0.
            If SaveJPG(picFtJpg.Image, mTmpPath & "x.jpg") <> 0 Then GoTo ExitFunction

            MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
            ' Opening fails if x.jpg is missing; the error reaches ErrorHandler and is recorded as
            ' a system error.
            Dim myFile As New IO.FileStream(mTmpPath & "x.jpg", IO.FileMode.Open)
            lQtdeBytes = CInt((myFile.Length))
            ' VB arrays are declared by upper bound, so this holds lQtdeBytes elements. For a
            ' 5000-byte file the indexes run 0..4999, all filled by Read.
            ReDim byFoto_A(lQtdeBytes - 1)

            ReDim byFoto_A(lQtdeBytes - 1)

            ' A single Read fills the array from the start of the file.
            myFile.Read(byFoto_A, 0, lQtdeBytes)
            myFile.Close()

            VB6.VB6Methods.DoEvents6()
            Dim oCmd As New ADODB.CommandClass

			'REMOVE FOTO ANTERIOR (SE EXISTIR)
            oCmd.CommandText = "DELETE FROM PESSOA_FOTO1 WHERE pesCodPessoa= " & mCodPessoa
            ' The photo is written on goCnx, the connection opened by oCR_Inicializa, not on the
            ' login connection used for the listing.
            oCmd.ActiveConnection = goCnx
            oCmd.Execute()

			'INSERE NOVA FOTO PARA A PESSOA
            oCmd.CommandText = "INSERT INTO PESSOA_FOTO1 (pesCodPessoa,pesFoto) VALUES(?,?)"
            oCmd.CommandType = ADODB.CommandTypeEnum.adCmdText

            'CRIA OS PARAMETROS DA QUERY
            oPar1 = oCmd.CreateParameter("Pessoa", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0)
            ' The "?" markers are bound by position in Append order, so the person parameter must
            ' be appended before the photo.
            oPar1.Value = mCodPessoa
            oCmd.Parameters.Append(oPar1)

            ' The declared size must cover the data; a 5000-byte JPEG gives a size of 5100, and
            ' AppendChunk loads the bytes.
            oPar2 = oCmd.CreateParameter("Foto", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, lQtdeBytes + 100)
            oPar2.AppendChunk(byFoto_A)
            oCmd.Parameters.Append(oPar2)

            oCmd.Execute()

            picFtJpg.Visible = True
            CR_InsereFoto = 0

        End If

    ' Every path, including both error paths, ends here so the hourglass is always reset.
    ExitFunction:
        oPar1 = Nothing
        oPar2 = Nothing

        MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Function

	ErrorHandler: 
        ' 32755 is the cancel error of the common dialog with CancelError set; it ends quietly
        ' with -1.
        If Err.Number = 32755 Then
            CR_InsereFoto = -1
            Resume ExitFunction
        End If
        ' Any other runtime error is reported as a system error with its number and text.
        CR_InsereFoto = -1
        mCodErro = Err.Number
        mMsgErro = Err.Description
        mTipoErro = CRLib80.crEnumTipoErro.crSistema
        Resume ExitFunction
    End Function

    ''' <summary>
    ''' Adds a photo for the selected grid row from an image file; requires the include privilege on
    ''' photos. Errors in this handler are skipped and execution goes on with the next statement.
    ''' </summary>
    Private Sub cmdAdiciona_Click() Handles cmdAdiciona.Click

		On Error Resume Next

        Dim iResp As Short
        Dim iLin As Short

        If Not CR77Lib.CR_f76ChecaUsrPriv(CR77Lib.I_PrivFoto, CRSegMgr80.crEnumPrivilegios.I_Incluir, 0) Then Exit Sub

        ' An empty column 1 means the current row holds no collaborator, only padding rows from
        ' MontaGrid.
        If Grid1.TextMatrix(Grid1.Row, 1) = "" Then

            CR77Lib.oErr.CR_Msg(289, MsgBoxStyle.Information, "Crítica")

        Else

            ' Column 2 is the hidden person code written by ExecSelec; assigning it sets
            ' mCodPessoa for CR_InsereFoto.
            CR_iCodPessoa = CInt(Grid1.TextMatrix(Grid1.RowSel, 2))

            iResp = CR_InsereFoto()

            ' -1 covers cancel, validation failures and errors alike; the grid is left unchanged.
            If iResp = -1 Then Exit Sub

            iLin = Grid1.Row
            Grid1.Visible = False
            Grid1.Row = iLin
            ' CellPicture acts on the current cell, so the row and column 0 must be selected
            ' first.
            Grid1.Col = 0
            Grid1.ColAlignment(0) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            Grid1.CellPicture = picOk.Picture

            Grid1.Visible = True
            Grid1.Row = iLin

            ' Goes through Grid1_SelChange, which reloads the just-stored photo from the database
            ' into picFtJpg.
            Grid1_Click()

            Grid1.Col = 0
            Grid1.ColSel = Grid1.Cols - 1

        End If

    End Sub

    Private Sub cmdDesmCrgTodos_Click() Handles cmdDesmCrgTodos.Click
        Dim vi As Short
        For vi = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(vi) = False
        Next
    End Sub

    Private Sub cmdDesmLotacTodos_Click() Handles cmdDesmLotacTodos.Click
        Dim vi As Short
        For vi = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(vi) = False
        Next
    End Sub

    ''' <summary>
    ''' Builds the listing query from the filter controls, runs it and fills Grid1 with one row per
    ''' collaborator: the photo icon in column 0, "number - name - (status)" in column 1 and the
    ''' person code in hidden column 2. Ends by showing a photo when a single person was requested
    ''' and recording the query time.
    ''' </summary>
    Private Sub ExecSelec()
        On Error GoTo ExecSelec_error

        Dim i As Short
        Dim iResp As Short
        Dim sWhere As String = ""
        Dim sSql As String = ""
        Dim vDado As String

        ' Any non-empty date must parse; otherwise message 22 is shown, focus goes back to the
        ' field and nothing is queried.
        If Me.txeDataAdmissao.Text <> "" Then
            If Not VB6.VB6Methods.IsDate6(Me.txeDataAdmissao.FormattedText) Then
                iResp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Information, "Crítica")
                Me.txeDataAdmissao.SetFocus()
                Exit Sub
            End If
        End If

        If Me.txeDataRescisao.Text <> "" Then
            If Not VB6.VB6Methods.IsDate6(Me.txeDataRescisao.FormattedText) Then
                iResp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Information, "Crítica")
                Me.txeDataRescisao.SetFocus()
                Exit Sub
            End If
        End If

        ' The nested joins need one parenthesis pair per join; the LEFT JOIN keeps people without
        ' a photo, whose pesCodPessoa comes back NULL.
        sWhere = " FROM "
        sWhere = sWhere & "("
        sWhere = sWhere & "("
        sWhere = sWhere & "("
        sWhere = sWhere & "MATRICULA_EXTERNA INNER JOIN PESSOA_FIS_FUNC ON "
        sWhere = sWhere & "MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FIS_FUNC.pffCodPessoa"
        sWhere = sWhere & ") "
        sWhere = sWhere & "INNER JOIN PESSOA_FUNC ON "
        sWhere = sWhere & "PESSOA_FIS_FUNC.pffCodPessoa = PESSOA_FUNC.pfuCodPessoa"
        sWhere = sWhere & ") "
        sWhere = sWhere & "LEFT JOIN PESSOA_FOTO1 ON "
        sWhere = sWhere & "PESSOA_FUNC.pfuCodPessoa = PESSOA_FOTO1.pesCodPessoa"
        sWhere = sWhere & ")"

        sWhere = sWhere & " WHERE "
        ' Values use the marker syntax ($[..], %, @, IN LIST) that CR_Traduz converts into the SQL
        ' actually run.
        sWhere = sWhere & "mteCodEmpresa = $[" & CR77LibLogin.HSIS.CodEmpresa & "]"
        sWhere = sWhere & " AND "
        sWhere = sWhere & "mteNroFilial = %" & CStr(F_NroFilial)
        sWhere = sWhere & " AND "
        sWhere = sWhere & "mteCodAgrupMatr = $[" & F_CodAgrupMatr & "]"

        'TIPO DE CONTRATO
        If Trim(txTpContr.Text) <> "" Then
            ' The contract type is only tested for blankness after trimming; the untrimmed text is
            ' what goes into the filter.
            sWhere = sWhere & " AND pfuTipoContrato = $[" & txTpContr.Text & "]"
        End If

        'ADMISSAO
        If txeDataAdmissao.Text <> "" Then
            sWhere = sWhere & " AND pfuDtInicioContrato "

            ' cbCond index maps to the operator: 0 "=", 1 ">", 2 "<", 3 ">=", 4 "<=", 5 "<>". The
            ' index must be in 0..5 for a complete condition; cmdInicialFiltros sets it to 0.
            Select Case cbCond.ListIndex
                Case 0 : sWhere = sWhere & " = "
                Case 1 : sWhere = sWhere & " > "
                Case 2 : sWhere = sWhere & " < "
                Case 3 : sWhere = sWhere & " >= "
                Case 4 : sWhere = sWhere & " <= "
                Case 5 : sWhere = sWhere & " <> "
            End Select

            ' FormattedText carries the masked date as typed, e.g. an admission date with index 3
            ' gives "pfuDtInicioContrato >= @" and that text.
            sWhere = sWhere & "@" & Me.txeDataAdmissao.FormattedText

        End If

        'RESCISAO
        If txeDataRescisao.Text <> "" Then
            sWhere = sWhere & " AND pffDtRescisao "

            ' Same operator mapping as admission, driven by cbCondRS.
            Select Case cbCondRS.ListIndex
                Case 0 : sWhere = sWhere & " = "
                Case 1 : sWhere = sWhere & " > "
                Case 2 : sWhere = sWhere & " < "
                Case 3 : sWhere = sWhere & " >= "
                Case 4 : sWhere = sWhere & " <= "
                Case 5 : sWhere = sWhere & " <> "
            End Select

            sWhere = sWhere & "@" & Me.txeDataRescisao.FormattedText
        End If


        'LOTACAO
        If lstLotac.SelCount > 0 And Not lstLotac.ListCount = lstLotac.SelCount Then
            sWhere = sWhere & " AND "
            sWhere = sWhere & "PESSOA_FUNC.pfuCodLotacao IN LIST "
            sWhere = sWhere & "("

            For i = 0 To lstLotac.ListCount - 1
                If lstLotac.Selected(i) Then
                    sWhere = sWhere & "$[" & Trim(Mid(lstLotac.List(i), 1, InStr(lstLotac.List(i), "-") - 1)) & "],"
                End If
            Next

            ' Drops the comma left after the last code.
            sWhere = VB.Left(sWhere, VB6.VB6Methods.Len6(sWhere) - 1)
            sWhere = sWhere & ")"

        End If

        'CARGO
        If lstCargo.SelCount > 0 And Not lstCargo.ListCount = lstCargo.SelCount Then
            sWhere = sWhere & " AND "
            sWhere = sWhere & "PESSOA_FIS_FUNC.pffCodCargo IN LIST "
            sWhere = sWhere & "("

            For i = 0 To lstCargo.ListCount - 1
                If lstCargo.Selected(i) Then
                    ' Codes are trimmed here, unlike in fSelCargo.
                    sWhere = sWhere & "$[" & Trim(Mid(lstCargo.List(i), 1, InStr(lstCargo.List(i), "-") - 1)) & "],"
                End If
            Next

            sWhere = VB.Left(sWhere, VB6.VB6Methods.Len6(sWhere) - 1)
            sWhere = sWhere & ")"

        End If

        ' Without a rescission-date filter and with the checkbox cleared, people whose last
        ' situation is 3 (shown as "(Desligado)" in the grid) are excluded.
        If Me.txeDataRescisao.Text = "" Then
            If chkDesligados.Value = VB6.VBRUN.CheckBoxConstants.vbUnchecked Then
                sWhere = sWhere & " AND mteUltSituacao <> $[3]"
            End If
        End If

        ' Only rows with mteCandidato 0 are listed; lfGetNroRegistro and lfGetProxNrReg use <> 1
        ' instead.
        sWhere = sWhere & " AND mteCandidato" & " = %0"

        ' A person chosen through CRMATR1 or CodPessoaFt narrows the listing to that single
        ' collaborator.
        If lCodPessoa > 0 Then
            sWhere = sWhere & " AND mteCodPessoa = %" & CStr(lCodPessoa)
        End If

        ' MONTA QUERY FINAL COM CRITERIOS DE PESQUISA NO FROM E WHERE 

        sSql = "SELECT mteCodPessoa, mteNroMatrExterno, mteNomeExtenso, mteUltSituacao , pesCodPessoa"

        sSql = sSql & sWhere

        ' Option 0 sorts by name; any other option sorts by the external registration number.
        If opOrdem(0).Value Then
            sSql = sSql & " ORDER BY mteNomeExtenso ASC"
        Else
            sSql = sSql & " ORDER BY mteNroMatrExterno ASC"
        End If

        With CR77Lib.oSQL
            ' On translation failure error 1013 shows the message with the generated SQL and the
            ' grid is not filled.
            If .CR_Traduz(sSql, False) Then
                ' Runs of six apostrophes in the generated SQL become a quoted single space when
                ' BDClasse is 1 and two apostrophes otherwise.
                sSql = Replace(.CR_SQLGerado, "''''''", If(CR77LibLogin.HSIS.BDClasse = 1, "' '", "''"))
                Me.dset = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
            Else
                iResp = CR77Lib.oErr.CR_ExibeErros(1013, .CR_MsgErro & vbCrLf & .CR_SQLGerado, MsgBoxStyle.Critical, "Sub: ExecSelec", 0)
                GoTo UnLoadFilter
            End If
        End With

        'LIMPAR GRID1
        CR_sLimpaGrid(Grid1)

        'i = A PARTIR DE SEGUNDA LINHA (PRIMEIRA LINHA SERVE PARA O COLABORADOR)
        i = 1

        'SE INTERVALOS OU MATRICULA NAO ESPECIFICADAS, MONTAR GRID COM TODO COLABORADOR
        MontaGrid()

        ' With no rows the grid stays at MontaGrid's empty 33 rows, f77CadBasico.iNenhumColab is
        ' set to 1 and message 289 is shown.
        If dset.EOF Then
            Grid1.Visible = True
            My.Forms.f77CadBasico.iNenhumColab = 1
            iResp = CR77Lib.oErr.CR_Msg(289, MsgBoxStyle.Critical, "Crítica")
            GoTo UnLoadFilter
        End If

		Grid1.TextMatrix(0, 0) = "Com Foto"
        Grid1.TextMatrix(0, 1) = "Colaborador"
        ' Start of the timing used for sTexto and dDataFimCons.
        sTexto = VB6.VB6Methods.Format6(TimeOfDay, "HH:MM:SS", 0, 0)
        dDataIniCons = TimeOfDay

        ' Rows are written from 1 upward because row 0 holds the headers.
        Do While Not dset.EOF

            ' Text and CellPicture act on the current cell, so Row and Col are set before each
            ' write.
            Grid1.Row = i

            Grid1.Col = 2
            Grid1.ColAlignment(0) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            ' Column 2 has width 1 in MontaGrid, so the person code is stored but not visible.
            Grid1.Text = dset.Fields("mteCodPessoa").Value

            Grid1.Col = 0
            Grid1.ColAlignment(0) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom

            ' A non-NULL pesCodPessoa from the LEFT JOIN means a photo row exists and picOk is
            ' shown; otherwise picNOk.
            If Not IsDBNull(dset.Fields("pesCodPessoa").Value) Then
                Grid1.CellPicture = picOk.Picture
            Else
                Grid1.CellPicture = picNOk.Picture
            End If

            Grid1.Col = 1
            ' Status codes 3 to 11 get their own label; any other value, including an empty one,
            ' is labelled "(Ativo)". A "5" gives "number - name  -  (Aux.Doença)".
            vDado = Trim(dset.Fields("mteUltSituacao").Value)

            Select Case vDado
                Case "3"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Desligado)"
                Case "4"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Serv.Militar)"
                Case "5"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Aux.Doença)"
                Case "6"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Acid.Trabalho)"
                Case "7"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Aux.Maternidade)"
                Case "8"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Lic.s/Remun.)"
                Case "9"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Lic.c/Remun.)"
                Case "10"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Atest.Médico Doença)"
                Case "11"
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Atest.Méd. Ac.Trab.)"
                Case Else
                    Grid1.Text = dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Ativo)"
            End Select

            i = i + 1

            ' Keeps one empty row past the last filled one: 40 records fill rows 1..40, leave i at
            ' 41 and grow Rows to 42.
            If i > Grid1.Rows - 1 Then Grid1.Rows = i + 1

            dset.MoveNext()

        Loop

        ' Points at the empty row after the last record, and Grid1_SelChange loads a photo only
        ' when the selected row has a code.
        Grid1.Row = i
        Grid1_SelChange()

		' Blanks the photo area after the refill, so no earlier photo stays visible.
		CR_LimpaFoto()

		'SE GRID NAO ESTIVER PREENCHIDO, INCLUIR MENSAGEM
        If i = 1 Then
            Grid1.Row = 1
            Grid1.Col = 1
            Grid1.Text = "<tabela vazia>"
        End If

        ' CR_BuscaFoto here reads mCodPessoa as last set through CR_iCodPessoa, not lCodPessoa.
        If CRMATR1.CR_oCodPessoa = 0 Then
            Me.iTipoTransferencia = 1
        Else
            Me.iTipoTransferencia = 2
            If lCodPessoa > 0 Then
                Me.CR_BuscaFoto()
            End If
        End If

        sTexto = sTexto & " - " & VB6.VB6Methods.Format6(TimeOfDay, "HH:MM:SS", 0, 0)

        ' Times are turned into day fractions and subtracted; a start of 10:00:05 and end of
        ' 10:00:17 give "00:00:12".
        dDataFimCons = VB6.VB6Methods.Format6(VB6.VB6Support.DateToDouble6(TimeValue(TimeOfDay)) - VB6.VB6Support.DateToDouble6(TimeValue(dDataIniCons)), "hh:mm:ss", 0, 0)

' Reached on success, on early exits and from the error handler, so dset is always closed and
' released.
UnLoadFilter:

        If Not dset Is Nothing Then
            dset.Close()
        End If
        dset = Nothing

        Me.Refresh()

		VisualBasic6_Support.Screen6.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault

		Exit Sub

' A return of 5 resumes after the failing statement; other values go to cleanup.
ExecSelec_error: 
        iResp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: ExecSelec")
        If iResp = 5 Then
            Resume Next
        End If
		Resume UnLoadFilter
		Resume

    End Sub


    ''' <summary>
    ''' Puts every filter back to its initial state, reloads the branch and person-type combos and
    ''' resets the CRMATR1 person selector.
    ''' </summary>
    Private Sub cmdInicialFiltros_Click() Handles cmdInicialFiltros.Click

        Dim vi As Short

        txeDataAdmissao.Text = ""
        txeDataRescisao.Text = ""
        txTpContr.Text = ""

        lCodPessoa = 0

        cbFilial.Clear()
        cbTpPes.Clear()

        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
        CR77Lib.oModObj.CR_sCarregaTpPess(cbTpPes, 4)

        ' Reads the branch number of the item the combo has selected after reloading.
        F_NroFilial = cbFilial.ItemData(cbFilial.ListIndex)

        Me.cbCond.ListIndex = 0
        Me.cbCondRS.ListIndex = 0

        Me.chkDesligados.Value = VB6.VBRUN.CheckBoxConstants.vbUnchecked

        For vi = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(vi) = False
        Next

        For vi = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(vi) = False
        Next

        Me.CRMATR1.CR_Reset()

    End Sub

    ''' <summary>
    ''' Configures picklist PL1 for the filter identified by Index and opens it; the choice comes
    ''' back through PL1_Change with the same index.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)

        Dim sCriterios As String = ""

        MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass

        ' The picklist queries through the login connection and its database class.
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse

        CR77LibLogin.SetaConexao(PL1.DBConexao)

        ' I_Filtro is the default; the cases that set I_Nenhum supply a table and WHERE text in
        ' Sql with Campo1 as code and Campo2 as description, while the others only give a keyword.
        PL1.Tipo = CRPLst80.crEnumTipoPickList.I_Filtro
        PL1.Indice = Index

        Select Case Index
            Case 0
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                '    TIPO DE CONTRATO
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                PL1.Sql = "TIPCONTR"                            ' Montagem do SQL
                PL1.Titulo = "Tipos de Contrato"
            Case 1
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'EMPRESAS
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                PL1.Tipo = CRPLst80.crEnumTipoPickList.I_Nenhum
                PL1.Titulo = "Empresas"
                PL1.Campo1 = "empCodEmpresa"
                PL1.Campo2 = "empRazaoSocial"
                PL1.Sql = "EMPRESA"
                PL1.SqlOrdCod = "ORDER BY empCodEmpresa ASC"
                PL1.SqlOrdAlfa = "ORDER BY empRazaoSocial ASC"
            Case 2
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'FILIAIS
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                PL1.Tipo = CRPLst80.crEnumTipoPickList.I_Nenhum
                PL1.Titulo = "Filiais"
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                ' Branches are limited to the company picked through picklist 1 and to enabled
                ' rows (NULL or 0).
                PL1.Sql = "FILIAL WHERE filCodEmpresa='" & Replace(vrCodEmpresa, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY filNroFilial ASC"
                PL1.SqlOrdAlfa = "ORDER BY filNomeFilial ASC"
            Case 3, 4
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' tipos de movimentação
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                PL1.Tipo = CRPLst80.crEnumTipoPickList.I_Nenhum
                PL1.Titulo = "Tipos de Movimentação"
                PL1.Campo1 = "tpmCodTipMovim"
                PL1.Campo2 = "tpmDenominacao"
                PL1.Sql = "TIPO_MOVIMENTACAO"
                PL1.SqlOrdCod = "ORDER BY tpmCodTipMovim ASC"
                PL1.SqlOrdAlfa = "ORDER BY tpmDenominacao ASC"
            Case 5, 6
                PL1.Titulo = "Cód. Movimentação CAGED"
                PL1.Sql = "MOVCAGED"
            Case 7, 8
                PL1.Titulo = "Cód. Movimentação RAIS"
                PL1.Sql = "MOVRAIS"
            Case 9, 10
                PL1.Titulo = "Cód. Movimentação GFIP - FGTS"
                PL1.Sql = "MOVREMAG"
            Case 11
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' Picklist de Lotação
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                PL1.Tipo = CRPLst80.crEnumTipoPickList.I_Nenhum
                PL1.Titulo = "Lotação"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"
                'codigo da tabela=000->empresa
                If CR77Lib.P_EmpLotac = "000" Then
                    sCriterios = "000"
                Else
                    sCriterios = vrCodEmpresa
                End If
                ' When P_EmpLotac is "000" the lotações of company "000" are offered instead of
                ' those of the chosen company.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(sCriterios, "'", "''") & "' AND lotHabilitado=0"
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
            Case 12
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' Picklist de Turno / Horários
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                PL1.Tipo = CRPLst80.crEnumTipoPickList.I_Nenhum
                PL1.Titulo = "Horários"
                PL1.Campo1 = "CodHorario"
                PL1.Campo2 = "Descricao"


                'codigo da tabela=000->empresa
                If CR77Lib.P_EmpHorar = "000" Then
                    sCriterios = "000"
                Else
                    sCriterios = vrCodEmpresa
                End If

                ' Only code ordering is given for horários; no alphabetical ordering is set.
                PL1.Sql = "RGL_HORARIO" & _
                          " WHERE CodEmpresa='" & Replace(sCriterios, "'", "''") & "'" & _
                          " AND (Habilitado = 0 OR Habilitado Is Null)"

                PL1.SqlOrdCod = "ORDER BY CodHorario ASC"

            Case 13
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' Picklist de GRPS
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                PL1.Tipo = CRPLst80.crEnumTipoPickList.I_Nenhum
                PL1.Titulo = "Cód. GRPS"
                PL1.Campo1 = "grpCodGRPS"
                PL1.Campo2 = "grpDenominacao"
                PL1.Sql = "GPRS WHERE grpCodEmpresa='" & Replace(vrCodEmpresa, "'", "''") & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
                PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
            Case 14
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'SINDICATOS
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                PL1.Tipo = CRPLst80.crEnumTipoPickList.I_Nenhum
                PL1.Titulo = "Sindicatos"
                PL1.Campo1 = "sinCodSindicato"
                PL1.Campo2 = "sinNomeSindicato"
                PL1.Sql = "SINDICATO" & " WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY  sinCodSindicato ASC"
                PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"
        End Select

        ' Opens the picklist; the result arrives later in PL1_Change.
        PL1.Ativa()

    End Sub

    ''' <summary>
    ''' Reruns the listing with the current filters, hiding the grid while it is rebuilt.
    ''' </summary>
    Private Sub cmdReprocessaSelec_Click() Handles cmdReprocessaSelec.Click
        Grid1.Visible = False
        Call ExecSelec()
        Grid1.Visible = True

    End Sub

    Private Sub cmdSelCrgTodos_Click() Handles cmdSelCrgTodos.Click
        Dim vi As Short
        ' The list is hidden while every item is selected and shown again afterwards.
        lstCargo.Visible = False
        For vi = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(vi) = True
        Next
        lstCargo.Visible = True

    End Sub

    Private Sub cmdSelLotacTodos_Click() Handles cmdSelLotacTodos.Click
        Dim vi As Short
        lstLotac.Visible = False
        For vi = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(vi) = True
        Next
        lstLotac.Visible = True
    End Sub

	'***************************************************************************
	'Objetivo: Permite a captura da foto via Webcam, adicionando diretamente para a tabela
    '***************************************************************************
	Private Sub cmdCapta_Click() Handles cmdCapta.Click

		' Errors are skipped and execution goes on with the next statement.
		On Error Resume Next

		' Capturing needs the same include privilege as adding from a file.
		If Not CR77Lib.CR_f76ChecaUsrPriv(CR77Lib.I_PrivFoto, CRSegMgr80.crEnumPrivilegios.I_Incluir, 0) Then Exit Sub

		If Grid1.TextMatrix(Grid1.Row, 1) = "" Then
			CR77Lib.oErr.CR_Msg(289, MsgBoxStyle.Information, "Crítica")
		Else
			' The capture dialog leaves the captured image path in CR77LibWebCam.Diret; only OK
			' loads it and stores it through AddFoto.
			If My.Forms.fCaptaWC.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
				picFtJpg.Picture = VB6.VB6Methods.LoadPicture6(CR77LibWebCam.Diret, Nothing, Nothing, Nothing, Nothing)
				AddFoto()
			End If
		End If
		
	End Sub

	'***************************************************************************
	'Objetivo:
	'    Deletar a foto de uma matrícula do banco de dados
	'***************************************************************************
	Private Sub cmdRemoveFoto_Click() Handles cmdRemoveFoto.Click

        ' Removes the selected person's photo; CR_RemoveFoto uses mCodPessoa, which the last grid
        ' selection set.
        Dim lLinha As Short

        On Error GoTo cmdRemoveFoto_Click_err

        ' Removal needs the delete privilege on photos.
        If Not CR77Lib.CR_f76ChecaUsrPriv(CR77Lib.I_PrivFoto, CRSegMgr80.crEnumPrivilegios.I_Excluir, 0) Then Exit Sub

        If Grid1.TextMatrix(Grid1.Row, 1) = "" Then

            CR77Lib.oErr.CR_Msg(289, MsgBoxStyle.Information, "Crítica")

        Else

            lLinha = Grid1.Row
            ' A nonzero result leaves the grid and buttons as they were.
            If CR_RemoveFoto() <> 0 Then GoTo L1

            Grid1.Visible = False
            Grid1.Row = lLinha
            Grid1.Col = 0
            Grid1.ColAlignment(0) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            ' Marks the row as having no photo, since the stored row is gone.
            Grid1.CellPicture = picNOk.Picture

            Grid1.Visible = True
            Grid1.Row = lLinha
            Grid1.Col = 0
            Grid1.ColSel = Grid1.Cols - 1

            ' With nothing displayed, saving and removing are disabled until CR_BuscaFoto finds a
            ' photo again.
            cmdSalvaImg.Enabled = False
            cmdRemoveFoto.Enabled = False

        End If

L1: 
        MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

cmdRemoveFoto_Click_err: 
        If Err.Number = 32755 Then
            Resume L1
        End If
        mCodErro = Err.Number
        mMsgErro = Err.Description
        mTipoErro = CRLib80.crEnumTipoErro.crSistema
        Resume L1

    End Sub

    ''' <summary>
    ''' Writes the displayed photo to a file the user chooses; the include privilege on photos is
    ''' required.
    ''' </summary>
    Private Sub cmdSalvaImg_Click() Handles cmdSalvaImg.Click
		On Error GoTo cmdSalvaImg_Click_Err

        If Not CR77Lib.CR_f76ChecaUsrPriv(CR77Lib.I_PrivFoto, CRSegMgr80.crEnumPrivilegios.I_Incluir, 0) Then Exit Sub

        oCmDialog.FileName = ""

        oCmDialog.CancelError = True

        oCmDialog.Filter = "Jpeg (*.jpg)|*.jpg|Bitmap (*.bmp)|*.bmp|GIF (*.gif)|*.gif"

        oCmDialog.InitDir = CR77LibLogin.HSIS.DiretorioTemp

        ' Action 2 shows the save dialog; a cancel raises 32755 and ends at L1 with no error
        ' recorded.
        oCmDialog.Action = 2

        If VB6.VB6Methods.Len6(oCmDialog.FileName) = 0 Then Exit Sub

        Dim iResp As Short

        ' SaveJPG always writes JPEG data at quality 100, whichever filter or extension was
        ' chosen.
        iResp = SaveJPG(picFtJpg.Image, oCmDialog.FileName, 100)

        ' Success is announced; when SaveJPG returns 1 nothing is shown.
        If iResp = 0 Then
            VB6.VB6Methods.MsgBox6("Arquivo Salvo com sucesso!", MsgBoxStyle.Information, "Aviso")
        End If

L1: 
        MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

cmdSalvaImg_Click_Err: 
        If Err.Number = 32755 Then
            Resume L1
        End If
        mCodErro = Err.Number
        mMsgErro = Err.Description
        mTipoErro = CRLib80.crEnumTipoErro.crSistema
        Resume L1
    End Sub

    ''' <summary>
    ''' Shows the error raised by the person selector and resets it so a new choice can be made.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim iResp As Short
        iResp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, Onde, Tipo)
		Me.CRMATR1.CR_Reset()
	End Sub
	
	''' <summary>
	''' Receives the person selector's result: on success it copies the person's data and relists
	''' only that person, otherwise it clears the selection and shows an empty grid.
	''' </summary>
	Public Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		If Status Then
			
			F_CodPessoa = Me.CRMATR1.CR_oCodPessoa
			F_Matricula = Me.CRMATR1.CR_oMatricula
			F_NomePessoa = Me.CRMATR1.CR_oNomePessoa
			F_NroFilial = Me.CRMATR1.CR_oNroFilial
			Me.F_CodAgrupMatr = Me.CRMATR1.CR_oCodAgrupMatr
			F_TipoPessoa = Me.CRMATR1.CR_oTpPessoaCodigo
			F_PesFisJur = Me.CRMATR1.CR_oTpPessoaFisica
			F_PesFisCadastro = Me.CRMATR1.CR_oTpPessoaCadastro
			
			' Legal entities are always treated as reduced cadastro, whatever the selector
			' reported.
			If F_PesFisJur = CRTPes80.crEnumPessoa.I_Pessoa_Juridica Then
				F_PesFisCadastro = CRTPes80.crEnumCadastro.I_Cadastro_Reduzido
			End If
			
			Grid1.Clear()
			
			Grid1.Visible = False
			Grid1.Visible = True
			iTipoTransferencia = 2
			
			' Setting lCodPessoa before ExecSelec makes the query return only this person.
			lCodPessoa = CRMATR1.CR_oCodPessoa
            
			Call ExecSelec()
            
			' Row 1 is the person's row; Grid1_Click then loads the photo.
			If lCodPessoa > 0 Then
				Grid1.Row = 1
				Grid1.Col = 0
				Grid1.ColSel = Grid1.Cols - 1
				Call Grid1_Click()
			End If
		Else
			Grid1.Clear()
			
			Grid1.Visible = False
			Grid1.Visible = True
			' -1 marks that no person is selected.
			F_CodPessoa = - 1
            F_Matricula = - 1
            picFtJpg.Picture = VB6.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
			lCodPessoa = 0
			Call MontaGrid()
			Grid1.Visible = False
			Grid1.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' Toolbar handler; only the "SAI" button does something, closing the form.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VB6.VB6Button) Handles CRTBAR1.Clicado
		Dim iResp As Short
		On Error GoTo CRTBAR1_Clicado_Error
		
		Select Case Button.Key
			Case "SAI"
                '************************************************************
                ' ENCERRAMENTO CONTROLADO DA TAREFA
                '************************************************************
                VB6.VB6Methods.Unload6(Me)
                Exit Sub
		End Select
        
L1: 
        MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
CRTBAR1_Clicado_Error: 
        iResp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
		Resume L1
	End Sub
	
	''' <summary>
	''' Sets up Grid1 with 33 rows and three columns: 800-twip icon column, description column
	''' filling the rest, and a 1-twip column that hides the person code.
	''' </summary>
	Private Sub MontaGrid()
		
        With Me.Grid1
            .Cols = 3
            .Rows = 33
			.FixedAlignment(0) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(1) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColAlignment(1) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter
			.ColWidth(0) = 800
			.ColWidth(1) = .Width - 1200
			.ColWidth(2) = 1
			.Row = 0
			.Col = 0
			.Text = "Com Foto"
			.Col = 1
			.Text = "Colaborador"
		End With
		
	End Sub
	
	'EVENTO RESPONSAVEL PELA MONTAGEM DE GRID
	Private Sub MontaGridReserva()
        ' Same layout as MontaGrid for GridR, but the row count follows the grid's height.
        With Me.GridR
            .Cols = 3
            ' One row per 230 twips of height; a height of 4600 gives 20 rows.
            .Rows = .Height / 230
			.FixedAlignment(0) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(1) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColAlignment(1) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter
			.ColWidth(0) = 800
			.ColWidth(1) = .Width - 1200
			.ColWidth(2) = 1
			.Row = 0
			.Col = 0
			.Text = "Com Foto"
			.Col = 1
			.Text = "Colaborador"
		End With
	End Sub
	
	''' <summary>
	''' Empties a grid while keeping its header row: cutting Rows to 1 drops every data row and
	''' raising it to 33 adds blank ones. Errors are skipped.
	''' </summary>
	Public Sub CR_sLimpaGrid(ByRef pGrid As VB6.VB6MSFlexGrid)
        '-----------------------------
        'consistem em limpar completamente o grid especificado
        '-----------------------------

        On Error Resume Next

        With pGrid
            .Rows = 1
            .Rows = 33
        End With

    End Sub

    '_______________________________________________________________________________________

    '    ROTINA RESPONSAVEL PELA IMPORTACAO DE FOTOS
    '_______________________________________________________________________________________

    'OBS: ARQUIVO QUE CONTEM FOTOS GRAVADAS COM EXTENSAO "JPG" 

    '_______________________________________________________________________________________

    Public Sub AddFoto()
		' Stores the webcam capture file CR77LibWebCam.Diret as the photo of the person in the
		' selected grid row, replacing any earlier photo. Files over 64000 bytes are refused with
		' a message. Ends by deleting App.Path\xx.jpg if present, clearing Diret and restoring the
		' grid selection; errors are shown in a message box.
		On Error GoTo AddFoto_Err
		
		Dim vErro As Boolean
		Dim fFone As Short ' NAO USADO - VARIAVEL PARA ARQUIVO DE IMPORTACAO DE FOTO
		Dim BinDadosFoto_A() As Byte
		Dim lQtdeBytes As Integer
		Dim sParSQL As String
		Dim rs As ADODB.Recordset
		Dim xTamanho As Single
		Dim oParFoto, oParCod As ADODB.Parameter
		
		vErro = False
		
		' VERIFICA QUANTOS COLABORADORES EXISTEM 
		sParSQL = "Select count(mteNroMatrExterno) as CountMat " & "FROM MATRICULA_EXTERNA where mtecodEmpresa = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
		
		' The person code comes from hidden column 2 of the selected row.
		sParSQL = sParSQL & "AND mteCodPessoa = " & CInt(Grid1.TextMatrix(Grid1.RowSel, 2))
        
		Dim lLinhaAtual As Short
		' Saved so the grid selection can be restored at the end.
		lLinhaAtual = Grid1.Row
		
		rs = CR77LibLogin.HSIS.BDConexao.Execute(sParSQL, , 0)
		
		If rs.EOF Then
			rs.Close()
			VB6.VB6Methods.MsgBox6("Não Há colaboradores cadastrados ! Cadastre e depois importe as fotos", MsgBoxStyle.Critical, Nothing)
			Exit Sub
		End If
		
		' Quotient of 100 and the count of matching registrations.
		xTamanho = 100 / rs.Fields("CountMat").Value
		rs.Close()
		
		sParSQL = "Select mteCodpessoa, mteCodEmpresa, mteNroFilial, mteNroMatrExterno " & "FROM MATRICULA_EXTERNA where mtecodEmpresa = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
		sParSQL = sParSQL & "AND mteCodPessoa = " & CInt(Grid1.TextMatrix(Grid1.RowSel, 2))

		rs = CR77LibLogin.HSIS.BDConexao.Execute(sParSQL, , 0)
		
		rs.Close()
		'Teste de diretório
		' ============================================
		
		If VB6.VB6Methods.Dir6(CR77LibWebCam.Diret, FileAttribute.Normal) = "" Then
			' A missing capture file stops the import with a message naming it.
			VB6.VB6Methods.MsgBox6("Arquivo não encontrado " & vbLf & vbLf & UCase(CR77LibWebCam.Diret), MsgBoxStyle.OkOnly, "Foto")
			Exit Sub
		End If
		
        ' Once the file exists the ending restores the grid instead of showing the "no photo
        ' imported" message, even when the size check later refuses it.
        vErro = True
        ' The whole file is read into BinDadosFoto_A, sized from the stream length.
        Dim myFile As New IO.FileStream(CR77LibWebCam.Diret, IO.FileMode.Open)
        lQtdeBytes = CInt((myFile.Length))

        ReDim BinDadosFoto_A(lQtdeBytes - 1)
        ReDim BinDadosFoto_A(lQtdeBytes - 1)

        myFile.Read(BinDadosFoto_A, 0, lQtdeBytes)
        myFile.Close()
		
		' The limit is checked on the raw file size; a 70000-byte capture is refused and nothing
		' is written.
		If lQtdeBytes > 64000 Then
			VB6.VB6Methods.MsgBox6("Foto: arquivo deve ter 64 Kb, no máximo! - " & CR77LibWebCam.Diret, MsgBoxStyle.OkOnly, Nothing)
		Else

            VB6.VB6Methods.DoEvents6()

            ' VERIFICA SE FOTO JA EXISTE PARA O COLABORADOR 
            sParSQL = "Select count(pesCodPessoa) as TotReg from PESSOA_FOTO1 WHERE pesCodPessoa= " & CInt(Grid1.TextMatrix(Grid1.RowSel, 2))

            ' The count decides between delete-then-insert and a plain insert, so at most one row
            ' per person results.
            rs = CR77LibLogin.HSIS.BDConexao.Execute(sParSQL, , 0)

            If Not rs.EOF Then
                If rs.Fields("totReg").Value <> 0 Then
                    Dim cmdFoto As New ADODB.CommandClass
                    cmdFoto.CommandText = "DELETE FROM PESSOA_FOTO1 WHERE pesCodPessoa= " & CInt(Grid1.TextMatrix(Grid1.RowSel, 2))

                    'PONTO DONDE SE ESTA CONECTANDO AO BANCO
                    CR77LibLogin.SetaConexao(cmdFoto.ActiveConnection)
                    cmdFoto.Execute()

                    cmdFoto.CommandText = "INSERT INTO PESSOA_FOTO1 (pesCodPessoa,pesFoto) VALUES(?,?)"
                    cmdFoto.CommandType = ADODB.CommandTypeEnum.adCmdText

                    'CRIA OS PARAMETROS DA QUERY
                    oParCod = cmdFoto.CreateParameter("Pessoa", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0)
                    ' The parameter takes the grid text of hidden column 2 as its value.
                    oParCod.Value = Grid1.TextMatrix(Grid1.RowSel, 2)
                    cmdFoto.Parameters.Append(oParCod)

                    ' Declared size is the file length plus 100, so it always covers the bytes
                    ' AppendChunk loads.
                    oParFoto = cmdFoto.CreateParameter("Foto", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, lQtdeBytes + 100)
                    oParFoto.AppendChunk(BinDadosFoto_A)
                    cmdFoto.Parameters.Append(oParFoto)

                    cmdFoto.Execute()
                Else
                    Dim cmdFoto As New ADODB.CommandClass
                    cmdFoto.CommandText = "INSERT INTO PESSOA_FOTO1 (PESCODPESSOA,PESFOTO) VALUES(?,?)"
                    'PONTO DONDE SE ESTA CONECTANDO AO BANCO
                    CR77LibLogin.SetaConexao(cmdFoto.ActiveConnection)
                    cmdFoto.CommandType = ADODB.CommandTypeEnum.adCmdText


                    'CRIA OS PARAMETROS DA QUERY
                    oParCod = cmdFoto.CreateParameter("Pessoa", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0)
                    oParCod.Value = Grid1.TextMatrix(Grid1.RowSel, 2)
                    cmdFoto.Parameters.Append(oParCod)

                    oParFoto = cmdFoto.CreateParameter("Foto", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, lQtdeBytes + 100)
                    oParFoto.AppendChunk(BinDadosFoto_A)
                    cmdFoto.Parameters.Append(oParFoto)

                    cmdFoto.Execute()

                End If
                ' The icon is set on the grid's current cell.
                Grid1.CellPicture = picOk.Picture
            End If
            rs.Close()

		End If
		
		' Cursor and progress indicator are reset on the normal path; the error handler does the
		' same.
		VisualBasic6_Support.Screen6.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        CR77Lib.oProgresso.CR_Termina()
        ' The temporary capture file is deleted and Diret cleared so the next capture starts
        ' without a leftover path.
        If CR77LibWebCam.ExisteArquivo(VisualBasic6_Support.App6.Path & "\xx.jpg") Then
            Kill(VisualBasic6_Support.App6.Path & "\xx.jpg")
        End If
        CR77LibWebCam.Diret = ""
		If vErro Then
			Grid1.Visible = False
			Grid1.Visible = True
			Grid1.Row = lLinhaAtual
			Grid1.Col = 0
			Grid1.ColSel = Grid1.Cols - 1
        Else
            VB6.VB6Methods.MsgBox6("Nenhuma foto foi importada, revise o caminho e os arquivos a serem importados", MsgBoxStyle.Exclamation, "Importação")
		End If
		
		Exit Sub
		
AddFoto_Err: 
		' Shows the error number and text, then closes the progress indicator and any recordset
		' still open.
		If Err.Number > 0 Then
			VB6.VB6Methods.MsgBox6(Err.Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Importação da Foto")
			Err.Number = 0
            CR77Lib.oProgresso.CR_Termina()
			VB6.VB6FileMethods.FileClose6(fFone)
			If Not rs Is Nothing AndAlso rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()

			VisualBasic6_Support.Screen6.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		End If

    End Sub

    ''' <summary>
    ''' Runs when the form unloads; errors are skipped.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

		On Error Resume Next

		MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
		MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault

        ' Sets the webcam library's iUsaActivate flag to 1.
        CR77LibWebCam.iUsaActivate = 1

	End Sub

	''' <summary>
	''' Clicks and selection changes share one path.
	''' </summary>
	Private Sub Grid1_Click() Handles Grid1.Click
		Call Grid1_SelChange()
	End Sub

	''' <summary>
	''' Loads the photo of the selected row and then extends the selection across all columns.
	''' </summary>
	Private Sub Grid1_SelChange() Handles Grid1.SelChange
		
        ' Header, placeholder and padding rows have no code in column 2 and load nothing.
        If Grid1.TextMatrix(Grid1.RowSel, 2) <> "" Then
            CR_iCodPessoa = CInt(Grid1.TextMatrix(Grid1.RowSel, 2))
            CR_BuscaFoto()
        End If
		Grid1.Col = 0
		Grid1.ColSel = Grid1.Cols - 1
		
	End Sub
	
	
	''' <summary>
	''' Reruns the listing with the new ordering.
	''' </summary>
	Private Sub opOrdem_Click(ByRef Index As Short)
		Me.Grid1.Visible = False
		Call ExecSelec()
		Me.Grid1.Visible = True
	End Sub
	
	''' <summary>
	''' Handles the picklist result: Indice matches the Index given in cmdPList_Click, and Retorno1
	''' holds the chosen code.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		Dim sX As String
		Dim sIndEmp, sIndFil, sCnv As String
		
		sX = ""
		sIndEmp = ""
		sIndFil = ""
		sCnv = ""
		
		' When Status is False only index 0 copies Retorno1, into the contract-type box; every
		' other index is ignored.
		If Not Status Then
			Select Case Indice
				Case 0
					Me.txTpContr.Text = PL1.Retorno1
			End Select
            MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		Select Case Indice
			Case 0
				txTpContr.Text = PL1.Retorno1
			Case 1
				Me.vrCodEmpresa = PL1.Retorno1
			' Picklist 3 fills the origin movement and 4 the destination; each is passed to
			' CR_fGetCodLegalTransf with local output variables.
			Case 3, 4
				If Indice = 3 Then
					vrMovOrigem = PL1.Retorno1
					CR77Lib.oModObj.CR_fGetCodLegalTransf(vrMovOrigem, sX, sIndEmp, sIndFil, sCnv)
				Else
					vrMovDestino = PL1.Retorno1
					CR77Lib.oModObj.CR_fGetCodLegalTransf(vrMovDestino, sX, sIndEmp, sIndFil, sCnv)
				End If
		End Select
		
		MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Picklist errors go through the common error routine with style 16, and the cursor is reset.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		Dim iResp As Short
		
		iResp = CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		
	End Sub


    ''' <summary>
    ''' Shows the stored photo of mCodPessoa in picFtJpg. Returns 0 when a photo is shown, 1 when
    ''' none is stored (display cleared, save and remove disabled) and -1 when a check fails or an
    ''' error occurs; a caught error sets mCodErro and mMsgErro but leaves mTipoErro at crNaoTipado.
    ''' </summary>
    Public Function CR_BuscaFoto() As Short
        '-----------------
        ' BUSCA FOTO PARA UMA PESSOA
        '-----------------
		On Error GoTo CR_BuscaFoto_err

        Dim vFoto As System.Object = Nothing

        Dim sParSQL As String = ""
        Dim rs As ADODB.Recordset

        ' Same preconditions and codes as CR_InsereFoto: 1005 not initialized, 1034 person below
        ' 1, 1036 blank temp path.
        CR_BuscaFoto = -1

        mCodErro = 0
        mMsgErro = ""
        mTipoErro = CRLib80.crEnumTipoErro.crNaoTipado

        'VERIFICA SE FOI INICIALIZADA
        If (Not mInicializado) Then
            mCodErro = 1005
            Exit Function
        End If

        'VERIFICA SE PARAMETROS INFORMADOS EH VALIDO
        If (mCodPessoa < 1) Then
            mCodErro = 1034
            Exit Function
        End If

        If Trim(mTmpPath) = "" Then
            mCodErro = 1036
            Exit Function
        End If

        If VB.Right(mTmpPath, 1) <> "\" Then mTmpPath = mTmpPath & "\"

        sParSQL = "SELECT * FROM PESSOA_FOTO1 WHERE pesCodPessoa= " & mCodPessoa

        ' Reads through goCnx, so oCR_Inicializa must have opened it.
        rs = goCnx.Execute(sParSQL, , 1)

        ' No row: the display is blanked and both photo buttons are disabled.
        If rs.EOF Then

            ' NAO HA FOTO CADASTRADA PARA O COLABORADOR

            picFtJpg.Picture = VB6.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
            CR_BuscaFoto = 1
            cmdSalvaImg.Enabled = False
            cmdRemoveFoto.Enabled = False
            rs.Close()
            Exit Function

        End If

        ' The blob is copied out before the recordset is closed.
        vFoto = rs.Fields("pesFoto").Value
        rs.Close()


        ' setaImagePictureBox gives Nothing when the stored value is shorter than two bytes or
        ' cannot be decoded.
        picIMG.Image = Me.setaImagePictureBox(vFoto)

        ' Draws the loaded image scaled to picIMG's size, as CR_InsereFoto does before storing.
        picFtJpg.PaintPicture(picIMG.Picture, 0, 0, picIMG.Width, picIMG.Height, 0, 0, -1, -1, VB6.VBRUN.DrawModeConstants.vbCopyPen)

        cmdSalvaImg.Enabled = True
        cmdRemoveFoto.Enabled = True

        CR_BuscaFoto = 0

L1: 
		Exit Function
' Any error returns -1 and closes the recordset if it is still open.
CR_BuscaFoto_err: 
		mCodErro = Err.Number
        mMsgErro = Err.Description
        If Not rs Is Nothing AndAlso rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
		Resume L1

    End Function

	''' <summary>
	''' Returns 0 when the photo is deleted and -1 on failure. Details go to mCodErro,
	''' mMsgErro and mTipoErro.
	''' </summary>
	Public Function CR_RemoveFoto() As Short
		' Deletes every PESSOA_FOTO1 row of mCodPessoa through goCnx. The display is cleared
		' before the delete runs, so it stays blank even when the delete fails. No initialization
		' check is made; with goCnx never opened the Execute fails and -1 is returned.
		Dim sParSQL As String
		On Error GoTo CR_RemoveFoto_err
		CR_RemoveFoto = -1

		Dim cmdFoto As New ADODB.CommandClass

		VB6.VB6Methods.DoEvents6()
		' The picture box is hidden while it is cleared and shown again on both the success and
		' error paths.
		picFtJpg.Visible = False

		picFtJpg.Picture = VB6.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)

		cmdFoto.CommandText = "DELETE FROM PESSOA_FOTO1 WHERE pesCodPessoa= " & mCodPessoa
		cmdFoto.ActiveConnection = goCnx
		cmdFoto.Execute()
		CR_RemoveFoto = 0
		picFtJpg.Visible = True

L0: 
		picFtJpg.Visible = True
		Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault

        Exit Function

CR_RemoveFoto_err: 
		mCodErro = Err.Number
		mMsgErro = Err.Description
		mTipoErro = CRLib80.crEnumTipoErro.crSistema
		Resume L0

	End Function

	''' <summary>
	''' Opens goCnx from mStrConexao and returns True only when the connection opened; callers must
	''' set CR_iStrConexao first and call this before any photo routine.
	''' </summary>
	Public Function oCR_Inicializa() As Boolean
		On Error GoTo oCR_Inicializa_err

		'INICIALIZA FLAG DE INICIALIZACAO
		mInicializado = False

		mMsgErro = ""
		mTipoErro = CRLib80.crEnumTipoErro.crNaoTipado

		'VERIFICA SE FOI INFORMADO A CONEXAO COM O BANCO DE DADOS
		If Trim(mStrConexao) = "" Then
			' A blank connection string returns False with code 1005, the same code the photo
			' routines use when not initialized.
			mCodErro = 1005
			GoTo L0
		End If

		'CONECTA COM O BANCO DE DADOS
        goCnx = New ADODB.ConnectionClass
        With goCnx
            ' Client-side cursors, and up to 300 seconds allowed for opening the connection.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .ConnectionTimeout = 300

            .Open(mStrConexao)

        End With

        ' Set only after Open succeeds; an Open error jumps to the handler with the flag still
        ' False.
        mInicializado = True

L0:
        oCR_Inicializa = mInicializado
        Exit Function

oCR_Inicializa_err:
        mCodErro = Err.Number
        mMsgErro = Err.Description
        mTipoErro = CRLib80.crEnumTipoErro.crSistema
        Resume L0

    End Function

    ''' <summary>
    ''' Encodes pict as JPEG at the given quality (default 80, cmdSalvaImg passes 100) into
    ''' filename. Returns 0 on success and 1 on any failure, including an image that is not a
    ''' Bitmap.
    ''' </summary>
    Function SaveJPG(ByVal pict As System.Drawing.Image, _
                 ByVal filename As String, Optional ByVal quality As Byte = 80) As Integer

        On Error GoTo zError

        ' One encoder parameter carrying the quality, passed as a 64-bit value.
        Dim oParams As New System.Drawing.Imaging.EncoderParameters(1)
        oParams.Param(0) = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, CLng(quality))
        ' The encoder comes from ObtemCodecJpeg; an existing file at filename is overwritten.
        CType(pict, System.Drawing.Bitmap).Save(filename, ObtemCodecJpeg(), oParams)

        SaveJPG = 0
        Exit Function

zError:
        SaveJPG = 1
    End Function

    ''' <summary>
    ''' Lotações reload when tab 1 is shown and cargos when tab 2 is shown.
    ''' </summary>
    Private Sub SSTab2_Click(ByRef PreviousTab As Short) Handles SSTab2.Click
		Select Case Me.SSTab2.Tab
			Case 1
				Call sListaLotacao()
			Case 2
				Call sListaCargo()
		End Select
	End Sub

    ''' <summary>
    ''' Person ExecSelec restricts the listing to; 0 lists everyone matching the filters.
    ''' </summary>
    Public WriteOnly Property CodPessoaFt() As Integer
        Set(ByVal Value As Integer)
			lCodPessoa = Value
		End Set
	End Property

    ''' <summary>
    ''' Turns a stored blob into an Image. Arrays with fewer than two bytes give Nothing. Casting a
    ''' DBNull or non-byte value, or undecodable bytes, throws, the exception is swallowed and the
    ''' function also returns Nothing.
    ''' </summary>
    Private Function setaImagePictureBox(ByVal pImagemBanco As Object) As System.Drawing.Image
        Try
            Dim imagemBytes() As Byte = Nothing
            imagemBytes = CType(pImagemBanco, Byte())
            ' GetUpperBound(0) > 0 means at least two bytes.
            If imagemBytes.GetUpperBound(0) > 0 Then
                Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(imagemBytes))
            End If
            Return Nothing
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Native GUID layout: 4-byte Data1, two 2-byte fields and 8 bytes in Data4.
    ''' </summary>
    Friend Structure GUID
        Implements System.ICloneable
        Public Data1 As Integer
        Public Data2 As Short
        Public Data3 As Short
        ''' <summary>
        ''' Data4 is marshalled inline as exactly 8 bytes, so it must hold 8 elements before being
        ''' passed out.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8, ArraySubType:=System.Runtime.InteropServices.UnmanagedType.U1)> _
        Public Data4() As Byte

        ''' <summary>
        ''' VB structures cannot have a parameterless constructor, so this one exists only to run
        ''' InitializeUDT.
        ''' </summary>
        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            ' Upper bound 7 gives the 8 elements the marshalling expects.
            ReDim Data4(7)
        End Sub

        ''' <summary>
        ''' Arrays are references, so Data4 is copied to keep the clone independent.
        ''' </summary>
        Public Function Clone() As F77GerFotos.GUID
            Dim result As F77GerFotos.GUID = Me
            result.Data4 = VB6.VB6Support.CloneArray6(Of Byte)(Data4, False)
            Return result
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure

    ''' <summary>
    ''' One encoder setting: its GUID, how many values, their type and a pointer to them held as
    ''' Integer.
    ''' </summary>
    Friend Structure EncoderParameter
        Implements System.ICloneable
        Public GUID As F77GerFotos.GUID
        Public NumberOfValues As Integer
        Public [type] As Integer
        Public value As Integer

        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            ' The nested GUID gets its own 8-byte Data4 array.
            Me.GUID = New F77GerFotos.GUID(True)
        End Sub

        Public Function Clone() As F77GerFotos.EncoderParameter
            Dim result As F77GerFotos.EncoderParameter = Me
            result.GUID = Me.GUID.Clone()
            Return result
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure

    ''' <summary>
    ''' Header of an encoder parameter list with room for a single inline parameter.
    ''' </summary>
    Friend Structure EncoderParameters
        Implements System.ICloneable
        Public Count As Integer
        ''' <summary>
        ''' Built through New(True), so the nested GUID is sized before use.
        ''' </summary>
        Public Parameter As F77GerFotos.EncoderParameter

        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            Parameter = New F77GerFotos.EncoderParameter(True)
        End Sub

        Public Function Clone() As F77GerFotos.EncoderParameters
            Dim result As F77GerFotos.EncoderParameters = Me
            result.Parameter = Parameter.Clone()
            Return result
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure

    ''' <summary>
    ''' Startup options for GdiplusStartup.
    ''' </summary>
    Friend Structure GdiplusStartupInput
        Public GdiplusVersion As Integer
        Public DebugEventCallback As Integer
        Public SuppressBackgroundThread As Integer
        Public SuppressExternalCodecs As Integer
    End Structure

End Class
