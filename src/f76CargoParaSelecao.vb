Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Cargos para Seleção via WEB: lists the enabled jobs of the company's job table and keeps, in
''' RES_CARGO_SELECAO_WEB, the ones ticked as open to candidates on the web.
''' </summary>
Friend Class f76CargoParaSelecao
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Lists the job rows with Habilitado = 0 for company P_EmpCargo and ticks each one that
    ''' already has a RES_CARGO_SELECAO_WEB row for the current company. Saving replaces that
    ''' company's rows with one row per ticked job. The list box and vtCargos are filled in the same
    ''' loop, so one index points at both the display text and the job code.
    ''' </summary>
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lstCargos As System.Windows.Forms.CheckedListBox
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Job codes in list order. Index i of lstCargos is vtCargos(i), and that value is what the
    ''' save loop inserts.
    ''' </summary>
    Private vtCargos As New List(Of String)

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Cargos para Seleção via WEB"
        Me.ClientSize = New System.Drawing.Size(420, 360)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        lstCargos = New System.Windows.Forms.CheckedListBox With {.Location = New System.Drawing.Point(8, 48), .Size = New System.Drawing.Size(404, 304), .CheckOnClick = True}
        Controls.AddRange(New Control() {lstCargos, CRTBAR1})
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        lsUsrPrivInd = S_Priv.IdentifCand
        sMostraTela()
    End Sub

    Private Sub sMostraTela()
        Dim rs As ADODB.Recordset
        lstCargos.Items.Clear()
        vtCargos.Clear()
        ' The first placeholder takes HSIS.CodEmpresa for the web table and the second takes
        ' P_EmpCargo for the job table. The LEFT JOIN leaves cswCodCargo null for a job that is
        ' not yet selected, which is what leaves its box unticked.
        rs = fAbreParam(HSIS.BDConexao, "SELECT C.CodCargo, C.Denominacao, W.cswCodCargo FROM CES_CARGO C" &
            " LEFT JOIN RES_CARGO_SELECAO_WEB W ON W.cswCodEmpresa = ? AND W.cswCodCargo = C.CodCargo" &
            " WHERE C.CodEmpresa = ? AND C.Habilitado = 0 ORDER BY C.CodCargo", HSIS.CodEmpresa, P_EmpCargo)
        Do While Not rs.EOF
            vtCargos.Add(rs.Fields("CodCargo").Value & "")
            lstCargos.Items.Add(rs.Fields("CodCargo").Value & " - " & rs.Fields("Denominacao").Value, Not IsDBNull(rs.Fields("cswCodCargo").Value))
            rs.MoveNext()
        Loop
        rs.Close()
        CRTBAR1.CR_SetBarra("0001100")
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim i As Integer
        On Error GoTo L1
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "SALVA"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINCLUI, 0) Then Exit Sub
                ' Saving is a full replace: all of the company's rows are deleted and then one row
                ' is inserted per ticked item, so unticking a job removes it.
                sExecParam(HSIS.BDConexao, "DELETE FROM RES_CARGO_SELECAO_WEB WHERE cswCodEmpresa = ?", HSIS.CodEmpresa)
                For i = 0 To lstCargos.Items.Count - 1
                    If lstCargos.GetItemChecked(i) Then
                        sExecParam(HSIS.BDConexao, "INSERT INTO RES_CARGO_SELECAO_WEB (cswCodEmpresa, cswCodCargo) VALUES (?, ?)", HSIS.CodEmpresa, vtCargos(i))
                    End If
                Next
                oAudit.CR_Registra("Cargos para Seleção via WEB/Edita")
                sMostraTela()
            Case "CANCELA"
                ' Reloading from the database throws away ticks that were not saved.
                sMostraTela()
        End Select
        Exit Sub
L1:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

End Class
