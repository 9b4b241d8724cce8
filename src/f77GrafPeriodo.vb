Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' A chart dialog of a period: takes the period and the grouping of the chart, and hands the chart
''' report to the report manager. Each chart (f77GrafRescisao, f77GrafTipoRecrutamento) names its
''' caption, the first grouping, the date field the period filters and the report.
''' </summary>
Friend MustInherit Class f77GrafPeriodo
    Inherits VBLibrary.VB6Form

    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents txeDataInicio As VBLibrary.VB6TextBox
    Public WithEvents txeDataFim As VBLibrary.VB6TextBox
    Public WithEvents cbQuebra As VBLibrary.VB6ComboBox
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' The four values are set once by the subclass constructor and read by InitializeComponents
    ''' and the print handler.
    ''' </summary>
    Private ReadOnly mTitulo As String
    Private ReadOnly mQuebra As String
    Private ReadOnly mCampoData As String
    Private ReadOnly mRelatorio As String

    Protected Sub New(ByVal pTitulo As String, ByVal pQuebra As String, ByVal pCampoData As String, ByVal pRelatorio As String)
        MyBase.New()
        ' These fields must be assigned before InitializeComponents runs, because it reads mTitulo
        ' for the caption and mQuebra for the first grouping; reversing the order would leave both
        ' empty.
        mTitulo = pTitulo
        mQuebra = pQuebra
        mCampoData = pCampoData
        mRelatorio = pRelatorio
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = mTitulo
        Me.ClientSize = New System.Drawing.Size(420, 150)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        txeDataInicio = sCampo("Data Inicial", 50)
        txeDataFim = sCampo("Data Final", 80)
        Controls.Add(New VBLibrary.VB6Label With {.Text = "Gráfico por", .Location = New System.Drawing.Point(12, 113), .AutoSize = True})
        cbQuebra = New VBLibrary.VB6ComboBox With {.Location = New System.Drawing.Point(120, 110), .Width = 3000, .DropDownStyle = ComboBoxStyle.DropDownList}
        cbQuebra.AddItem(mQuebra)
        cbQuebra.AddItem("Lotação")
        cbQuebra.AddItem("Cargo")
        cbQuebra.ListIndex = 0
        Controls.Add(cbQuebra)
        Controls.Add(CRTBAR1)
        Me.ObjectIsInitializing = False
    End Sub

    Private Function sCampo(ByVal pTitulo As String, ByVal pTop As Integer) As VBLibrary.VB6TextBox
        Controls.Add(New VBLibrary.VB6Label With {.Text = pTitulo, .Location = New System.Drawing.Point(12, pTop + 3), .AutoSize = True})
        ' The label sits 3 pixels lower than its box so their text lines up, and MaxLength 10 fits
        ' a full dd/mm/yyyy date.
        sCampo = New VBLibrary.VB6TextBox With {.Location = New System.Drawing.Point(120, pTop), .Width = 1350, .MaxLength = 10}
        Controls.Add(sCampo)
    End Function

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L1
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                ' fData returns Nothing, the minimum Date, for text that does not parse, so
                ' comparing against Nothing rejects an empty or malformed field.
                If fData(txeDataInicio.Text) = Nothing Or fData(txeDataFim.Text) = Nothing Then
                    Call oErr.CR_Msg(22, 16, "Crítica")
                    Exit Sub
                End If
                ' Only an end date before the start date is rejected; equal dates give a one-day
                ' period.
                If fData(txeDataFim.Text) < fData(txeDataInicio.Text) Then
                    Call oErr.CR_Msg(238, 16, "Crítica")
                    Exit Sub
                End If
                With Report1
                    .LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                    ' Both ends of the period are inclusive, and each date is written as
                    ' year,month,day without leading zeros for the report's Date function, on the
                    ' field the subclass named.
                    .SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Replace(HSIS.CodEmpresa, "'", "''") & "'" &
                        " and {" & mCampoData & "} >= Date(" & Format(fData(txeDataInicio.Text), "yyyy,M,d") & ")" &
                        " and {" & mCampoData & "} <= Date(" & Format(fData(txeDataFim.Text), "yyyy,M,d") & ")"
                    .SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 0)
                    ' Quebra takes the combo position: 0 for the subclass's own grouping, 1 for
                    ' Lotação and 2 for Cargo, in the order the items were added.
                    .SetFormula("Quebra= " & cbQuebra.ListIndex, 1)
                    .ReportFileName = CR_f76MontaNomeExterno(mRelatorio, False, 0)
                    If Not .Action(1) Then Call oErr.CR_ExibeErros(.CodErro, .MsgErro, 16, "Impressão", 0)
                End With
        End Select
        Exit Sub
L1:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    ''' <summary>The date typed as dd/mm/yyyy; Nothing when the text is no such date.</summary>
    Private Function fData(ByVal pTexto As String) As Date
        ' The invariant culture makes the slashes literal, and d/M/yyyy accepts one or two digits
        ' for day and month with a four-digit year; on failure TryParseExact writes the minimum
        ' Date into the return value.
        Date.TryParseExact(Trim(pTexto), "d/M/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, fData)
    End Function

End Class
