Option Strict Off
Option Explicit On

''' <summary>
''' The link to the mobile time clock of customer CST0003. The module keeps one (S_ZenbeTra.oPontoMovel)
''' for the session; the person data it sends are gathered in S_ZenbeTra.PtoMovel (TD_PontoMovel). No
''' routine of the module calls it yet.
''' </summary>
Friend Class o77PontoMovel
End Class
