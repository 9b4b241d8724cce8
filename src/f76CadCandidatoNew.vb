' Declares the fields and indexed control arrays of a designer-generated form built on
' VBLibrary.VB6Form, keeping per-form state such as person codes, flags and course code arrays.
Imports VB = Microsoft.VisualBasic
Imports CRLib80.MRO.PessoaLib80
Imports CRLib80.MRO
Imports CRLib80.CRLib80
Imports CREmpMgr80
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class f76CadCandidatoNew
    Inherits VBLibrary.VB6Form
    Dim mCodPessoa, mMatricula As Integer
    Dim mPessoaFisica, mCadastroNormal As Boolean
    Dim lfLoading As Boolean
    Dim lfModoEdicao As Short
    Dim lCodPessoaReq As Integer
    Dim iInclTrein, iAltSitProc As Short
    Dim sCodEmpCurso() As String
    Dim sCodCurso() As String
    ''' <summary>
    ''' Typed as Object rather than Date, so it can also hold Nothing.
    ''' </summary>
    Dim dtDataAdmAprov As Object

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each VB6ControlArray groups several controls of one type under a single field, addressed by
    ''' index.
    ''' </summary>
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public CRDater1 As VBLibrary.VB6ControlArray(Of CRDater80.CRDater)
    Public opTransfPais As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTransfEstado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTransfCidade As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opSitAtual As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
End Class
