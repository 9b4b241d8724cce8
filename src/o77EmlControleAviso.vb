Option Strict Off
Option Explicit On

''' <summary>
''' The control of the warning e-mails sent from the functional register. The register screen keeps one
''' (f76CadFuncional.oEmlCtrAvs) but no routine of the module calls it yet.
''' </summary>
Friend Class o77EmlControleAviso
End Class
