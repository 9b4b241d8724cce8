' Partial form class, marked as designer-generated, that declares the form's private state: two
' ADODB recordsets plus Short, Integer and Object fields, which start as Nothing or zero until
' assigned.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Friend Partial Class sCadFunc
	Inherits VBLibrary.VB6Form
	
	Private PFU_ds As ADODB.Recordset
	Private PFF_ds As ADODB.Recordset
	
	Private lfLoadOk As Short
	Private lfCancela As Short
	Private lfTbVz As Short
	Private lfLoading As Short
	Private lCodPreCad As Integer
	Private lCodPessoa As Integer
	Private lCodPessoaSup As Integer
	''' <summary>
	''' Typed As Object, so it starts as Nothing and any member access on it is late-bound.
	''' </summary>
	Private dtResAnt As Object
	Private liTpEnqSal As Short
	Private nroTab As Short
	
	Private lfMltCont As Short
	Private llNroMltCOnt As Integer
	
	Private lNroDepend As Short
	
	Private dDataVigencia As Object
	Private iNroNivel As Short
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
End Class
