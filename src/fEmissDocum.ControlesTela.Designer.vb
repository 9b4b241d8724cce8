Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class fEmissDocum
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents cmdLimpaPesq As VBLibrary.VB6CommandButton
	Public WithEvents frExterno As VBLibrary.VB6Frame
	''' <summary>
	''' The page fields and the controls listed after them are grouped only by declaration order.
	''' Which page actually hosts each control depends on how it is added to the page, not on where
	''' its field sits in this list.
	''' </summary>
	Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents cmdMostraF As VBLibrary.VB6CommandButton
	Public WithEvents cmdMostra As VBLibrary.VB6CommandButton
	Public WithEvents Label10 As VBLibrary.VB6Label
	Public WithEvents Label23 As VBLibrary.VB6Label
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents Label11 As VBLibrary.VB6Label
	Public WithEvents Label22 As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents Frame6 As VBLibrary.VB6Frame
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents Label21 As VBLibrary.VB6Label
	Public WithEvents Label20 As VBLibrary.VB6Label
	Public WithEvents Label19 As VBLibrary.VB6Label
	Public WithEvents Label18 As VBLibrary.VB6Label
	Public WithEvents Label17 As VBLibrary.VB6Label
	Public WithEvents Label15 As VBLibrary.VB6Label
	Public WithEvents Sindicato As VBLibrary.VB6Label
	Public WithEvents Label12 As VBLibrary.VB6Label
#End Region 
End Class
