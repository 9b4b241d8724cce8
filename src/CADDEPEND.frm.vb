' Edits the data of one dependent of a person, keeps audit trail entries for changed fields, and
' tracks unsaved changes through the toolbar. The caller passes context through the write-only CR_
' properties before the form is used. Checkbox handlers enable or clear related inputs. Unless
' lfLoading is set, they also call CRTBAR1.CR_SetBarra("00011"), and CR_Unload later reads the
' save button's state from that toolbar. For the trail, sSalvaCamposCtrlTrilha must snapshot seven
' oDep fields into S_ZenbeTra.CtAltCmp before editing, and sComparaCamposCtrlTrilha compares
' against that snapshot afterwards.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class f76CadDependEdita
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Context fields filled only by the CR_ setters; of these, only mMatricula is read in this
    ''' code, in the audit messages.
    ''' </summary>
    Dim mCodPessoa As Int32
    Dim mMatricula As Int32
    Dim mNroDependente As Int16
    Dim mModoEdicao As Int16
    Dim mNroFilial As Int16
    Dim mCodAgrupMatr As String = ""

    ''' <summary>
    ''' While True, every checkbox handler returns before CR_SetBarra, so filling controls by code
    ''' does not change the toolbar state.
    ''' </summary>
    Dim lfLoading As Boolean
    Dim lfModoEdicao As Int16

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public cmdPlst1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opSexo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    ''' <summary>
    ''' Overwrites any earlier snapshot, so calling it again after edits would hide those edits from
    ''' the next comparison.
    ''' </summary>
    Private Sub sSalvaCamposCtrlTrilha()
        With S_ZenbeTra.CtAltCmp
            .NomeDep = oDep.NomeDepend
            .DataNascDep = oDep.DataNascDep
            .SexoDep = oDep.SexoDepend
            .NomeMaeDep = oDep.NomeMae
            .TipoDep = oDep.TipoDepend
            .TipoBenefDep = oDep.TipoBeneficiario
            .ESTpDepESocialDep = oDep.ESTpDepESocial
        End With
    End Sub

    ''' <summary>
    ''' Each of the seven fields is checked on its own, and every mismatch writes its own entry,
    ''' holding the current value first and then the snapshot value. The dependent is identified by
    ''' txNroSeqlDP.Text, not by mNroDependente.
    ''' </summary>
    Private Sub sComparaCamposCtrlTrilha()
        On Error GoTo L1
        Dim sMsg As String : sMsg = ""
        ' iCpo names the comparison in progress, so a failure on the birth date check reports
        ' "Nr.Campo: 3".
        Dim iCpo As Int16 : iCpo = 1
        If S_ZenbeTra.CtAltCmp.NomeDep <> oDep.NomeDepend Then
            sMsg = "Cadastro Dependente/Edita/Alt.Campo/Matr: " & mMatricula & _
                   " Dep.:" & txNroSeqlDP.Text
            sMsg = sMsg & " - " & _
                   "Nome Dependente/Atual: " & oDep.NomeDepend & _
                   "  Ant.: " & S_ZenbeTra.CtAltCmp.NomeDep
            oAudit.CR_Registra(sMsg)
        End If
        iCpo = 2
        If S_ZenbeTra.CtAltCmp.SexoDep <> oDep.SexoDepend Then
            ' Sex is shown as "Fem." only for value 1 and as "Masc." for any other value, so a
            ' change from 0 to 2 is logged as Masc. to Masc.
            sMsg = "Cadastro Dependente/Edita/Alt.Campo/Matr: " & mMatricula & _
                   " Dep.:" & txNroSeqlDP.Text
            sMsg = sMsg & " - " & _
                   "Sexo Dependente/Atual: " & IIf(oDep.SexoDepend = 1, "Fem.", "Masc.") & _
                   "  Ant.: " & IIf(S_ZenbeTra.CtAltCmp.SexoDep = 1, "Fem.", "Masc.")
            oAudit.CR_Registra(sMsg)
        End If
        iCpo = 3
        If S_ZenbeTra.CtAltCmp.DataNascDep <> oDep.DataNascDep Then
            sMsg = "Cadastro Dependente/Edita/Alt.Campo/Matr: " & mMatricula & _
                   " Dep.:" & txNroSeqlDP.Text
            sMsg = sMsg & " - " & _
                   "Dt.Nasc.Dependente/Atual: " & oDep.DataNascDep & _
                   "  Ant.: " & S_ZenbeTra.CtAltCmp.DataNascDep
            oAudit.CR_Registra(sMsg)
        End If
        iCpo = 4
        If S_ZenbeTra.CtAltCmp.NomeMaeDep <> oDep.NomeMae Then
            sMsg = "Cadastro Dependente/Edita/Alt.Campo/Matr: " & mMatricula & _
                   " Dep.:" & txNroSeqlDP.Text
            sMsg = sMsg & " - " & _
                   "Nome Mãe Dependente/Atual: " & oDep.NomeMae & _
                   "  Ant.: " & S_ZenbeTra.CtAltCmp.NomeMaeDep
            oAudit.CR_Registra(sMsg)
        End If
        iCpo = 5
        If S_ZenbeTra.CtAltCmp.TipoDep <> oDep.TipoDepend Then
            sMsg = "Cadastro Dependente/Edita/Alt.Campo/Matr: " & mMatricula & _
                   " Dep.:" & txNroSeqlDP.Text
            sMsg = sMsg & " - " & _
                   "Tipo Dependente/Atual: " & oDep.TipoDepend & _
                   "  Ant.: " & S_ZenbeTra.CtAltCmp.TipoDep
            oAudit.CR_Registra(sMsg)
        End If
        iCpo = 6
        If S_ZenbeTra.CtAltCmp.TipoBenefDep <> oDep.TipoBeneficiario Then
            sMsg = "Cadastro Dependente/Edita/Alt.Campo/Matr: " & mMatricula & _
                   " Dep.:" & txNroSeqlDP.Text
            sMsg = sMsg & " - " & _
                   "Tipo Beneficiário Dependente/Atual: " & oDep.TipoBeneficiario & _
                   "  Ant.: " & S_ZenbeTra.CtAltCmp.TipoBenefDep
            oAudit.CR_Registra(sMsg)
        End If
        iCpo = 7
        If S_ZenbeTra.CtAltCmp.ESTpDepESocialDep <> oDep.ESTpDepESocial Then
            sMsg = "Cadastro Dependente/Edita/Alt.Campo/Matr: " & mMatricula & _
                   " Dep.:" & txNroSeqlDP.Text
            sMsg = sMsg & " - " & _
                   "Tipo Dependente eSocial/Atual: " & oDep.ESTpDepESocial & _
                   "  Ant.: " & S_ZenbeTra.CtAltCmp.ESTpDepESocialDep
            oAudit.CR_Registra(sMsg)
        End If
        ' Reaching 8 means all seven comparisons finished.
        iCpo = 8
L0:
        Exit Sub
L1:
        ' The error is reported with the field number, then Resume L0 leaves the method, so
        ' comparisons after the failing one are skipped.
        oErr.CR_TrataErros(Err().Number, Err().Description, 0, _
                           "Compara Campos Trilha " & _
                           "Nr.Campo: " & iCpo)
        Resume L0
    End Sub

    ''' <summary>
    ''' The form has write-only inputs and cannot be queried for these values.
    ''' </summary>
    Public WriteOnly Property CR_CodPessoa() As Int32
        Set(ByVal Value As Int32)
            mCodPessoa = Value
        End Set
    End Property

    Public WriteOnly Property CR_Matricula() As Int32
        Set(ByVal Value As Int32)
            mMatricula = Value
        End Set
    End Property

    Public WriteOnly Property CR_NomePessoa() As String
        Set(ByVal Value As String)
            mNomePessoa = Value
        End Set
    End Property

    Public WriteOnly Property CR_NroDependente() As Int16
        Set(ByVal Value As Int16)
            mNroDependente = Value
        End Set
    End Property

    Public WriteOnly Property CR_ModoEdicao() As Int16
        Set(ByVal Value As Int16)
            mModoEdicao = Value
        End Set
    End Property

    ''' <summary>
    ''' Branch and registration grouping of the person, handed on to the dependents report.
    ''' </summary>
    Public WriteOnly Property CR_NroFilial() As Int16
        Set(ByVal Value As Int16)
            mNroFilial = Value
        End Set
    End Property

    Public WriteOnly Property CR_CodAgrupMatr() As String
        Set(ByVal Value As String)
            mCodAgrupMatr = Value
        End Set
    End Property

    Public Sub CR_Unload(ByRef Autorizado As Boolean)
        ' Closing is refused while the save button is active, which is how pending edits block
        ' unloading.
        Autorizado = Not CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva)
    End Sub

    Private Sub chkBenefAssMedica_Click() Handles chkBenefAssMedica.Click
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("00011")
        ' Checking only re-enables the card field; unchecking also empties it, so no card number
        ' stays without the benefit.
        If chkBenefAssMedica.Value = 1 Then
            txCartAssMedica.Enabled = True
        Else
            txCartAssMedica.Text = ""
            txCartAssMedica.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same toolbar string as every other checkbox handler; only the caller-visible state changes.
    ''' </summary>
    Private Sub chkBenefFichReg_Click() Handles chkBenefFichReg.Click
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub chkBenefPensao_Click() Handles chkBenefPensao.Click
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub chkBenefSegVida_Click() Handles chkBenefSegVida.Click
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub chkBenefSegVidaPadrao_Click() Handles chkBenefSegVidaPadrao.Click
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("00011")
        ' Same pattern as the medical card field: unchecking empties and locks the percentage.
        If chkBenefSegVidaPadrao.Value = 1 Then
            txPercSegVidaPadrao.Enabled = True
        Else
            txPercSegVidaPadrao.Text = ""
            txPercSegVidaPadrao.Enabled = False
        End If
    End Sub

    Private Sub chkDepRPPS_Click() Handles chkDepRPPS.Click

        ' This runs before the lfLoading check, so loaded values still leave the permanent option
        ' enabled or locked to match. Unchecking also resets that option to 0.
        If chkDepRPPS.Value = 1 Then
            chkdepRPPSPermanente.Enabled = True
        Else
            chkdepRPPSPermanente.Value = 0
            chkdepRPPSPermanente.Enabled = False
        End If

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub chkdepRPPSPermanente_Click() Handles chkdepRPPSPermanente.Click

        ' The logic is inverted compared with the other boxes: the limit field is editable only
        ' while the permanent option is unchecked, and checking it empties the limit.
        If chkdepRPPSPermanente.Value = 0 Then
            txLimDepRPPS.Enabled = True
        Else
            txLimDepRPPS.Text = ""
            txLimDepRPPS.Enabled = False
        End If

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub chkEstudante_Click() Handles chkEstudante.Click
        ' Only flags a change; no other control depends on this box.
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("00011")
    End Sub

End Class
