''' <summary>
''' Shares two provider base URL constants and three form references; form_desconto is created when
''' the module initializes, while the other two start as Nothing.
''' </summary>
Module mdlFormularios

    Public Const UrlProvedorGwProducao As String = "http://www.provedor.example/office"
    Public Const UrlProvedorGwHomologacao As String = "http://localhost:49929/office"
    Public form_gerente_virtual As frm_gerente_virtual
    Public form_alteracao_qtd As frm_alteracao_quantidade_inteiro
    Public form_desconto As New frm_desconto_acrescimo


End Module
