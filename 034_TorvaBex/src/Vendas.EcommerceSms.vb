' Marks or unmarks store records as pending export by setting the pendente_exportacao column to 1
' or 0 through utilitarios.RealizaConecaoMysqlDataTable on the MySQL connection. The bulk method
' relies on shared state: Inicializar runs first, then the licenca client list must be filled,
' because every statement reads the store id from licenca.Cliente(0).DadosFiscais.IdLoja. A
' private helper sets the same column on one row picked by table name and id. The SMS method only
' runs Inicializar before returning True.
Imports GwLicenca.Gw
Imports CytaRio.Funcoes
Imports TorvaBex.Usuario.Acesso.Senhas
Imports TorvaBex.Produtos
Imports TorvaBex.Produtos.ProdutoFracionario
Imports TorvaBex.Impressao.ComandasImpressao
Imports TorvaBex.Impressao.Documento
Imports TorvaBex.Impressao.Documento.EtiquetasImpressao
Imports TorvaBex.Clientes
Imports TorvaBex.Produtos.ProdutoImposto
Imports TorvaBex.Produtos.Ingredientes
Imports TorvaBex.Produtos.Estoque
Imports TorvaBex.Produtos.IFood
Imports TorvaBex.Fiscal.NFCe
Imports MireVel.Objetos.Modulos.ContagemDiaria
Imports System.Runtime.Serialization.Formatters.Binary
Imports MireVel.Objetos.Modulos
Imports MireVel.Objetos.Modulos.Pedidos
Imports TorvaBex.Clientes.Pedidos
Imports TorvaBex.Clientes.ReceberContas
Imports TorvaBex.Produtos.PisConfins
Imports TorvaBex.Produtos.Tef
Imports TorvaBex.CatalogoFiscal
Imports System.Security.Cryptography.X509Certificates
Imports GwCadastro
Imports TorvaBex.Produtos.Produto
Imports MireVel.Objetos.Modulos.Vendas

Partial Public Class Vendas

#Region "Ecommerce GW"
    ''' <summary>
    ''' Sets the export flag on every table listed below for the current store, writing 1 when
    ''' habilitar is True and 0 otherwise. An optional idLojaEnvio switches the licensed company
    ''' first, so the same call can target a different store.
    ''' </summary>
    Public Function GerenciadorWebHabitaDesabilitaEnvioCadastro(ByVal habilitar As Boolean, Optional idLojaEnvio As Long = 0) As Boolean
        Try
            Inicializar()
            ' Loads license data only when no client is held yet. Each update below indexes
            ' Cliente(0), so the list must hold at least one entry once this step is done.
            If Not licenca.Cliente.Count > 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' A value of 0 (the default) or a negative one keeps the company already loaded. A
            ' positive id is applied before any IdLoja is read, so every statement uses the
            ' switched store.
            If idLojaEnvio > 0 Then
                licenca.AlteraDadosEmpresa(idLojaEnvio)
            End If

            'CADASTROS
            utilitarios.RealizaConecaoMysqlDataTable("update gw_usuarios set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            ' Each statement has the same shape: IIf yields 1 or 0, which is concatenated as text.
            ' For example, habilitar True with store id 7 builds "set pendente_exportacao='1'
            ' where ... idloja='7'". This table filters on registro_excluido rather than excluido.
            ' Every other table up to gw_estacionamento_convenios, except the config table,
            ' filters on excluido=0, so deleted rows keep their current flag.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_perfil_novo set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where registro_excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_grupo set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_fast set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_combo set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_selecao_app set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_adicionais_ecommerce set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_pizza_subgrupo set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_setoresimpressao set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_imposto set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_cadobs set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_cadobs_item set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_estoque_unidade set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_formas_recebimento set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_formas_recebimento_ifood set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caddesconto set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caddesconto_subgrupo set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_contatos_gerais set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes_endereco set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_motivo_cancelamento_prod set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_cardapio_digital set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_cardapio_digital_destaque set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            ' This statement has no deletion filter, so every configuration row of the store gets
            ' the flag, including any marked deleted.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_cardapio_digital_config set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_estacionamento_convenios set pendente_exportacao='" & IIf(habilitar = True, 1, 0) & "' where excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            ' True is returned only after all the statements have run without raising an
            ' exception.
            Return True


        Catch ex As Exception
            ' The new exception carries only the message text. The original exception type and
            ' stack trace are not passed on to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets pendente_exportacao to valorCampo on the single row whose id equals idRegistro. The
    ''' tabela argument is placed directly into the SQL text, so it must be an exact table name that
    ''' has both of these columns.
    ''' </summary>
    Private Function EditaTabelasCadastros(tabela As String, valorCampo As Integer, idRegistro As Long) As Boolean
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update " & tabela & " set pendente_exportacao='" & valorCampo & "' where id='" & idRegistro & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            ' If the statement throws, the Catch block below is empty and execution reaches End
            ' Function. The function then returns the Boolean default, False, so callers see
            ' failure only through the return value.
            Return True
        Catch ex As Exception

        End Try

    End Function


    ''' <summary>
    ''' The numeroPedidoSistema and versaoAntiga parameters are not read in this body. The result
    ''' depends only on whether Inicializar completes.
    ''' </summary>
    Public Function EnviaSmsNotaFiscal(numeroPedidoSistema As Long, Optional versaoAntiga As Boolean = False) As Boolean
        Try
            ' This is the only work done before returning. Any exception it raises goes to the
            ' Catch block.
            Inicializar()


            Return True

        Catch ex As Exception
            ' As in the bulk method, the exception is rethrown with only its message, so the
            ' caller loses the original exception type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
