' Declares part of the form class: a label that raises events, and a delegate type for handlers
' that take one o77RequisVaga.
Imports System.Reflection.Assembly
Imports VB = Microsoft.VisualBasic

Imports ADODB
Imports VBLibrary
Partial Friend Class f77CadRequisVaga
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' WithEvents lets this form's methods handle the label's events through Handles clauses.
    ''' </summary>
    Public WithEvents lblTabSalRef As VBLibrary.VB6Label

    '-----------------------------------------------------------------------------------

    Public Delegate Sub SelecaoEventHandler(ByVal oRequis As o77RequisVaga)

End Class
