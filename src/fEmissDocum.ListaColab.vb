' Fills LstColab with people from a base query, after replacing its contract-start and
' transfer-date conditions with the date ranges typed on the form. When CbTipoMov is set, it keeps
' only people whose two latest HIST_LOTACAO entries show the chosen kind of movement. Each list
' line shows company, branch, registration, name and situation, and its ItemData holds the person
' code.
Option Strict Off
Option Explicit On
Partial Friend Class fEmissDocum
  Inherits VBLibrary.VB6Form

  Private oTpPess As o77TipoPessoa = New o77TipoPessoa
  Private sTipoPessoa As String = ""
  ''' <summary>
  ''' Base query text that sListaColab copies right after calling sApuraFiltro and sMontaSqlExterno,
  ''' then rewrites and orders.
  ''' </summary>
  Private SqlPrinc As String = ""
  Private SF As String = ""

  ''' <summary>
  ''' InitializeComponents groups these controls into the cmdOper, cmdPLst, opSexo, opAbrang and
  ''' opCand control arrays, in the listed order.
  ''' </summary>
  Public WithEvents cmdOper_005 As VBLibrary.VB6CommandButton
  Public WithEvents opAbrang_005 As VBLibrary.VB6OptionButton
  Public WithEvents opAbrang_004 As VBLibrary.VB6OptionButton
  Public WithEvents cmdPLst_004 As VBLibrary.VB6CommandButton
  Public WithEvents cmdPLst_000 As VBLibrary.VB6CommandButton
  Public WithEvents opAbrang_003 As VBLibrary.VB6OptionButton
  Public WithEvents opAbrang_002 As VBLibrary.VB6OptionButton
  Public WithEvents opAbrang_001 As VBLibrary.VB6OptionButton
  Public WithEvents opAbrang_000 As VBLibrary.VB6OptionButton
  Public WithEvents opCand_001 As VBLibrary.VB6OptionButton
  Public WithEvents opCand_000 As VBLibrary.VB6OptionButton
  Public WithEvents opSexo_000 As VBLibrary.VB6OptionButton
  Public WithEvents opSexo_001 As VBLibrary.VB6OptionButton
  Public WithEvents cmdPLst_003 As VBLibrary.VB6CommandButton
  Public WithEvents cmdPLst_002 As VBLibrary.VB6CommandButton
  Public WithEvents cmdPLst_001 As VBLibrary.VB6CommandButton

  '------------------------------------------------------------------------------------------------------
  Sub sListaColab()
    '------------------------------------------------------------------------------------------------------
    Dim SqlCBX As String
    Dim sDescricao As String
    Dim rsNames As ADODB.Recordset
    Dim rsAux As ADODB.Recordset
    Dim Sql As String = ""
    Dim nPos As Object = Nothing
    Dim nEmpresa As String = ""
    Dim nFilial As String = ""
    Dim Lotacao As String = ""

    On Error GoTo TrataErro

    Call sApuraFiltro()

    Call sMontaSqlExterno()

    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

    Sql = SqlPrinc

    SqlCBX = Sql

    ' Text before the column is kept, and the new range from txeDataInicio to txeDataFinal takes
    ' its place. The old condition is dropped up to the next "and", and the rest is appended from
    ' there. With no later "and", nothing follows the range.
    nPos = InStr(1, Sql, "PESSOA_FUNC.pfuDtInicioContrato", vbTextCompare)
    If nPos > 0 Then
        SqlCBX = Strings.Left(Sql, nPos - 1)
        SqlCBX = SqlCBX & "(PESSOA_FUNC.pfuDtInicioContrato >= " & CR77Lib.oLib.CR_FormatData(txeDataInicio.FormattedText, CR77LibLogin.HSIS.BDClasse)
        SqlCBX = SqlCBX & " and PESSOA_FUNC.pfuDtInicioContrato <= " & CR77Lib.oLib.CR_FormatData(txeDataFinal.FormattedText, CR77LibLogin.HSIS.BDClasse)
        SqlCBX = SqlCBX & ") "
        nPos = InStr(nPos, Sql, "and", vbTextCompare)
        If nPos > 0 Then
            SqlCBX = SqlCBX & Strings.Right(Sql, VBLibrary.VB6Methods.Len6(Sql) - nPos + 1)
        End If
        Sql = SqlCBX
    End If

    ' The transfer date gets the same replacement, but everything after the column is discarded,
    ' so this range closes the filter.
    nPos = InStr(1, Sql, "HIST_LOTACAO.hltDataEntrada", vbTextCompare)
    If nPos > 0 Then
        SqlCBX = Strings.Left(Sql, nPos - 1)
        SqlCBX = SqlCBX & "(HIST_LOTACAO.hltDataEntrada >= " & CR77Lib.oLib.CR_FormatData(MskDtTransfInic.FormattedText, CR77LibLogin.HSIS.BDClasse)
        SqlCBX = SqlCBX & " and HIST_LOTACAO.hltDataEntrada <= " & CR77Lib.oLib.CR_FormatData(MskDtTransfFim.FormattedText, CR77LibLogin.HSIS.BDClasse)
        SqlCBX = SqlCBX & ") "
    End If

    SqlCBX = SqlCBX & " ORDER BY mteNomeExtenso, mteNroMatrExterno"

    rsNames = CR77LibLogin.HSIS.BDConexao.Execute(SqlCBX, , 0)

    If rsNames.EOF Then

        Call LstColab.Clear()

        Call CR77Lib.oErr.CR_Msg(289, MsgBoxStyle.Critical, "Crítica")

        Call sFechaRs(rsNames)

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

    End If

    Call LstColab.Clear()

    Do While Not rsNames.EOF

        ' If the person has no history up to MskDtTransfFim, they are skipped.
        If CbTipoMov.Text <> "" Then

            SqlCBX = "SELECT hltCodEmpresa, hltNroFilial, hltCodLotacao"
            SqlCBX = SqlCBX & " From HIST_LOTACAO"
            SqlCBX = SqlCBX & " WHERE hltCodPessoa = " & rsNames.Fields("mteCodPessoa").Value
            SqlCBX = SqlCBX & " and hltDataEntrada <= " & CR77Lib.oLib.CR_FormatData(MskDtTransfFim.FormattedText, CR77LibLogin.HSIS.BDClasse)
            SqlCBX = SqlCBX & " Order by hltDataEntrada desc"

            rsAux = CR77LibLogin.HSIS.BDConexao.Execute(SqlCBX, , 0)

            If rsAux.EOF = False Then

                ' Only the newest two rows are compared, because Exit Do ends the loop after one
                ' pass, and a person with a single row is skipped. The first digit of CbTipoMov
                ' picks the rule. 1 keeps a company change, 2 keeps a branch change within the
                ' same company, and 3 keeps a lotação change within the same company and branch.
                ' Other digits keep the person, and a non-numeric first character makes CDbl raise
                ' into TrataErro.
                Do While rsAux.EOF = False

                    nEmpresa = CStr(rsAux.Fields("hltCodEmpresa").Value)
                    nFilial = CStr(rsAux.Fields("hltNroFilial").Value)
                    Lotacao = CStr(rsAux.Fields("hltCodLotacao").Value)

                    rsAux.MoveNext()

                    If rsAux.EOF Then
                        GoTo Proximo
                    End If

                    If CDbl(Strings.Left(CbTipoMov.Text, 1)) = 1 Then
                        If nEmpresa = rsAux.Fields("hltCodEmpresa").Value Then
                            GoTo Proximo
                        End If
                    ElseIf CDbl(Strings.Left(CbTipoMov.Text, 1)) = 2 Then
                        If nEmpresa <> rsAux.Fields("hltCodEmpresa").Value Then
                            GoTo Proximo
                        Else
                            If nFilial = rsAux.Fields("hltNroFilial").Value Then
                                GoTo Proximo
                            End If
                        End If
                    ElseIf CDbl(Strings.Left(CbTipoMov.Text, 1)) = 3 Then
                        If nEmpresa <> rsAux.Fields("hltCodEmpresa").Value OrElse nFilial <> rsAux.Fields("hltNroFilial").Value Then
                            GoTo Proximo
                        End If
                        If Lotacao = rsAux.Fields("hltCodLotacao").Value Then
                            GoTo Proximo
                        End If
                    End If

                    Exit Do

                Loop

            Else

                GoTo Proximo

            End If

        End If

        ' The name is padded to exactly 38 characters. A blank situation becomes "1", and the
        ' situation is shown as the last two characters after a "00" prefix, so "3" gives "03" and
        ' blank gives "01".
        sDescricao = rsNames.Fields("mteCodEmpresa").Value & " - " & CR77Lib.oLib.CR_fAjustaDireita(rsNames.Fields("mteNroFilial").Value, 4, "0") & " - " & CR77Lib.oLib.CR_fAjustaDireita(rsNames.Fields("mteNroMatrExterno").Value, 10, "0") & " - " & Strings.Left(Trim(rsNames.Fields("mteNomeExtenso").Value) & Space(38), 38) & " - " & Strings.Right(VBLibrary.VB6Methods.String6(2, "0") & If(Trim(rsNames.Fields("mteUltSituacao").Value) = "", "1", Trim(rsNames.Fields("mteUltSituacao").Value)), 2)

        Call LstColab.AddItem(sDescricao, -1)

        LstColab.ItemData(LstColab.NewIndex) = rsNames.Fields("mteCodPessoa").Value

Proximo:

        ' This runs for every person, kept or skipped, so each history recordset is closed before
        ' the next query.
        Call sFechaRs(rsAux)

        rsNames.MoveNext()

    Loop

    Call sFechaRs(rsNames)

    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    Exit Sub

' Any runtime error, including a failed query, restores the cursor, closes both recordsets and
' shows the error number and description.
TrataErro:

    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    Call sFechaRs(rsAux)
    Call sFechaRs(rsNames)

    Call VBLibrary.VB6Methods.MsgBox6(Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "AVISO")

    Exit Sub

End Sub
  '------------------------------------------------------------------------------------------------------
  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    '------------------------------------------------------------------------------------------------------
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()>
  Public Sub New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub InitializeComponents()
    MyBase.ObjectIsInitializing = True
    InitializeComponent()
    cmdOper = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdOper_005})
    cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_021, cmdPLst_020, cmdPLst_012, cmdPLst_013, cmdPLst_014, cmdPLst_018, cmdPLst_019, cmdPLst_016, cmdPLst_017, cmdPLst_015, cmdPLst_003, cmdPLst_002, cmdPLst_001, cmdPLst_004, cmdPLst_000})
    opSexo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opSexo_000, opSexo_001})
    opAbrang = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAbrang_005, opAbrang_004, opAbrang_003, opAbrang_002, opAbrang_001, opAbrang_000})
    opCand = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opCand_001, opCand_000})
    MyBase.ObjectIsInitializing = False
  End Sub

  ''' <summary>
  ''' The base Dispose runs in Finally even if disposing the components throws.
  ''' </summary>
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
