Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Relatórios Especiais: lists the user reports registered in RELDOC_DETAL and hands the chosen one,
''' limited to the company of the session, to the report manager.
''' </summary>
Friend Class f77DlgRelatEspecial
    Inherits VBLibrary.VB6Form

    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lstRelatorios As VBLibrary.VB6ListBox
    ''' <summary>
    ''' The report manager is kept for the life of the form, and each print sets its logon, file
    ''' name, filter and formulas again.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>Category and code of each listed report, in list order.</summary>
    Private vtRelat As New List(Of String())

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Relatórios Especiais"
        Me.ClientSize = New System.Drawing.Size(420, 300)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        lstRelatorios = New VBLibrary.VB6ListBox With {.Location = New System.Drawing.Point(8, 48), .Size = New System.Drawing.Size(404, 244)}
        Controls.AddRange(New Control() {lstRelatorios, CRTBAR1})
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Dim rs As ADODB.Recordset
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")
        ' Rows come ordered by name, and each row adds one list item and one vtRelat entry, so a
        ' list position is also the index of that report's category and code.
        rs = HSIS.BDConexao.Execute("SELECT rldCodIdent, rldCodDetal, rldDenominacao FROM RELDOC_DETAL ORDER BY rldDenominacao", , 0)
        Do While Not rs.EOF
            ' Appending "" turns a Null field into an empty string before it is added or stored.
            lstRelatorios.AddItem(rs.Fields("rldDenominacao").Value & "")
            vtRelat.Add(New String() {rs.Fields("rldCodIdent").Value & "", rs.Fields("rldCodDetal").Value & ""})
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L1
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                ' ListIndex is -1 when no report is chosen, and indexing vtRelat with it would
                ' fail, so a message is shown instead.
                If lstRelatorios.ListIndex < 0 Then
                    Call oErr.CR_Msg(190, 64, "Crítica")
                    Exit Sub
                End If
                With Report1
                    .LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                    ' The file name comes from the category and code pair stored at the chosen
                    ' list position.
                    .ReportFileName = oModObj.CR_f76GetNomeExtRel(vtRelat(lstRelatorios.ListIndex)(0), vtRelat(lstRelatorios.ListIndex)(1))
                    ' Every listed report gets this same filter on
                    ' MATRICULA_EXTERNA.mteCodEmpresa, with the session company quoted as in the
                    ' other formulas.
                    .SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                    .SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 0)
                    If Not .Action(1) Then Call oErr.CR_ExibeErros(.CodErro, .MsgErro, 16, "Impressão", 0)
                End With
        End Select
        Exit Sub
L1:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

End Class
