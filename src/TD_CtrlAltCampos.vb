Option Strict Off
Option Explicit On

''' <summary>
''' The values of the audited fields (audit trail) as they were when the record was loaded, so that a
''' save can log each one that changed. Each field keeps the value (and type) it was copied from.
''' </summary>
Friend Structure TD_CtrlAltCampos
    Dim CPFNumeroDigito As Object
    Dim CategTrabESocial As Object
    Dim CategTrabSefip As Object
    Dim CausaRescisao As Object
    Dim CodBancoAgenciaExp As Object
    Dim CodCargo As Object
    Dim CodCentroCusto As Object
    Dim CodGRPS As Object
    Dim CodHorario As Object
    Dim CodLotacao As Object
    Dim CodMaoObra As Object
    Dim CodMotivoSaida As Object
    Dim CodSindCategProf As Object
    Dim CodSindicato As Object
    Dim Complemento As Object
    Dim ContaCorrenteExp As Object
    Dim DINumero As Object
    Dim DataATS As Object
    Dim DataNascDep As Object
    Dim DataNascimento As Object
    Dim DtInicioContrato As Object
    Dim DtRescisao As Object
    Dim ESTpDepESocialDep As Object
    Dim Email As Object
    Dim EmailPessoal As Object
    Dim Escaninho As Object
    Dim EstadoCivil As Object
    Dim EstadoNascimento As Object
    Dim GrauInstrucao As Object
    Dim LocaNascimento As Object
    Dim Logradouro As Object
    Dim Nacionalidade As Object
    Dim NomeDep As Object
    Dim NomeExtenso As Object
    Dim NomeMae As Object
    Dim NomeMaeDep As Object
    Dim NomePai As Object
    Dim NomeReduzido As Object
    Dim NomeSocial As Object
    Dim NroRegistro As Object
    Dim PeqAqsFerias As Object
    Dim PeqAqsLicPremio As Object
    Dim Sexo As Object
    Dim SexoDep As Object
    Dim TipoBenefDep As Object
    Dim TipoContrato As Object
    Dim TipoDep As Object
    Dim UltimaSituacao As Object
    Dim numero As Object
End Structure
