' GwEnum model: the label data that GwDllImpressor.Impressor.ImprimeEtiqueta takes.
Namespace Model

    ''' <summary>One label entry: the customer it goes to and how many copies.</summary>
    Public Class ProdutoEtiquetasModel
        Public Property Cliente As ClienteEtiquetaModel
        Public Property qtd As Integer
    End Class

    ''' <summary>The delivery customer printed on a label.</summary>
    Public Class ClienteEtiquetaModel
        Public Property nome_completo As String = ""
        Public Property endereco As String = ""
        Public Property numero As String = ""
        Public Property complemento As String = ""
        Public Property bairro As String = ""
        Public Property cidade As String = ""
        Public Property uf As String = ""
        Public Property cep As String = ""
        Public Property estado As String = ""
        Public Property numero_pedido As String = ""
    End Class

End Namespace
