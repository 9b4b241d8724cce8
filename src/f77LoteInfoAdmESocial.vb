' Declares the form-level state for a partial class derived from VB6Form: an ADODB recordset,
' Short flags, person codes, dates held as text, and control arrays that group option buttons,
' check boxes, text boxes, masked boxes and command buttons by index. No methods appear here, so
' these fields only hold state that other members of the class read and write. Option Strict Off
' lets that code rely on implicit conversions and late binding.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.Funcoes
Imports VBLibrary.Caracteres
Imports StrCons

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class f77LoteInfoAdmESocial
    Inherits VB6Form

    ''' <summary>
    ''' Stays Nothing until it is assigned, so any member that reads it first must check for that.
    ''' </summary>
    Dim LIA_ds As ADODB.Recordset
    Dim lfLoadOk As Short
    Dim lfCancela As Short
    Dim lfTbVz As Short
    Dim lfLoading As Short
    Dim lCodPessoa As Integer
    Dim lCodPessoaSup As Integer
    Private dtResAnt As String
    Private nroTab As Short
    Dim lfMltCont As Short
    Dim llNroMltCOnt As Integer
    Dim lfModoEdicao As Short
    'Itens de posicionamento no Plano de Cargos-----------------------------------
    ''' <summary>
    ''' Held as text, not Date, so comparisons and sorting on it are string comparisons that depend
    ''' on the stored layout, not on calendar order.
    ''' </summary>
    Private dDataVigencia As String
    Dim iNroNivel As Short
    ''' <summary>
    ''' Declared without bounds, so it holds Nothing until a ReDim sizes it, and indexing it before
    ''' then throws.
    ''' </summary>
    Dim vetPrazoCnt() As String
    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code "
    Public opEStpRegimeJor As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opESTpRegimeTrab As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opESNatAtividade As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public chkOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public txCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opESTpContaBancaria As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public txeCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
#End Region
End Class
