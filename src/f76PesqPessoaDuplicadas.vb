' A modal dialog that checks whether a person's PIS, RG and CPF numbers already appear in other
' records and, if they do, lists those records so the user can decide whether to go on. The caller
' sets the three CR_ properties and then calls CR_Verifica. CR_Verifica runs the lookup through
' oPesqDup and then either unloads the form without showing it, or fills the grid and shows the
' form modally. The result goes back through the shared flag I_fContinua, which the Cancel and
' Continue buttons set before unloading.
Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Friend Class f76PesqPessoaDuplicadas
    Inherits VBLibrary.VB6Form

    Private oPesqDup As New o76PesqColDuplicado

    ''' <summary>
    ''' These start empty and change only through the write-only CR_ properties, so set them before
    ''' CR_Verifica, because both lookups read them.
    ''' </summary>
    Private mNroPIS As String = ""
    Private mNroRG As String = ""
    Private mNroCPF As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    Public WriteOnly Property CR_NroPIS() As String
        Set(value As String)
            mNroPIS = value
        End Set
    End Property

    Public WriteOnly Property CR_NroCPF() As String
        Set(value As String)
            mNroCPF = value
        End Set
    End Property

    Public WriteOnly Property CR_NroRG() As String
        Set(value As String)
            mNroRG = value
        End Set
    End Property
    ''' <summary>
    ''' A return code of 1 continues silently and 2 stops silently. Any other value, including 0,
    ''' which sMostraGrid treats as matches found, fills the grid and waits for the user.
    ''' </summary>
    Public Sub CR_Verifica()
        On Error GoTo L1

        With oPesqDup
            .TotalSet = True
            .MontaSet(mNroPIS, mNroRG, mNroCPF)

            If .Retorno = 1 Then
                I_fContinua = True
                GoTo L2
            ElseIf .Retorno = 2 Then
                I_fContinua = False
                GoTo L2
            Else
                I_fContinua = False
                ' sMostraGrid runs MontaSet again with the same three numbers and reads every
                ' matching row itself.
                sMostraGrid()
                ' Show(1) is modal, so this call returns only after a button unloads the form, and
                ' by then I_fContinua holds the user's choice.
                Me.Show(1, Nothing)
            End If
        End With

L0:
        Exit Sub
' After an error the message is shown and the sub leaves through L0, so the form is neither shown
' nor unloaded, and I_fContinua keeps the last value given to it.
L1:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Verificação", 0)
        Resume L0
L2:
        'não usar crexit aqui, pois em caso de erro os dados não seriam retornados ao programa principal
        VB6Methods.Unload6(Me)
    End Sub

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        I_fContinua = False
        VB6Methods.Unload6(Me)
    End Sub
    Private Sub cmdContinua_Click() Handles cmdContinua.Click
        I_fContinua = True
        VB6Methods.Unload6(Me)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        'centraliza o formulário
        Me.Left = 3400
        Me.Top = 5650

        With oPesqDup
            ' The lookup object gets its database connection and database type here.
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        With grGrid
            .Cols = 6
            ' The row count follows the grid height at 230 units per row; for example, a height of
            ' 2300 gives 10 rows, with row 0 holding the headers.
            .Rows = .Height / 230
            .set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(0, 800)
            .set_ColWidth(1, 500)
            .set_ColWidth(2, 800)
            .set_ColWidth(3, 1000)
            .set_ColWidth(4, 800)
            .set_ColWidth(5, 7000)

            .Row = 0
            .Col = 0
            .Text = "Empresa"
            .Col = 1
            .Text = "Filial"
            .Col = 2
            .Text = "Matrícula"
            .Col = 3
            .Text = "Tipo Pessoa"
            .Col = 4
            .Text = "Situação"
            .Col = 5
            .Text = "Observação"

        End With

        ' Because the default is False, closing the form any way other than Continue counts as not
        ' continuing.
        I_fContinua = False


    End Sub

    Private Sub sMostraGrid()

        On Error GoTo L1
        Dim i As Short
        Dim iDiasRescisao As Short
        Dim bCPFAtivo As Boolean
        bCPFAtivo = False

        grGrid.Enabled = True
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With oPesqDup
            .TotalSet = True
            .MontaSet(mNroPIS, mNroRG, mNroCPF)

            If .Retorno = 0 Then

                i = 1

                ' Records are read while Retorno stays 0, moving on with LeProximo, and each
                ' record fills grid row i starting at 1, just below the header.
                While (.Retorno = 0)

                    With grGrid
                        .Row = i
                        .Col = 0
                        .set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                        .Text = oPesqDup.CodEmpresa
                        .Col = 1
                        .set_ColAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                        .Text = CStr(oPesqDup.NroFilial)
                        .Col = 2
                        .set_ColAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                        .Text = CStr(oPesqDup.NroMatrExterno)
                        .Col = 3
                        .set_ColAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                        .Text = oPesqDup.TipoPessoa
                        .Col = 4
                        .set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                        ' A situation code of "3" is shown as dismissed; any other value counts as
                        ' active and sets bCPFAtivo.
                        If oPesqDup.UltSituacao = "3" Then
                            .Text = "Demitido"
                        Else
                            .Text = "Ativo"
                            bCPFAtivo = True
                        End If
                        .Col = 5
                        .set_ColAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                        If oPesqDup.UltSituacao = "3" Then
                            If oPesqDup.DtRescisao = "" Then
                                .Text = ""
                            Else
                                ' This counts the days since the termination date; for example, a
                                ' date 30 days ago shows "(30 dias)". The count is a Short, so
                                ' more than 32767 days overflows and goes to L1.
                                iDiasRescisao = VB6VariantMethods.DateDiff6("d", oPesqDup.DtRescisao, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                .Text = "Demitido em " & VB6Methods.Format6(oPesqDup.DtRescisao, "dd/mm/yyyy", 0, 0) & " - (" & CStr(iDiasRescisao) & " dias)"
                            End If
                            If oPesqDup.CodMotivoSaida <> "" Then
                                .Text = .Text & " Motivo: " & oPesqDup.CodMotivoSaida & "-" & oModObj.CR_fGetDescrCarac("MOTVOSAI", oPesqDup.CodMotivoSaida)
                            End If
                        End If
                        ' A candidate record replaces the whole observation text, including any
                        ' dismissal note.
                        If oPesqDup.Candidato = 1 Then
                            .Text = "Candidato"
                        End If

                        i = i + 1

                        ' The grid grows by one row whenever the next index would pass the last
                        ' row, so row i always exists.
                        If i > grGrid.Rows - 1 Then
                            grGrid.Rows = i + 1
                        End If
                    End With

                    .LeProximo()
                    ' DoEvents keeps the window responsive while many records are listed.
                    VB6Methods.DoEvents6()

                End While
            End If
        End With

L0:

        ' This also runs after an error, since L1 resumes at L0; for this customer ID an active
        ' match disables Continue.
        If HSIS.CustomID = "CST0042" Then 'ID do cliente
            If bCPFAtivo Then
                VB6Methods.MsgBox6("CPF já ativo na base de dados!", MsgBoxStyle.Critical, "Crítica")
                cmdContinua.Enabled = False
            End If

        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

L1:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
        Resume L0
    End Sub

    ''' <summary>
    ''' Errors are ignored while the lookup object is released.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        oPesqDup = Nothing
    End Sub
End Class
