''' <summary>
''' Creates one shared instance each of six helper objects on first use of the module, so every
''' caller works with the same instances.
''' </summary>
Module mdl_forms
    Public utilitarios As New CytaRio.Funcoes
    Public licenca As New GwLicenca.Gw.Licenca
    Public fiscal As New GwFiscal.Emissor.Funcoes
    Public configuracao As New MireVel.Configuracao.Funcoes

    Public cadastro As New GwCadastro.Operacoes
    Public funcoes As New cls_funcoes_locais
End Module
