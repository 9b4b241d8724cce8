' Manages one person's photo for a host program. The host sets the connection string, person code
' and temp folder through the write-only CR_i properties, calls oCR_Inicializa to open the ADO
' connection, then calls CR_BuscaFoto to load the stored bytes from PESSOA_FOTO1 and CR_Exibe to
' show the form. The buttons add a photo from a file, take one through the capture dialog, delete
' it, or export the displayed picture as JPEG. Each write path deletes the person's existing row
' before inserting, so a new photo replaces the old one. CR_BuscaFoto, CR_RemoveFoto and
' CR_InsereFoto return -1 on failure and leave the code, text and type of the failure in fields
' the host reads back through the CR_o properties.
Partial Friend Class F77CadFoto
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' One dialog object serves both the open dialog in CR_InsereFoto and the save dialog in
	''' cmdSalvaImg_Click, so each caller sets its own filter and initial folder before showing it.
	''' </summary>
	Dim oCmDialog As New VBLibrary.VB6CommonDialog
	
	Dim iTipoTransferencia As Short
	Dim iCandidato As Short
	
	Private WithEvents CAMARAS As fWCDevices
	''' <summary>
	''' Opened by oCR_Inicializa and used by CR_BuscaFoto, CR_RemoveFoto and CR_InsereFoto; AddFoto
	''' works through CR77LibLogin.HSIS.BDConexao instead and never reads this field.
	''' </summary>
	Dim goCnx As ADODB.Connection
	Private mBDClasse As Short
	''' <summary>
	''' The button handlers reject only 0, while CR_BuscaFoto and CR_InsereFoto reject any value
	''' below 1, so a negative code gets past cmdAdiciona_Click and then fails inside CR_InsereFoto
	''' with code 1034.
	''' </summary>
	Public mCodPessoa As Integer
	Private mStrConexao As String = ""
	Private mTmpPath As String = ""
	''' <summary>
	''' Code, message and type of the last failure, filled by the precondition checks or the Erro
	''' handlers and read back through CR_oCodErro, CR_oMsgErro and CR_oTipoErro.
	''' </summary>
	Public mCodErro As Integer
	Private mMsgErro As String = ""
	Public mTipoErro As CRLib80.crEnumTipoErro
	Private mDrive As String = ""
	''' <summary>
	''' Becomes True only after oCR_Inicializa opens the connection; while it is False, CR_BuscaFoto
	''' and CR_InsereFoto stop with code 1005.
	''' </summary>
	Private mInicializado As Boolean
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
		AddHandler Me.Load, AddressOf Form_Load
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		MyBase.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' Setting this reloads nothing; call CR_BuscaFoto afterward to show the new person's photo.
	''' </summary>
	Public WriteOnly Property CR_iCodPessoa() As Integer
		Set(ByVal Value As Integer)
			mCodPessoa = Value
		End Set
	End Property
	
	''' <summary>
	''' CR_BuscaFoto and CR_InsereFoto only validate this value and give it a trailing backslash;
	''' the temporary JPEG itself is written under CR77LibLogin.HSIS.DiretorioTemp, not in this
	''' folder.
	''' </summary>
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
	
	''' <summary>
	''' Must be set before oCR_Inicializa, which fails with code 1005 when this is empty or blank.
	''' </summary>
	Public WriteOnly Property CR_iStrConexao() As String
		Set(ByVal Value As String)
			mStrConexao = Value
		End Set
	End Property
	
	Public ReadOnly Property CR_oCodErro() As Integer
		Get
			
			CR_oCodErro = mCodErro
			
		End Get
	End Property
	
	Public ReadOnly Property CR_oMsgErro() As String
		Get
			
			CR_oMsgErro = mMsgErro
			
		End Get
	End Property
	
	Public ReadOnly Property CR_oTipoErro() As CRLib80.crEnumTipoErro
		Get
			
			CR_oTipoErro = mTipoErro
			
		End Get
	End Property
	
	''' <summary>
	''' Clears only the displayed picture; the stored row in PESSOA_FOTO1 is untouched.
	''' </summary>
	Public Sub CR_LimpaFoto()
		picFtJpg.Picture = VBLibrary.VB6Methods.LoadPicture6()
	End Sub
	
	''' <summary>
	''' Returns 0 when a photo was found and drawn, 1 when the person has no row (picture cleared,
	''' save and remove buttons disabled), and -1 on a failed precondition or an error, with the
	''' reason in mCodErro.
	''' </summary>
	Public Function CR_BuscaFoto() As Short
		
		On Error GoTo Erro
		
		Dim oRs As ADODB.Recordset
		Dim mstrSQL As String
		Dim vFoto As Object
		
		' Starts at -1 and clears the previous error, so a code left by an earlier call is not
		' reported for this one.
		CR_BuscaFoto = -1
		mCodErro = 0
		mMsgErro = ""
		mTipoErro = CRLib80.crEnumTipoErro.crNaoTipado
		
		If Not mInicializado Then
			mCodErro = 1005
			Exit Function
		End If
		
		If mCodPessoa < 1 Then
			mCodErro = 1034
			Exit Function
		End If
		
		If Trim(mTmpPath) = "" Then
			mCodErro = 1036
			Exit Function
		End If
		
		' Normalizes the folder so that, for example, C:\Temp becomes C:\Temp\; the changed value
		' stays in mTmpPath for later calls.
		If Strings.Right(mTmpPath, 1) <> "\" Then
			mTmpPath = mTmpPath + "\"
		End If
		
		mstrSQL = "SELECT * FROM PESSOA_FOTO1 WHERE pesCodPessoa= " & mCodPessoa
		
		oRs = goCnx.Execute(mstrSQL, , ADODB.CommandTypeEnum.adCmdText)
		
		If oRs.EOF Then
			
			picFtJpg.Picture = VBLibrary.VB6Methods.LoadPicture6()
			
			CR_BuscaFoto = 1
			
			cmdSalvaImg.Enabled = False
			cmdRemoveFoto.Enabled = False
			
			GoTo Fim
		End If
		' Only the first row is read; any further rows for the same person are ignored.
		vFoto = oRs.Fields("pesFoto").Value
		
		
		'setando a foto no pictureBox
		
		picIMG.Image = setaImagePictureBox(vFoto)
		
		' picIMG is a staging box: the decoded image is set there first and then painted into
		' picFtJpg at picIMG's width and height, so the displayed size follows picIMG rather than
		' the photo.
		picFtJpg.PaintPicture(picIMG.Picture, 0, 0, picIMG.Width, picIMG.Height, 0, 0, -1, -1, VBLibrary.VBRUN.DrawModeConstants.vbCopyPen)
		
		cmdSalvaImg.Enabled = True
		cmdRemoveFoto.Enabled = True
		
		CR_BuscaFoto = 0
		
' Reached on success, on the no-photo path and, through Resume, after an error; the recordset is
' closed only if it was created and is still open.
Fim: 
		If Not oRs Is Nothing Then
			If oRs.State <> ADODB.ObjectStateEnum.adStateClosed Then oRs.Close()
		End If
		Exit Function
		
' Errors keep the return value at -1; mTipoErro stays crNaoTipado here, while the other handlers
' set crSistema.
Erro: 
		mCodErro = Err.Number
		mMsgErro = Err.Description
		
		Resume Fim
		
	End Function


	''' <summary>
	''' Deletes the person's stored photo and clears the display, returning 0 on success and -1 on
	''' error; unlike CR_BuscaFoto, it checks no preconditions first.
	''' </summary>
	Public Function CR_RemoveFoto() As Short
		
		On Error GoTo Erro
		
		Dim oCmd As ADODB.Command
		
		oCmd = New ADODB.Command
		
		CR_RemoveFoto = -1
		VBLibrary.VB6Methods.DoEvents6()
		
		' The picture box is hidden while the delete runs; Fim makes it visible again on both the
		' success and the error path.
		Me.picFtJpg.Visible = False
		
		picFtJpg.Picture = VBLibrary.VB6Methods.LoadPicture6()
		
		oCmd.CommandText = "DELETE FROM PESSOA_FOTO1 WHERE pesCodPessoa= " & mCodPessoa
		
		oCmd.ActiveConnection = goCnx
		
		oCmd.Execute()
		
		picFtJpg.Visible = True
		
		CR_RemoveFoto = 0
		
Fim: 
		Me.picFtJpg.Visible = True
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
		Exit Function
		
Erro: 
		mCodErro = Err.Number
		mMsgErro = Err.Description
		mTipoErro = CRLib80.crEnumTipoErro.crSistema
		
		Resume Fim
		
	End Function
	
	''' <summary>
	''' Opens a new ADO connection from mStrConexao and returns whether it worked; a failed Open
	''' jumps to Erro with mInicializado still False, so the result is False and the error details
	''' are stored.
	''' </summary>
	Public Function oCR_Inicializa() As Boolean
		
		On Error GoTo Erro
		
		mInicializado = False
		
		mMsgErro = ""
		mTipoErro = CRLib80.crEnumTipoErro.crNaoTipado
		
		'Verificar parametros obrigatorios para a inicialização da classe
		If Trim(mStrConexao) = "" Then
			mCodErro = 1005 'conexao com o banco nao definida - ver propriedade CN
			Exit Function
		End If
		
		goCnx = New ADODB.Connection
		
		With goCnx
			
			' Set before Open so it governs the recordsets that CR_BuscaFoto gets back from
			' Execute.
			.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			
			' 5 * 60 gives 300 seconds for the open attempt.
			.ConnectionTimeout = 5 * 60
			
			.Open(mStrConexao)
			
		End With
		
		mInicializado = True
		
Fim: 
		
		oCR_Inicializa = mInicializado
		
		Exit Function
		
Erro: 
		mCodErro = Err.Number
		mMsgErro = Err.Description
		mTipoErro = CRLib80.crEnumTipoErro.crSistema
		
		Resume Fim
		
	End Function

    ''' <summary>
    ''' Layout of the GDI+ startup input record: four 32-bit fields passed by reference to
    ''' GdiplusStartup.
    ''' </summary>
    Friend Structure GdiplusStartupInput
        Dim GdiplusVersion As Integer
        Dim DebugEventCallback As Integer
        Dim SuppressBackgroundThread As Integer
        Dim SuppressExternalCodecs As Integer
    End Structure
    ''' <summary>
    ''' These GDI+ and ole32 entry points take handles and string pointers as 32-bit Integer values.
    ''' </summary>
    Private Declare Function GdiplusStartup Lib "GDIPlus" (ByRef token As Integer, ByRef inputbuf As GdiplusStartupInput, Optional ByVal outputbuf As Integer = 0) As Integer
    Private Declare Function GdiplusShutdown Lib "GDIPlus" (ByVal token As Integer) As Integer
    Private Declare Function GdipCreateBitmapFromHBITMAP Lib "GDIPlus" (ByVal hbm As Integer, ByVal hpal As Integer, ByRef Bitmap As Integer) As Integer
    Private Declare Function GdipDisposeImage Lib "GDIPlus" (ByVal Image As Integer) As Integer
    Private Declare Function GdipSaveImageToFile Lib "GDIPlus" (ByVal Image As Integer, ByVal filename As Integer, ByRef clsidEncoder As GUID, ByRef encoderParams As EncoderParameters) As Integer
    Private Declare Function CLSIDFromString Lib "ole32" (ByVal str As Integer, ByRef id As GUID) As Integer
    ''' <summary>
    ''' Mirrors the 16-byte COM GUID layout: 4 + 2 + 2 bytes followed by Data4, marshalled inline as
    ''' exactly 8 bytes.
    ''' </summary>
    Friend Structure GUID
        Implements System.ICloneable
        Dim Data1 As Integer
        Dim Data2 As Short
        Dim Data3 As Short
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8, ArraySubType:=System.Runtime.InteropServices.UnmanagedType.U1)> _
        Dim Data4() As Byte

        ''' <summary>
        ''' The Boolean argument only gives the structure a constructor; the constructor calls
        ''' InitializeUDT so that Data4 is allocated.
        ''' </summary>
        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            ' Indexes 0 to 7 give the 8 bytes that SizeConst declares for marshalling.
            ReDim Data4(7)
        End Sub

        ''' <summary>
        ''' Assigning the structure copies only the Data4 reference, which is why Data4 goes through
        ''' CloneArray6 before the copy is returned.
        ''' </summary>
        Public Function Clone() As GUID
            Dim copia As GUID = Me
            copia.Data4 = VBLibrary.VB6Support.CloneArray6(Of Byte)(Data4, False)
            Return copia
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure

    ''' <summary>
    ''' One encoder parameter: its category GUID, the number of values, a type code and the value
    ''' held as an Integer.
    ''' </summary>
    Friend Structure EncoderParameter
        Implements System.ICloneable
        Dim GUID As GUID
        Dim NumberOfValues As Integer
        Dim type As Integer
        Dim value As Integer

        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            ' The nested GUID needs its Data4 allocated, so it is built through the constructor
            ' that takes the dummy Boolean.
            Me.GUID = New GUID(True)
        End Sub

        Public Function Clone() As EncoderParameter
            Dim copia As EncoderParameter = Me
            ' Clones the nested GUID so that its Data4 array is not shared with the original.
            copia.GUID = Me.GUID.Clone()
            Return copia
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure

    ''' <summary>
    ''' Holds a count and a single inline EncoderParameter, so this layout fits only one parameter.
    ''' </summary>
    Friend Structure EncoderParameters
        Implements System.ICloneable
        Dim count As Integer
        Dim Parameter As EncoderParameter

        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            Parameter = New EncoderParameter(True)
        End Sub

        Public Function Clone() As EncoderParameters
            Dim copia As EncoderParameters = Me
            copia.Parameter = Parameter.Clone()
            Return copia
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure
    ''' <summary>
    ''' Encodes pict as JPEG at the given quality (default 80) and writes it to filename, replacing
    ''' any existing file; returns 0 on success and 1 on any error, including a path that cannot be
    ''' written.
    ''' </summary>
    Public Function SaveJPG(ByVal pict As Image, ByVal filename As String, Optional ByVal quality As Byte = 80) As Integer
        On Error GoTo Err_
        Dim oParams As New System.Drawing.Imaging.EncoderParameters(1)
        ' CLng selects the Long overload of EncoderParameter, which is the form the Quality
        ' encoder takes.
        oParams.Param(0) = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, CLng(quality))
        ' Written through a file stream: the image's own Save hands the path to the native library,
        ' which takes a backslash path ("<temp>\xx.jpg") literally.
        Using st As New System.IO.FileStream(filename, System.IO.FileMode.Create)
            pict.Save(st, ObtemCodecJpeg(), oParams)
        End Using
        SaveJPG = 0
        Exit Function
Err_:
        SaveJPG = 1
    End Function

	Private Sub cmdAdiciona_Click() Handles cmdAdiciona.Click
	
		On Error Resume Next
		
		' With no person code set, only a message is shown and no dialog opens.
		If mCodPessoa = 0 Then
			Call CR77Lib.oErr.CR_Msg(289, vbInformation, "Crítica")
		Else
			CR_iCodPessoa = mCodPessoa
			' CR_InsereFoto returns -1 both on failure and on a cancelled dialog, and in either
			' case the buttons keep their current state.
			If CR_InsereFoto() = - 1 Then
				Exit Sub
			End If
			cmdSalvaImg.Enabled = True
			cmdRemoveFoto.Enabled = True
		End If
		
	End Sub
	
	Private Sub cmdCapta_Click() Handles cmdCapta.Click
		
		On Error Resume Next
		If mCodPessoa = 0 Then
			Call CR77Lib.oErr.CR_Msg(289, vbInformation, "Crítica")
		Else
			iCadFotoIndiv = 1
			' On OK, Diret names the captured image file: it is shown at once, and AddFoto then
			' reads, stores and deletes that same file.
			If fCaptaWC.ShowDialog = Windows.Forms.DialogResult.OK Then
				picFtJpg.Picture = VBLibrary.VB6Methods.LoadPicture6(Diret)
				AddFoto()
			End If
			
		End If
		
	End Sub
	
	Private Sub cmdRemoveFoto_Click() Handles cmdRemoveFoto.Click
		
		On Error Resume Next
		If mCodPessoa = 0 Then
			Call CR77Lib.oErr.CR_Msg(289, vbInformation, "Crítica")
		Else
			' Save and remove are disabled only after a successful delete; on failure they keep
			' their state.
			If CR_RemoveFoto() = 0 Then
				cmdSalvaImg.Enabled = False
				cmdRemoveFoto.Enabled = False
			End If
		End If
		
	End Sub
	
	Private Sub cmdSalvaImg_Click() Handles cmdSalvaImg.Click
		
		
		On Error GoTo Erro
		
		oCmDialog.FileName = ""
		
		' With CancelError set, Cancel raises error 32755, which the Erro handler treats as a
		' quiet exit.
		oCmDialog.CancelError = True
		
		oCmDialog.Filter = "Jpeg (*.jpg)|*.jpg|Bitmap (*.bmp)|*.bmp|GIF (*.gif)|*.gif"
		
		oCmDialog.FilterIndex = 0
		
		oCmDialog.InitDir = CR77LibLogin.HSIS.DiretorioTemp
		
		' Action 2 shows the Save As dialog.
		oCmDialog.Action = 2
		
		If VBLibrary.VB6Methods.Len6(oCmDialog.FileName) = 0 Then
			Exit Sub
		End If
		
		' The data is JPEG at quality 100 whichever filter was chosen, so a name ending in .bmp or
		' .gif still receives JPEG bytes.
		If SaveJPG(picFtJpg.Image, oCmDialog.FileName, 100) = 0 Then
			Call VBLibrary.VB6Methods.MsgBox6("Arquivo Salvo com sucesso!", MsgBoxStyle.Information, "Aviso")
		End If
		
Fim: 
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
		
Erro: 
		If Err.Number = 32755 Then
			Resume Fim
		End If
		
		' Other errors are only recorded in the error fields; no message is shown here.
		mCodErro = Err.Number
		mMsgErro = Err.Description
		mTipoErro = CRLib80.crEnumTipoErro.crSistema
		
		Resume Fim
		
	End Sub
	
	''' <summary>
	''' Lets the user pick an image file, re-encodes the drawn picture as JPEG and stores those
	''' bytes as the person's only photo; returns 0 on success and -1 on a failed precondition, a
	''' cancelled dialog or any error.
	''' </summary>
	Public Function CR_InsereFoto() As Short
		
		Dim oCmd As ADODB.Command
		Dim oAddParm1 As ADODB.Parameter
		Dim oAddParm2 As ADODB.Parameter
		Dim vetFoto() As Byte
		Dim t As Integer
		Dim nArquivo As Short
		
		On Error GoTo Erro
		
		CR_InsereFoto = - 1
		mCodErro = 0
		mMsgErro = ""
		mTipoErro = CRLib80.crEnumTipoErro.crNaoTipado
		
		If Not mInicializado Then
			mCodErro = 1005
			GoTo Fim
		End If
		
		If mCodPessoa < 1 Then
			mCodErro = 1034
			GoTo Fim
		End If
		
		If Trim(mTmpPath) = "" Then
			mCodErro = 1036
			GoTo Fim
		End If
		
		If Strings.Right(mTmpPath, 1) <> "\" Then
			mTmpPath = mTmpPath + "\"
		End If
		
		
		oCmDialog.CancelError = True
		oCmDialog.Filter = "Arquivos de Imagem (*.bmp;*.gif;*.jpg;*.jpeg)|*.bmp;*.gif;*.jpg;*.jpeg"
		oCmDialog.InitDir = CR77LibLogin.HSIS.DiretorioTemp
		' Action 1 shows the Open dialog; cancelling raises 32755 because CancelError is set.
		oCmDialog.Action = 1
		
		If VBLibrary.VB6Methods.Len6(oCmDialog.FileName) = 0 Then
			GoTo Fim
		End If
		
		VBLibrary.VB6Methods.DoEvents6()
		
        ' The chosen file is loaded into picIMG and painted into picFtJpg at picIMG's size, so
        ' what gets stored is the drawn picture, not the original file.
        picIMG.Picture = VBLibrary.VB6Methods.LoadPicture6(oCmDialog.FileName)

        picFtJpg.PaintPicture(picIMG.Picture, 0, 0, picIMG.Width, picIMG.Height, 0, 0, -1, -1, VBLibrary.VBRUN.DrawModeConstants.vbCopyPen)

        ' SaveJPG's result is not checked; because the old xx.jpg was deleted first, a failed save
        ' makes the Open below raise, and the function returns -1 instead of storing an earlier
        ' image.
        If System.IO.File.Exists(CR77LibLogin.HSIS.DiretorioTemp + "\xx.jpg") Then System.IO.File.Delete(CR77LibLogin.HSIS.DiretorioTemp + "\xx.jpg")
        ' Re-encoding at quality 80 means this path stores JPEG bytes whatever format the user
        ' picked.
        SaveJPG(Me.picFtJpg.Image, CR77LibLogin.HSIS.DiretorioTemp + "\xx.jpg", 80)

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        nArquivo = VBLibrary.VB6FileMethods.FreeFile6()

        Dim myFile As System.IO.FileStream

        ' FileMode.Open requires the file to exist; the stream is closed right after the read, so
        ' the next call can delete the file.
        myFile = New System.IO.FileStream(CR77LibLogin.HSIS.DiretorioTemp & "\xx.jpg", System.IO.FileMode.Open)


        t = myFile.Length

        ' ReDim takes the upper bound, so the array holds t bytes, and Read fills indexes 0 to
        ' t - 1.
        ReDim vetFoto(t - 1)
        ReDim vetFoto(t - 1)

        myFile.Read(vetFoto, 0, t)

        myFile.Close()
		
		VBLibrary.VB6Methods.DoEvents6()
		
		oCmd = New ADODB.Command
		
		' Delete, then insert, on the same command: the delete runs while Parameters is still
		' empty, and the insert reuses the command with two appended parameters.
		oCmd.CommandText = "DELETE FROM PESSOA_FOTO1 WHERE pesCodPessoa= " & mCodPessoa
		
		oCmd.ActiveConnection = goCnx
		
        oCmd.Execute()

        oCmd.CommandText = "INSERT INTO PESSOA_FOTO1 (pesCodPessoa,pesFoto) VALUES(?,?)"

        oCmd.CommandType = ADODB.CommandTypeEnum.adCmdText

        oAddParm1 = oCmd.CreateParameter("Pessoa", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput)
        oAddParm1.Value = mCodPessoa
        oCmd.Parameters.Append((oAddParm1))

        ' The declared size is the byte count plus 100; for example, a 20000-byte JPEG is declared
        ' as 20100, and AppendChunk then supplies the whole array.
        oAddParm2 = oCmd.CreateParameter("Foto", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, t + 100)
        oAddParm2.AppendChunk(vetFoto)
        oCmd.Parameters.Append((oAddParm2))
        oCmd.Execute()
        picFtJpg.Visible = True

        CR_InsereFoto = 0

' The parameter references are cleared and the pointer restored on every exit, including the
' precondition failures that jump here.
Fim:
        oAddParm1 = Nothing
        oAddParm2 = Nothing

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault


        Exit Function

Erro:
        ' A cancelled dialog returns -1 without setting the error fields, so the host reads code 0
        ' for a cancel.
        If Err.Number = 32755 Then
            CR_InsereFoto = -1
            Resume Fim
        End If
        CR_InsereFoto = -1
        mCodErro = Err.Number
        mMsgErro = Err.Description
        mTipoErro = CRLib80.crEnumTipoErro.crSistema

        Resume Fim
		
	End Function
	
	''' <summary>
	''' Shows the form with Show(1) and returns True; if showing raises an error, the error is
	''' displayed through CR_ExibeErros and False is returned.
	''' </summary>
	Public Function CR_Exibe() As Boolean
		
		On Error GoTo Erro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		CR_Exibe = True
		
		Me.Show(1)
		Me.ZOrder(0)
		
		VBLibrary.VB6Methods.DoEvents6()
		
Fim: 
		
		Exit Function
		
Erro: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição", 0)
		CR_Exibe = False
		Resume Fim
		
	End Function
	
	''' <summary>
	''' Only the key SAI is handled: it clears Diret and unloads the form; any other button falls
	''' through to Fim, which restores the mouse pointer.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		
		On Error GoTo Erro
		
		Select Case Button.Key
			
			Case "SAI" '&Sair
				
				Diret = ""
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
		End Select
		
Fim: 
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
		
Erro: 
		CR77Lib.CR_sExibeMsg(Err.Number, "Operação")
		
		Resume Fim
		
	End Sub
	
	''' <summary>
	''' Stores the file named by Diret as the person's photo, using CR77LibLogin's connection. It
	''' first requires at least one MATRICULA_EXTERNA row for the person in the current company,
	''' then reads the file, rejects anything over 64000 bytes, removes any existing PESSOA_FOTO1
	''' row and inserts the new bytes. The saida block deletes the file and clears Diret, but the
	''' early Exit Sub paths skip it and leave both in place.
	''' </summary>
	Public Sub AddFoto()
		
		Dim i As Integer
		Dim porcento As Single
		Dim acerto As Boolean
		Dim strsql As String
		Dim rstMat As ADODB.Recordset
		Dim vetFoto() As Byte
		
		acerto = False
		' Single quotes in the company code are doubled so the code can sit inside the quoted
		' literal; for example, A'B becomes A''B.
		strsql = "Select count(mteNroMatrExterno) as CountMat FROM MATRICULA_EXTERNA where mtecodEmpresa = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
		strsql = strsql & "AND mteCodPessoa = " & mCodPessoa
		rstMat = CR77LibLogin.HSIS.BDConexao.Execute(strsql, , 0)
		' EOF or a zero count both mean the person has no registration in this company, so nothing
		' is imported.
		If rstMat.EOF OrElse rstMat.Fields("CountMat").Value = 0 Then
			VBLibrary.VB6Methods.MsgBox6("Não Há colaboradores cadastrados ! Cadastre e depois importe as fotos", MsgBoxStyle.Critical)
			Exit Sub
		End If
		porcento = 100 / rstMat.Fields("CountMat").Value
		strsql = "Select mteCodpessoa, mteCodEmpresa, mteNroFilial, mteNroMatrExterno FROM MATRICULA_EXTERNA where mtecodEmpresa = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
		strsql = strsql & "AND mteCodPessoa = " & mCodPessoa
		rstMat = CR77LibLogin.HSIS.BDConexao.Execute(strsql, , 0)
		' An empty result from Dir6 means no file exists at Diret.
		If VBLibrary.VB6Methods.Dir6(Diret, FileAttribute.Normal) = "" Then
			VBLibrary.VB6Methods.MsgBox6("Arquivo não encontrado " & vbLf & vbLf & UCase(Diret), MsgBoxStyle.OkOnly, "Foto")
			Exit Sub
		End If
		acerto = True
		Dim myFile As System.IO.FileStream
		myFile = New System.IO.FileStream(Diret, System.IO.FileMode.Open)
		i = myFile.Length
		ReDim vetFoto(0 To i - 1)
		ReDim vetFoto((i - 1))
		myFile.Read(vetFoto, 0, i)
		myFile.Close()
		
		
		' The limit is checked after the whole file is read; for example, a 64001-byte file is
		' rejected and jumps to saida, where the file is still deleted.
		If i > 64000 Then
			VBLibrary.VB6Methods.MsgBox6("Foto: arquivo deve ter 64 Kb, no máximo! - " & Diret, MsgBoxStyle.OkOnly)
			GoTo saida
		End If
		
		VBLibrary.VB6Methods.DoEvents6()
		
		strsql = "Select count(pesCodPessoa) as TotReg from PESSOA_FOTO1 WHERE pesCodPessoa= " & mCodPessoa
		rstMat = CR77LibLogin.HSIS.BDConexao.Execute(strsql, , 0)
		' The count decides the path: a nonzero count deletes the old row before inserting, and
		' zero inserts directly; both inserts bind the same two parameters, with the photo sized i
		' + 100.
		If rstMat.EOF Then
		Else
			If rstMat.Fields("TotReg").Value <> 0 Then
				
				Dim ocmd As New ADODB.Command
				ocmd.CommandText = "DELETE FROM PESSOA_FOTO1 WHERE pesCodPessoa= " & mCodPessoa
				CR77LibLogin.SetaConexao(ocmd.ActiveConnection)
				ocmd.Execute()
				Dim AddParmCodPessoa As ADODB.Parameter
				Dim AddParmFoto As ADODB.Parameter
				ocmd.CommandText = "INSERT INTO PESSOA_FOTO1 (pesCodPessoa,pesFoto) VALUES(?,?)"
				ocmd.CommandType = ADODB.CommandTypeEnum.adCmdText
				AddParmCodPessoa = ocmd.CreateParameter("Pessoa", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput)
				AddParmCodPessoa.Value = mCodPessoa
				ocmd.Parameters.Append((AddParmCodPessoa))
				AddParmFoto = ocmd.CreateParameter("Foto", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, i + 100)
				AddParmFoto.AppendChunk(vetFoto)
				ocmd.Parameters.Append((AddParmFoto))
				ocmd.Execute()
			Else
				Dim ocmd As New ADODB.Command
				Dim AddParmCodPessoa As ADODB.Parameter
				Dim AddParmFoto As ADODB.Parameter
				ocmd.CommandText = "INSERT INTO PESSOA_FOTO1 (PESCODPESSOA,PESFOTO) VALUES(?,?)"
				CR77LibLogin.SetaConexao(ocmd.ActiveConnection)
				ocmd.CommandType = ADODB.CommandTypeEnum.adCmdText
				AddParmCodPessoa = ocmd.CreateParameter("Pessoa", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput)
				AddParmCodPessoa.Value = mCodPessoa
				ocmd.Parameters.Append((AddParmCodPessoa))
				AddParmFoto = ocmd.CreateParameter("Foto", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, i + 100)
				AddParmFoto.AppendChunk(vetFoto)
				ocmd.Parameters.Append((AddParmFoto))
				ocmd.Execute()
			End If
		End If
		
		
saida: 
		
		' Runs after a stored photo or an oversized file: it restores the pointer, ends the
		' progress display, removes the file and clears Diret, so a later capture starts empty.
		VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		CR77Lib.oProgresso.CR_Termina()
		If ExisteArquivo(Diret) Then
			Kill(Diret)
		End If
		Diret = ""
		If acerto Then
			VBLibrary.VB6Methods.MsgBox6("Processo de Importação Concluído !", MsgBoxStyle.Exclamation, "Importação")
		Else
			VBLibrary.VB6Methods.MsgBox6("Nenhuma foto foi importada, revise o caminho e os arquivos a serem importados", MsgBoxStyle.Exclamation, "Importação")
		End If
		
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
		iUsaActivate = 1
		
	End Sub
	
	''' <summary>
	''' Refuses to unload while the toolbar's save button is active, setting Autorizado to False;
	''' otherwise it allows the unload.
	''' </summary>
	Public Sub CR_Unload(ByRef Autorizado As Boolean)
		
		If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva) Then
			Autorizado = False
			Exit Sub
		End If
		
		Autorizado = True
		
	End Sub
	
	''' <summary>
	''' Turns the column value into an Image. Byte arrays with at least two elements are decoded,
	''' and shorter ones give Nothing. Any failure, such as a DBNull that cannot be cast, is
	''' swallowed and also yields Nothing.
	''' </summary>
	Private Function setaImagePictureBox(ByVal pImagemBanco As Object) As System.Drawing.Image
		
		Try
			
			Dim pByteImagem() As Byte
			
			pByteImagem = CType(pImagemBanco, Byte())
			
			' GetUpperBound(0) is the length minus one, so a 1-byte array (bound 0) and an empty
			' one (bound -1) both skip decoding.
			If pByteImagem.GetUpperBound(0) > 0 Then
				
				' The stream is left open because an Image built by FromStream reads from it for
				' its whole lifetime.
				Dim objMs As New IO.MemoryStream(pByteImagem)
				
				setaImagePictureBox = System.Drawing.Image.FromStream(objMs)
				
			Else
				
				setaImagePictureBox = Nothing
				
			End If
			
		Catch ex As Exception
			
		End Try
		
	End Function
End Class
