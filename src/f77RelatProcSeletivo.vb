' Holds the form's state as unsized arrays of dates, short codes and strings plus a Boolean flag,
' and groups its checkboxes, date masks, labels, option buttons, lists and command buttons into
' indexed control arrays.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VB6 = VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class f77RelatProcSeletivo
	Inherits VB6.VB6Form

    ''' <summary>
    ''' Arrays are declared without bounds, so they stay Nothing until they are sized with ReDim.
    ''' </summary>
    Dim vtDtInicVigencia() As Object
    Dim vtDtFimVigencia() As Object

    Dim vtCaracFolha() As Short
    Dim vtTpFol() As Short
    Dim vtCodFolha() As String

    Dim lfLoading As Boolean

    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Each control array gathers controls of one kind so they can be reached by index.
    ''' </summary>
    Public chkOpcaoRel As VB6.VB6ControlArray(Of VB6.VB6CheckBox)
    Public fraIntervaloDatas As VB6.VB6ControlArray(Of VB6.VB6Frame)
    Public mskDataFim As VB6.VB6ControlArray(Of VB6.VB6MaskEdBox)
    Public mskDataIni As VB6.VB6ControlArray(Of VB6.VB6MaskEdBox)
    Public lblDataIni As VB6.VB6ControlArray(Of VB6.VB6Label)
    Public lblDataFim As VB6.VB6ControlArray(Of VB6.VB6Label)
    Public optRel As VB6.VB6ControlArray(Of VB6.VB6OptionButton)
    Public optQuebra As VB6.VB6ControlArray(Of VB6.VB6OptionButton)
    Public lblDados As VB6.VB6ControlArray(Of VB6.VB6Label)
    Public lstDados As VB6.VB6ControlArray(Of VB6.VB6CheckedListBox)
    Public cmdTodDes As VB6.VB6ControlArray(Of VB6.VB6CommandButton)
    Public cmdTodSel As VB6.VB6ControlArray(Of VB6.VB6CommandButton)
#End Region

End Class
