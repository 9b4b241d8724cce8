Option Strict Off
Option Explicit On

''' <summary>
''' The privilege strings of the module's screens, copied from S_Rec by S_fVerificaAcesso.
''' </summary>
Friend Structure TD_Privilegio
    Dim ProcSelet As String
    Dim LoteInf As String
    Dim RequiPes As String
    Dim IdentifCand As String
    Dim ListaPesq As String
    Dim AgendaSel As String
    Dim EntrTipQst As String
    Dim EntrGrpQst As String
    Dim EntrCadQst As String
    Dim EntrMontFi As String
    Dim EntrEmisFi As String
    Dim EntrTabInd As String
    Dim EntrTabRes As String
End Structure
