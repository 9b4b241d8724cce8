Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class f77LoteInfoAdm
	Inherits VB6Form

	''' <summary>
	''' Nothing until a recordset is assigned. Because it is a field, the object assigned stays
	''' referenced between calls until it is replaced or set to Nothing.
	''' </summary>
	Private LIA_ds As ADODB.Recordset

	''' <summary>
	''' These Short flags start at 0 on each new instance of the form. A fresh opening therefore
	''' starts with nothing marked as loaded or cancelled, whatever a previous instance reached.
	''' </summary>
	Private lfLoadOk As Short 'controla se tudo foi carregado com sucesso
	Private lfCancela As Short 'post-it, marca para cancelar carga: quando a inicialização falha(lfLoadOk=0), "post-it"(lfCancela=1), e so descarrega no "Resize" (quando lfLoadOk=0 e lfCancela=1)
	Private lfTbVz As Short 'controle de exibição de dados (faz o processamento da rotina syncLst na primeira passagem pela aba)
	Private lfLoading As Short 'controla sincronismo da navegação entre os abas (indica quando deve, ou não, carregar o conteudo de uma aba)
	''' <summary>
	''' Starts at 0 before any person is read. A person whose code is 0 would therefore look as if
	''' it had already been loaded.
	''' </summary>
	Private lCodPessoa As Integer 'controla ultimo codigo de pessoa carregado (garante apenas uma vez a leitura de cada Pessoa)
	''' <summary>
	''' Also starts at 0 until a code is stored, so 0 cannot be told apart from "not yet set".
	''' </summary>
	Private lCodPessoaSup As Integer
	''' <summary>
	''' Declared As Object, so with Option Strict Off every use is late-bound. It can hold Nothing,
	''' DBNull or a Date, and code that treats it as a date must handle the other two first.
	''' </summary>
	Private dtResAnt As Object 'usado para guardar insituação anterior do empregador
	''' <summary>
	''' Short only holds values up to 32767. With Option Strict Off, assigning a wider number
	''' compiles, but it throws OverflowException at run time when out of range.
	''' </summary>
	Private nroTab As Short 'controla tabelas carregadas, em determinada ficha
	Private lfMltCont As Short 'controle de multiplos contratos
	Private llNroMltCOnt As Integer 'numero da multipla associação com contrato(pessoa mult contrato)
	''' <summary>
	''' Starts at 0, which is none of the three modes listed below. Code that reads it before a mode
	''' is assigned will find no valid mode.
	''' </summary>
	Private lfModoEdicao As Short
	'3 modos de edição: 1-Inserção | 2-Edição | 3-Consulta

	''' <summary>
	''' Like dtResAnt, this is an Object rather than a Date. It may be Nothing or DBNull, and
	''' comparisons and member calls on it are only resolved at run time.
	''' </summary>
	Private dDataVigencia As Object
	Private iNroNivel As Short

End Class
