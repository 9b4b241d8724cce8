Option Strict Off
Option Explicit On
' Names that the forms and classes of ZenbeTra use for things the suite's toolbar (CRToolBar80),
' pick list (CRPLst80) and company selector (CRSelEmp80) name once, plus the module's own result
' codes and mode enums. Each alias equals the member it stands for; the values follow how the
' forms use them (the toolbar's buttons: 1 Inclui, 2 Edita, 3 Exclui, 4 Salva, 5 Cancela, 6
' Select, 7 Imprime, 8 Sai; states: 0 hidden, 1 enabled, 2 disabled).
Module S_ConstTBar

	' Toolbar buttons. f77LoteInfoAdm/f77LoteInfoAdmESocial: an edit of a batch turns Salva and
	' Cancela on and Inclui/Exclui off (crTBSalvar..crTBIncluir; CRTB_INC/CAN/LIM/EXC;
	' crTBBTInclui/Reseta/Altera/Exclui name the same four changes).
	Public Const crTBIncluir As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crtbInclui
	Public Const crTBSalvar As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBGravar
	Public Const crTBCancelar As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBCancela
	Public Const crTBExcluir As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBExcluir
	Public Const crTBCancela As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBCancela
	Public Const CRTB_LIM As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crtbInclui
	Public Const CRTB_INC As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBGravar
	Public Const CRTB_CAN As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBCancela
	Public Const CRTB_EXC As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBExcluir
	Public Const crTBBTInclui As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBGravar
	Public Const crTBBTExclui As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBExcluir
	Public Const crTBBTReseta As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBCancela
	Public Const crTBBTAltera As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBEdita
	' f76CadCandidatoNew: its bar ("000220") holds only Salva and Cancela; an edit turns both on.
	Public Const CR_TBSALVARINCLUIR As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBGravar
	Public Const CR_TBSALVAREDITAR As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBCancela

	' Button states.
	Public Const crVisible As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.crTBEnabled
	Public Const crEscondido As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.crTBInvisivel
	Public Const CF_TAB_NOR As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.crTBEnabled
	Public Const CF_TAB_DES As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.crTBDisabled
	Public Const CR_ABILITADO As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.crTBEnabled
	Public Const CR_DESABILITADO As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.crTBDisabled
	Public Const CR_TBENABLED As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.crTBEnabled
	Public Const CR_TB_HABILITADO As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.crTBEnabled

	' Pick list kinds: a list of Campo1..Campo4 from its own SQL, a code table named in Sql, and the
	' lotações of a company/branch.
	Public Const crPLTException As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.crPLSQL
	Public Const crPLTCaracteristica As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.crPLlstCaracTodos
	Public Const crPLTLotacao As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.crPLTLotacao

	' Result codes of oLoteInfoAdmESocial. Its caller (f77LoteInfoAdmESocial.txCampo_LostFocus)
	' takes Retorno > 0 after BuscaChave as "batch exists", as the twin oLoteInfoAdm answers it
	' (1 found, 0 not found); 2 error, 15 key exists on insert; Salva(xCHAVE) inserts.
	' hDIS: the error style of CR_TrataErros that the twin passes (0).
	Public Const xOK As Short = 1
	Public Const xNOK As Short = 0
	Public Const xERR As Short = 2
	Public Const xERRCHAVEEXISTENTE As Short = 15
	Public Const xCHAVE As Short = 1
	Public Const xSIM As Short = 1
	Public Const xNAO As Short = 0
	Public Const hDIS As Short = 0

	' S_Filhacad(1).Modo of the batch screens: 0 nothing pending, 1 new batch, 2 batch edited.
	Public Enum MODO
		_modoinicial = 0
		_modoconsulta = 1
		_modoauxiliar = 2
	End Enum

	' S_OrigemLoteInfAdm: 1 when the batch screen is opened from the Cadastros menu.
	Public Enum OrigemLoteInfAdmin
		eLoteIndividualAdm = 1
	End Enum

	' iModoEdicao of the selection-process screen: 1 inserting, 2 editing a loaded process.
	Public Enum eModoEdicao
		edTrue = 1
		edUpdate = 2
	End Enum

	' Types of a user field (CMPUSR): 1 text, 2 number, 3 date.
	Public Enum crEnumTpCampo
		crTpCampoNumEdNum = 2
	End Enum

End Module
