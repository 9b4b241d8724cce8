' Declares the fields of a VB6-style form class: an ADODB recordset, several Short and Boolean
' fields, and public control arrays for command buttons, option buttons, text boxes, check boxes,
' masked edit boxes and picture boxes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary.DateAndTimeFunctions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class sCadBasico
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' As a field, the recordset stays with the form instance and lives between method calls.
	''' </summary>
	Dim COL_ds As ADODB.Recordset
	Dim pTipo As Short

	Dim lfLoadOk As Short
	Dim lfCancela As Short
	Dim lfModoEdicao As Short
	Dim lfTbVz As Short
	Dim lfLoading As Short
	Dim ctltela As Short
	Dim nroTab As Short

	Private AltNome As Boolean
	Private AlterouSenha As Boolean
	Dim iEdFoto As Short
	Dim lCodPreCad As Integer
	Dim lfFotoVz As Short

	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Each control array groups controls of one type so they can be reached by index.
	''' </summary>
	Public cmdOper As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public txCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
	Public chkOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
	Public txeCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public cmdPLstCr As VBLibrary.VB6ControlArray(Of VBLibrary.VB6PictureBox)

End Class
