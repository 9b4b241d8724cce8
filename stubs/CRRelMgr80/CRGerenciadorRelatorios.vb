' PLAIN STAND-IN for CRRelMgr80 (the suite's report manager around the report engine). It draws no
' report: Action shows a preview window listing the report file, the selection formula, the
' formulas and the logon/subreport settings that the calling code computed; Exporta (or a
' disk-file destination) writes the same listing to PrintFileName. The last job is kept in
' CRGerenciadorRelatorios.UltimoTrabalho so a test can read what was handed over.
Namespace CRRelMgr80

    Public Enum CrExpDestinationType
        crETD_Window = 0
        crETD_DiskFile = 1
    End Enum

    Public Enum CrExpFormatType
        crETF_ColumSpacedText = 7
        crETF_Text = 8
    End Enum

    Public Class CRGerenciadorRelatorios

        ''' <summary>The listing of the last job run by Action or Exporta (any instance).</summary>
        Public Shared Property UltimoTrabalho As String = ""

        Private ReadOnly mFormulas As New SortedDictionary(Of Integer, String)
        Private ReadOnly mLogons As New List(Of String)

        Public Property ReportFileName As String = ""
        Public Property SelectionFormula As String = ""
        Public Property SubreportToChange As String = ""
        Public Property Destination As Integer = CrExpDestinationType.crETD_Window
        Public Property PrintFileName As String = ""
        Public Property PrintFormatType As Integer = CrExpFormatType.crETF_Text
        Public Property WindowTitle As String = ""
        Public Property WindowLeft As Integer
        Public Property WindowTop As Integer
        Public Property WindowWidth As Integer = 640
        Public Property WindowHeight As Integer = 480
        Public Property CodErro As Integer
        Public Property MsgErro As String = ""

        ''' <summary>Keeps formula text (e.g. "NomEmpr= 'X'") at position pIndice.</summary>
        Public Sub SetFormula(ByVal pFormula As String, ByVal pIndice As Integer)
            mFormulas(pIndice) = pFormula
        End Sub

        ''' <summary>Keeps the data source and user for the report (or SubreportToChange); no password.</summary>
        Public Sub LogOnServer(ByVal pFonte As String, ByVal pUsuario As String, ByVal pSenha As String)
            mLogons.Add(If(SubreportToChange = "", "(principal)", SubreportToChange) & ": " & pFonte & " / " & pUsuario)
        End Sub

        ''' <summary>No report file is read, so there are no subreports.</summary>
        Public Function GetNSubreports() As Short
            Return 0
        End Function

        Public Function GetNthSubreportName(ByVal pIndice As Integer) As String
            Return ""
        End Function

        ''' <summary>Runs the job: writes it to PrintFileName for a disk-file destination, else shows
        ''' the preview window. Returns False (CodErro/MsgErro set) when no report file was given.</summary>
        Public Property Action(Optional ByVal pModo As Integer = 1) As Boolean
            Get
                Return Executa(Destination = CrExpDestinationType.crETD_DiskFile AndAlso PrintFileName <> "")
            End Get
            Set(value As Boolean)
                Executa(Destination = CrExpDestinationType.crETD_DiskFile AndAlso PrintFileName <> "")
            End Set
        End Property

        ''' <summary>Writes the job to PrintFileName (asks for a name when pPergunta or none is set).</summary>
        Public Function Exporta(ByVal pPergunta As Boolean) As Boolean
            If pPergunta OrElse PrintFileName = "" Then
                Using d As New SaveFileDialog With {.FileName = PrintFileName, .Filter = "Texto|*.txt;*.ttx|Todos|*.*"}
                    If d.ShowDialog() <> DialogResult.OK Then
                        CodErro = 20545 : MsgErro = "Exportação cancelada."
                        Return False
                    End If
                    PrintFileName = d.FileName
                End Using
            End If
            Return Executa(True)
        End Function

        ''' <summary>The job as text: report file, selection formula, formulas, logons.</summary>
        Private Function Descricao() As String
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("Relatório: " & ReportFileName)
            If WindowTitle <> "" Then sb.AppendLine("Título: " & WindowTitle)
            sb.AppendLine("Fórmula de seleção: " & SelectionFormula)
            sb.AppendLine("Fórmulas:")
            For Each kv In mFormulas
                sb.AppendLine("  " & kv.Key & ": " & kv.Value)
            Next
            sb.AppendLine("Conexões:")
            For Each l In mLogons
                sb.AppendLine("  " & l)
            Next
            Return sb.ToString()
        End Function

        Private Function Executa(ByVal pArquivo As Boolean) As Boolean
            CodErro = 0 : MsgErro = ""
            If Trim(ReportFileName) = "" Then
                CodErro = 20504 : MsgErro = "Nome do relatório não informado."
                Return False
            End If
            Dim texto As String = Descricao()
            UltimoTrabalho = texto
            If pArquivo Then
                Try
                    System.IO.File.WriteAllText(PrintFileName, texto)
                Catch ex As Exception
                    CodErro = 20510 : MsgErro = ex.Message
                    Return False
                End Try
                Return True
            End If
            Dim f As New Form With {.Text = If(WindowTitle <> "", WindowTitle, "Visualização: " & System.IO.Path.GetFileName(ReportFileName)),
                                    .StartPosition = FormStartPosition.Manual, .ShowInTaskbar = False, .Name = "CRRelPreview"}
            f.SetBounds(WindowLeft, WindowTop, Math.Max(WindowWidth, 320), Math.Max(WindowHeight, 240))
            Dim t As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill,
                                       .WordWrap = False, .Text = texto.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)}
            Dim b As New Button With {.Text = "Gravar em arquivo...", .Dock = DockStyle.Bottom}
            AddHandler b.Click, Sub()
                                    Using d As New SaveFileDialog With {.Filter = "Texto|*.txt"}
                                        If d.ShowDialog(f) = DialogResult.OK Then System.IO.File.WriteAllText(d.FileName, texto)
                                    End Using
                                End Sub
            f.Controls.Add(t)
            f.Controls.Add(b)
            f.Show()
            Return True
        End Function

    End Class

End Namespace
