' Shows and edits one person's preference record: hobbies, preferences, restrictions, how they
' feel, suggestions, and shoe, trousers and shirt sizes. The caller sets the write-only CR_
' properties and then calls CR_Exibe, which fills the status bar, loads the stored record through
' oCadPref and shows the form. The text boxes' Change handlers switch the toolbar to its edited
' state, but not while fLoading is set during a load. The toolbar handler saves, reloads on
' cancel, or closes the form. While the Cancel button is active, CR_Unload refuses to close and
' Form_QueryUnload asks the user first.
Option Strict Off
Option Explicit On
Partial Friend Class f77CadPreferencias

	''' <summary>
	''' Loads and saves the records; Form_Load gives it its database class and connection, and
	''' Form_Unload releases it.
	''' </summary>
	Private oCadPref As New o77CadPreferencias
	Private mPessoaFisica As Boolean
	Private mCadastroNormal As Boolean
	Private mCodPessoa As Integer
	Private mMatricula As Integer
	Private mNroFilial As Short
	Private mTipoPessoa As String = ""
	Private mCodAgrupMatr As String = ""
	Private mNomePessoa As String = ""
	Private mCandidato As Short
	''' <summary>
	''' Privilege codes read in Form_Load and checked before each save.
	''' </summary>
	Private lsUsrPrivInd As String = ""
	''' <summary>
	''' True while sCarregaPreferencias fills the text boxes, so the Change handlers do not treat
	''' programmatic filling as a user edit.
	''' </summary>
	Private fLoading As Boolean

	''' <summary>
	''' The CR_ properties only store values; they must be set before CR_Exibe, which reads them for
	''' the status bar and uses mCodPessoa to pick the record.
	''' </summary>
	Public WriteOnly Property CR_PessoaFisica() As Boolean
		Set(ByVal Value As Boolean)
            mPessoaFisica = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CadastroNormal() As Boolean
		Set(ByVal Value As Boolean)
            mCadastroNormal = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CodPessoa() As Integer
		Set(ByVal Value As Integer)
            mCodPessoa = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_Matricula() As Integer
		Set(ByVal Value As Integer)
            mMatricula = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_NroFilial() As Short
		Set(ByVal Value As Short)
            mNroFilial = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_TipoPessoa() As String
		Set(ByVal Value As String)
            mTipoPessoa = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CodAgrupMatr() As String
		Set(ByVal Value As String)
            mCodAgrupMatr = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_NomePessoa() As String
		Set(ByVal Value As String)
            mNomePessoa = Value
		End Set
	End Property

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Me.ObjectIsInitializing = False
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me) '½ Esta TAG não pode ser retirada, pois é por ela que é atribuido o 'CodForm' para cada tela ¾
		
		Me.Icon = CType(CR77LibView.FMDI, VBLibrary.VB6Form).Icon
		
		CR77LibView.CR_s76CenterForm(Me)

        'Busca o códigos de privilégios possíveis para essa opção de menu
        lsUsrPrivInd = CR77Lib.I_PrivCad

        ' The same toolbar string is restored after Cancel, and the Change handlers set a
        ' different one.
        CRTBAR1.CR_SetBarra("0002200")

        'Seta as propriedades da conexão e da classe
        With oCadPref
            ' Both later calls on oCadPref, BuscaPreferencias and SalvaPreferencias, run on the
            ' class and connection set here.
            .BDClasse = CR77LibLogin.HSIS.BDClasse
            CR77LibLogin.SetaConexao(.BDConexao)
        End With

        If Not CR77LibLogin.HSIS.IndCandidato Then
            Me.HelpContextID = 0
        Else
            Me.HelpContextID = 0
        End If

	End Sub
	
	''' <summary>
	''' Autorizado comes back False while the Cancel button is active, that is, while edits are
	''' pending, so the caller can keep the form open.
	''' </summary>
	Public Sub CR_Unload(ByRef Autorizado As Boolean)

        'Cancela a inclusão
        If CRTBAR1.CR_BotaoAtivo(CR77Lib.olTB6_Cancelar) Then
            Autorizado = False
            Exit Sub
        End If
		
		Autorizado = True
		
	End Sub
	
	''' <summary>
	''' Returns True unless an error is raised; on error it shows a message, returns False and still
	''' resets the mouse pointer at Link_Exit.
	''' </summary>
	Public Function CR_Exibe() As Boolean

        On Error GoTo Link_Err

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        CR_Exibe = True

        'Exibe tipo de pessoa (Física ou Jurídica)
        If Not mPessoaFisica Then
            stBar.Panels.Item(3).Text = "Jurídica"
        Else
            stBar.Panels.Item(3).Text = "Física"
        End If

        'Exibe o tipo de cadastro (Normal ou Reduzido)
        If Not mCadastroNormal Then
            stBar.Panels.Item(4).Text = "Reduzido"
        Else
            stBar.Panels.Item(4).Text = "Normal"
        End If

        ' Pads the branch number to four digits, so 7 shows as "0007".
        stBar.Panels.Item(1).Text = VBLibrary.VB6Methods.Format6(mNroFilial, "000#", 0, 0)
        stBar.Panels.Item(2).Text = mTipoPessoa
        stBar.Panels.Item(5).Text = mNomePessoa

        sCarregaPreferencias()

        Me.Show(0, Nothing)

        Me.ZOrder(0)
        VBLibrary.VB6Methods.DoEvents6()

Link_Exit:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Function

Link_Err:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)
        CR_Exibe = False
        Resume Link_Exit

	End Function

	''' <summary>
	''' Fills the boxes from the stored record, or clears them when none exists. Link_Exit resets
	''' fLoading on both success and error, so edits made afterwards are still detected.
	''' </summary>
	Private Sub sCarregaPreferencias()

        On Error GoTo Link_Err

        fLoading = True

        Dim oPreferencia As o77Preferencias

        oPreferencia = oCadPref.BuscaPreferencias(mCodPessoa)

        With oPreferencia

            ' A CodPessoa of zero means no saved record exists, and the text boxes are cleared.
            If .CodPessoa <> 0 Then

                txHobbies.Text = .Hobbies
                txPreferencias.Text = .Preferencias
                txRestricoes.Text = .Restricoes
                txComoSeSente.Text = .Reconhecimento
                txSugestoes.Text = .Sugestoes
                txTamCalcado.Text = .TamCalcado
                txTamCalca.Text = .TamCalca
                txTamCamisa.Text = .TamCamisa

            Else

                sLimpaTela()

            End If

        End With

Link_Exit:
        oPreferencia = Nothing
        fLoading = False
        Exit Sub

Link_Err:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da tela", 0)
        Resume Link_Exit

	End Sub
	
	''' <summary>
	''' Handles the Exit, Save and Cancel buttons; any error raised in a branch is reported under
	''' "Operação" and the pointer is reset.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo Link_Err

        Dim oPreferencia As New o77Preferencias

        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "SALVA"

                ' Without update privilege the save is skipped silently and the toolbar stays in
                ' its edited state.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.L_Atualizar, 0) Then Exit Sub

                ' Non-numeric sizes, such as a box left empty by sLimpaTela, become "0" so the
                ' CShort conversions below do not fail. A numeric value outside the Short range,
                ' such as "40000", still raises, and then nothing is saved. "12.5" passes the
                ' check and CShort rounds it to 12.
                If Not VBLibrary.VB6Methods.IsNumeric6(txTamCalcado.Text) Then
                    txTamCalcado.Text = "0"
                End If
                If Not VBLibrary.VB6Methods.IsNumeric6(txTamCalca.Text) Then
                    txTamCalca.Text = "0"
                End If
                If Not VBLibrary.VB6Methods.IsNumeric6(txTamCamisa.Text) Then
                    txTamCamisa.Text = "0"
                End If

                With oPreferencia
                    ' A new object is filled from the screen, keyed by mCodPessoa; all eight
                    ' fields are sent on every save.
                    .CodPessoa = mCodPessoa
                    .Hobbies = txHobbies.Text
                    .Preferencias = txPreferencias.Text
                    .Restricoes = txRestricoes.Text
                    .Reconhecimento = txComoSeSente.Text
                    .Sugestoes = txSugestoes.Text
                    .TamCalcado = CShort(txTamCalcado.Text)
                    .TamCalca = CShort(txTamCalca.Text)
                    .TamCamisa = CShort(txTamCamisa.Text)

                    ' If this write raises, the audit entry and the toolbar change below are
                    ' skipped and the error is shown.
                    oCadPref.SalvaPreferencias(oPreferencia)                 'Grava no banco
                    ' The audit text records the registration number, not CodPessoa.
                    CR77Lib.oAudit.CR_Registra("Cad.Pessoal/Preferencias/Matr.: " & mMatricula)

                    CRTBAR1.CR_ClicaBotao(CR77Lib.olTB7_Salvar_Ok)
                End With


            ' Discards edits by reloading the stored record, then restores the toolbar state set
            ' in Form_Load.
            Case "CANCELA"
                sCarregaPreferencias()
                CRTBAR1.CR_SetBarra("0002200")

        End Select

Link_Exit:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Link_Err:

        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

        Resume Link_Exit

	End Sub
	
	Private Sub sLimpaTela()
		
		txHobbies.Text = ""
		txPreferencias.Text = ""
		txRestricoes.Text = ""
		txComoSeSente.Text = ""
		txSugestoes.Text = ""
		txTamCalcado.Text = ""
		txTamCamisa.Text = ""
		txTamCalca.Text = ""
		
	End Sub
	
	''' <summary>
	''' With edits pending, the user is asked before closing. On Yes, Cancel is set nonzero, which
	''' stops this unload, and the Cancel button is pressed to discard the edits. On No, Cancel is
	''' left unchanged and the close goes on.
	''' </summary>
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
		
		On Error Resume Next
		
		'Saída
		If CRTBAR1.CR_BotaoAtivo(CR77Lib.olTB6_Cancelar) Then
			If CR77Lib.oErr.CR_Msg(1, 36, "Saída") = vbYes Then
				Cancel = -1
				CRTBAR1.CR_ClicaBotao(CR77Lib.olTB6_Cancelar)
			End If
			Exit Sub
		End If
		
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

		On Error Resume Next
		
		oCadPref = Nothing
		
	End Sub
	
	''' <summary>
	''' Each text box's Change handler follows this pattern: any user change marks the form as
	''' edited, and changes made while fLoading is set are ignored.
	''' </summary>
	Private Sub txComoSeSente_Change() Handles txComoSeSente.Change
		
		'Sinaliza que foi mexido
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("0001100")
        End If
		
	End Sub
	
	Private Sub txHobbies_Change() Handles txHobbies.Change
		
		'Sinaliza que foi mexido
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("0001100")
        End If
		
	End Sub
	
	Private Sub txPreferencias_Change() Handles txPreferencias.Change
		
		'Sinaliza que foi mexido
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("0001100")
        End If
		
	End Sub
	
	Private Sub txRestricoes_Change() Handles txRestricoes.Change
		
		'Sinaliza que foi mexido
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("0001100")
        End If
		
	End Sub
	
	Private Sub txSugestoes_Change() Handles txSugestoes.Change
		
		'Sinaliza que foi mexido
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("0001100")
        End If
		
	End Sub
	
	Private Sub txTamCalca_Change() Handles txTamCalca.Change
		
		'Sinaliza que foi mexido
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("0001100")
        End If
		
	End Sub
	
	Private Sub txTamCalcado_Change() Handles txTamCalcado.Change
		
		'Sinaliza que foi mexido
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("0001100")
        End If
		
	End Sub
	
	Private Sub txTamCamisa_Change() Handles txTamCamisa.Change
		
		'Sinaliza que foi mexido
        If Not fLoading Then
            CRTBAR1.CR_SetBarra("0001100")
        End If
		
	End Sub

End Class
