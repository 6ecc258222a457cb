' Holds program-wide shared state: the UtilitariosGlobal helper used by the XML builders for
' formatting, one RequisicaoServidorFiscal instance, and form fields that stay Nothing until
' assigned.
Imports MireVel.XmlNfe.Nfe
Imports GwEnum
Imports GwCadastro
Imports NFe.Servicos.Retorno
Imports NFe.Danfe.Base

Module mdl_global

    Public UtilitariosGlobal As New CytaRio.Funcoes

    Public RequisicaoGerenciador As New RequisicaoServidorFiscal
    Public formNFSeEmissor As frm_nfse_emissor
    Public formPesquisaFiscal As frm_pequisa_fiscal
    Public formConsultaCnpj As frm_consulta_cnpj
    Public formCertificadoListagem As frm_certificado_listagem
    Public formNfeManifestacao As frm_nfe_manifestacao
    Public formNfeManifestacaoConfirmadas As frm_nfe_manifestacao_confirmadas


End Module
