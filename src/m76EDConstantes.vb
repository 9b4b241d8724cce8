Option Strict Off
Option Explicit On

''' <summary>
''' Return codes and modes of the exit-interview data classes (o76EDTipoQuestao, o76EDTituloColuna),
''' the same numbers their siblings (o76EDGrupoQuestao, o76EDQuestoes, o76EDFichaIndiv) write out.
''' </summary>
Module m76EDConstantes
    Public Const cp76EDOK As Short = 0
    Public Const cp76EDNenhum As Short = 1
    Public Const cp76EDErro As Short = 2
    Public Const cp76EDExiste As Short = 15
    Public Const cp76EDNaoExiste As Short = 45

    Public Const cpIncluir As Short = 1
    Public Const cpAlterar As Short = 2
    Public Const cpExcluirTodos As Short = 0
    Public Const cpExcluirChave As Short = 1
End Module
