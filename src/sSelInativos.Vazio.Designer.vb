Partial Friend Class sSelInativos
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
#End Region 
End Class
