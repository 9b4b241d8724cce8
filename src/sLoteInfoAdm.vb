Option Strict Off
Option Explicit On

Imports CRCadPes80.clsCadPes80
Imports ADODB
Imports CRTPes80.cTPEs80
Imports CRLib80.cLib80
Imports CRCalUnv80.clsCalUnv80

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class sLoteInfoAdm
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' ADODB recordset shared by the whole form. Being a COM object, its cursor stays open until
	''' Close is called or its last reference is released.
	''' </summary>
	Private LIA_ds As Recordset
	
	''' <summary>
	''' These flags are Short rather than Boolean. Assigning True stores -1, and in an If test any
	''' nonzero value counts as true.
	''' </summary>
	Dim lfLoadOk As Short
	Dim lfCancela As Short
	Dim lfTbVz As Short
	Dim lfLoading As Short
    ''' <summary>
    ''' Integer is 32-bit here, so person codes up to 2,147,483,647 fit.
    ''' </summary>
    Dim lCodPessoa As Integer
    Dim lCodPessoaSup As Integer
    
    ''' <summary>
    ''' Typed as Object, so it can hold Nothing or DBNull as well as a date. Under Option Strict Off
    ''' every use is late-bound, and a type mismatch only surfaces at run time.
    ''' </summary>
    Dim dtResAnt As Object
    'Variavel que indica a Aba que sera carregada na inicializacao
    'Serve para controle de abas com controle de alternancia (vario-registros)
    Dim nroTab As Short
    ''' <summary>
    ''' Short flag and Integer counter. A count above 32,767 would overflow a Short, which is why
    ''' the counter is wider.
    ''' </summary>
    Dim lfMltCont As Short
    Dim llNroMltCOnt As Integer
    Dim lfModoEdicao As Short

    ''' <summary>
    ''' Object for the same reason as dtResAnt: it may be Nothing or DBNull, and conversions to Date
    ''' happen late-bound.
    ''' </summary>
    Dim dDataVigencia As Object
    ''' <summary>
    ''' Short keeps the level within -32,768 to 32,767. A larger value assigned under Option Strict
    ''' Off raises OverflowException rather than wrapping.
    ''' </summary>
    Dim iNroNivel As Short

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control array shares its prefix with the numbered fields below, such as txCampo_005 or
    ''' cmdPlist_024. Those fields are not declared in suffix order, so go by the suffix, not the
    ''' declaration order.
    ''' </summary>
    Public cmdoper As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public txCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public chkOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public txeCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    
End Class
