Option Strict Off
Option Explicit On

''' <summary>
''' The person's sub-tables (the records kept under a person). The admission check (f76CadAdmissao
''' fVerifFases) declares one but reads nothing from it yet.
''' </summary>
Friend Class o07PessSubTab
End Class
