' Persists a product's sales block, its ordering and colours, and its add-on, mandatory-choice and
' pizza-assembly links to MySQL tables, and also opens the two ordering dialogs and uploads local
' images to the server folder. The write methods share the class state: _idLoja or IdLoja,
' DadosGerais, the logged operator fields, the licenca data whose first client supplies store and
' fiscal details, and the utilitarios helper that runs every query. Callers must fill DadosGerais
' and the operator fields before calling. Most writers first find the row, insert a bare keyed row
' if none exists, select it again to get its id, and then update every column on that id.
Option Compare Text

Imports System.IO
Imports CytaRio
Imports GwLicenca

Partial Public Class cls_produtos

#Region "Declarações"

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Loads the product into DadosGerais so its description can be copied into the history row. It
    ''' then sets the flag on gw_produto, makes sure a gw_produto_bloqueio row exists for the
    ''' product and store, updates that row with the same operator, reason and time, and finally
    ''' raises the notification.
    ''' </summary>
    Public Sub BloquearDesbloqueiaVendaProduto(bloquear As Boolean, codigoProdutoBloqueio As Long, motivo As String, codigoOperador As Long, nomeOperador As String)
        Try

            Dim dt As New DataTable

            ' A zero or negative code is rejected before any database access happens.
            If codigoProdutoBloqueio <= 0 Then Throw New Exception("Código do produto inválido!")

            ' Overwrites _idLoja with the first license client's store, whatever the caller had
            ' set before.
            _idLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' The search reads DadosGerais.CodigoProduto, so it must be assigned first. If the
            ' product is not found, the method aborts before any write.
            Me.DadosGerais.CodigoProduto = codigoProdutoBloqueio
            If Not Me.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.Nenhum, True, True, False, False, "", False) Then Throw New Exception("Produto não foi encontrado!")

            ' The reason text is stripped of accents before it is concatenated into both UPDATE
            ' statements.
            motivo = utilitarios.RemoveAcentuacao(motivo, False, True, 99, True, False, False, False, False)

            ' Only blocking checks for an existing block, and the error message appends
            ' _ocorrencia. Unblocking a product that is not blocked simply rewrites the fields.
            If bloquear Then
                If VerficaProdutoBloqueado(codigoProdutoBloqueio) Then Throw New Exception("Produto já bloqueado: " & vbCrLf & _ocorrencia)
            End If

            ' IIf yields 1 or 0. The filters on excluido=0 and the store mean deleted products and
            ' other stores are left untouched. The time stamp is written on both block and
            ' unblock.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto set bloqueado='" & IIf(bloquear, 1, 0) & "',codigo_operador_bloqueio='" & codigoOperador & "',nome_operador_bloqueio='" & nomeOperador & "',motivo_bloqueio='" & motivo & "',datahora_bloqueio='" & utilitarios.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo='" & codigoProdutoBloqueio & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_bloqueio WHERE codigo_produto='" & codigoProdutoBloqueio & "' AND excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")

            ' Only idloja and codigo_produto are inserted here. The remaining columns are filled
            ' by the UPDATE below.
            If dt.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_produto_bloqueio (idloja,codigo_produto) VALUES(" & licenca.Cliente(0).DadosFiscais.IdLoja & "," & codigoProdutoBloqueio & ")", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            End If

            ' The select runs again because dt was empty when the row had just been inserted. If
            ' this still returns no rows, Rows(0) throws and the catch turns it into an exception.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_bloqueio WHERE codigo_produto='" & codigoProdutoBloqueio & "' AND excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")

            ' When several rows match, only the first row's id is updated.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_bloqueio SET bloqueado='" & IIf(bloquear, 1, 0) & "',codigo_operador='" & codigoOperador & "',nome_operador='" & nomeOperador & "',motivo='" & motivo & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',descricao_produto='" & Me.DadosGerais.DescricaoProduto & "' WHERE id='" & dt.Rows(0)("id") & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")

            Me.NotificarBloqueioProdutos()

        Catch ex As Exception
            ' Callers receive a new plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a single instance of the group/subgroup ordering form and creates it on the first
    ''' call. Store and operator are assigned on every call, so a reused instance shows the current
    ''' values. ShowDialog blocks until the form closes.
    ''' </summary>
    Public Sub AbreOrdenacaoGrupoSubGrupoVersaoAntiga(idlojaTemp As Integer, codigoOperadorTemp As Long, nomeOperadorTemp As String)
        Try

            If IsNothing(form_cadastro_grupo_subgrupo_Ordenacao) Then
                form_cadastro_grupo_subgrupo_Ordenacao = New frm_cadastro_grupo_subgrupo_ordenacao
            End If

            form_cadastro_grupo_subgrupo_Ordenacao.StartPosition = FormStartPosition.CenterScreen
            form_cadastro_grupo_subgrupo_Ordenacao.WindowState = FormWindowState.Normal
            form_cadastro_grupo_subgrupo_Ordenacao.idLojaCadastro = idlojaTemp
            form_cadastro_grupo_subgrupo_Ordenacao.NomeOperadorLogado = nomeOperadorTemp
            form_cadastro_grupo_subgrupo_Ordenacao.CodigoOperadorLogado = codigoOperadorTemp
            form_cadastro_grupo_subgrupo_Ordenacao.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the group ordering opener, but for the product ordering form, which is
    ''' reused across calls.
    ''' </summary>
    Public Sub AbreOrdenacaoProdutoVersaoAntiga(idlojaTemp As Integer, codigoOperadorTemp As Long, nomeOperadorTemp As String)
        Try
            If IsNothing(form_cadastro_produto_ordenacao) Then
                form_cadastro_produto_ordenacao = New frm_cadastro_produto_ordenacao
            End If

            form_cadastro_produto_ordenacao.StartPosition = FormStartPosition.CenterScreen
            form_cadastro_produto_ordenacao.WindowState = FormWindowState.Normal

            ' Both permission flags are forced to True on every opening, whatever the operator.
            form_cadastro_produto_ordenacao.PerfiLGravar = True
            form_cadastro_produto_ordenacao.PerfilEditar = True

            form_cadastro_produto_ordenacao.NomeOperadorLogado = nomeOperadorTemp
            form_cadastro_produto_ordenacao.CodigoOperadorLogado = codigoOperadorTemp
            form_cadastro_produto_ordenacao.idLojaCadastro = idlojaTemp

            form_cadastro_produto_ordenacao.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a download URL into a server folder path and uploads the matching file from TempImg.
    ''' For example, "/GwApiPdv/api/util/download/?arquivo=midia/mesa/a.jpg" loses its prefix and
    ''' splits into {"midia","mesa","a.jpg"}. The loop creates "midia" and then "midia\mesa", and
    ''' TempImg\a.jpg is uploaded to "midia\mesa\".
    ''' </summary>
    Public Sub GravarMediaTabletMesa(caminhoCompleto As String)
        Try
            Dim lista As String()
            Dim caminhoFinalServidorDiretorio As String = ""
            ' A Nothing or empty path returns without doing anything.
            If String.IsNullOrEmpty(caminhoCompleto) Then Exit Sub

            lista = Split(Replace(caminhoCompleto, "/GwApiPdv/api/util/download/?arquivo=", ""), "/")

            ' The last split element is taken as the file name. The folders are built only when
            ' that local file exists.
            If File.Exists(Application.StartupPath & "\TempImg\" & lista(lista.Length - 1)) Then
                For i As Integer = 0 To lista.Length - 2
                    ' The first segment gets no leading backslash and each later one is joined
                    ' with "\". Both IIf branches are plain strings, so evaluating both is
                    ' harmless.
                    caminhoFinalServidorDiretorio += IIf(String.IsNullOrEmpty(caminhoFinalServidorDiretorio), lista(i), "\" & lista(i))
                    ' Each prefix level is created in turn, so parent folders always exist before
                    ' their children.
                    utilitarios.CriaDiretorioServidorPastaRaizGwFuncoes(caminhoFinalServidorDiretorio)
                Next
            End If

            utilitarios.SalvaArquivoParaServidor(caminhoFinalServidorDiretorio & "\", Application.StartupPath & "\TempImg\" & lista(lista.Length - 1))

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads the local product photo to imagens\produtos on the server. The file name is the
    ''' product code followed directly by _idLoja, so code 15 in store 3 gives "153.jpg". Both
    ''' values must be set before the call.
    ''' </summary>
    Public Sub GravaFotoProduto()
        Try
            Dim nomeArquivo As String
            nomeArquivo = Application.StartupPath & "\TempImg\" & DadosGerais.CodigoProduto & _idLoja & ".jpg"

            ' A missing photo is not an error; the method just returns.
            If Not File.Exists(nomeArquivo) Then Exit Sub

            ' The helper is created lazily here when it has not been assigned yet.
            If IsNothing(utilitarios) Then utilitarios = New Funcoes

            ' The parent folder is created before the child, then the file is uploaded into the
            ' child.
            utilitarios.CriaDiretorioServidorPastaRaizGwFuncoes("imagens")
            utilitarios.CriaDiretorioServidorPastaRaizGwFuncoes("imagens\produtos")
            utilitarios.SalvaArquivoParaServidor("imagens\produtos\", nomeArquivo)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With GravarOrdemApp set, only ordem_app is written. Otherwise the background colour, font
    ''' colour and ordem_produto are written. Both branches stamp the operator, the time and the
    ''' license's numero_caixa, and match on the IdLoja property rather than _idLoja.
    ''' </summary>
    Public Sub GravaOrdemECoresProdutos(Optional GravarOrdemApp As Boolean = False)
        Try

            If IdLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If DadosGerais.CodigoProduto <= 0 Then Throw New Exception("Código do produto não informado!")
            ' The license must be loaded because numero_caixa is read from Cliente(0).
            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possivel obter dados da loja informada!")

            If GravarOrdemApp Then
                ' No excluido filter is used here, so a deleted row with the same code and store
                ' is also updated.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET ordem_app='" & DadosGerais.OrdemApp & "',nome_operador='" & NomeOperadorLogado & "',codigo_operador='" & CodigoOperadorLogado & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' WHERE codigo='" & DadosGerais.CodigoProduto & "' AND idLoja='" & IdLoja & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            Else
                ' The string literal spans two source lines, so the query contains a line break
                ' and spaces before WHERE, which MySQL treats as whitespace.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET cor_fundo='" & DadosGerais.CorDeFundo & "',cor_fonte='" & DadosGerais.CorDaFonte & "',ordem_produto='" & DadosGerais.OrdemProduto & "',nome_operador='" & NomeOperadorLogado & "',codigo_operador='" & CodigoOperadorLogado & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' 
                                                     WHERE codigo='" & DadosGerais.CodigoProduto & "' AND idloja='" & IdLoja & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Links the product to an add-on group in gw_produto_adicionais_ecommerce, keyed by store,
    ''' group and product code. The option becomes the modulo text. Any other enum value leaves
    ''' tpModulo empty and still writes the row.
    ''' </summary>
    Public Sub GravarProdutosAdicionais(Optional OpcaoMontagem As OpcaoProdutosEspeciais = OpcaoProdutosEspeciais.HAMBURGUER)
        Try

            Dim dt As New DataTable
            Dim tpModulo As String = ""

            ' The license loads first because the trade name and legal name come from Cliente(0).
            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível obter dados da loja informada!")
            If _idLoja <= 0 Then Throw New Exception("Id da loja nã informado!")
            If _codigoOperadorLogado <= 0 Then Throw New Exception("Código do operador logado não informado!")
            If _nomeOperadorLogado = "" Then Throw New Exception("Nome do operador logado nã informado!")
            If Me.DadosGerais.GrupoAdicional = "" Then Throw New Exception("Grupo Adicional não informado!")

            Select Case OpcaoMontagem
                Case OpcaoProdutosEspeciais.COMBO
                    tpModulo = "COMBO"
                Case OpcaoProdutosEspeciais.HAMBURGUER
                    tpModulo = "HAMBURGUER"
                Case OpcaoProdutosEspeciais.PIZZA
                    tpModulo = "PIZZA"
            End Select

            '***************Inclusão e seleção do registro *********************
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_adicionais_ecommerce WHERE idloja='" & _idLoja & "' AND grupo='" & Me.DadosGerais.GrupoAdicional & "' AND codigo_produto_adicional='" & DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            ' The lookup ignores excluido, so a soft-deleted link is found again and the final
            ' UPDATE revives it with excluido=0. It also sets pendente_exportacao=1, and its
            ' reliance on Rows(0) after the select means a failed insert surfaces as an exception.
            If dt.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_produto_adicionais_ecommerce(idloja,grupo,codigo_produto_adicional)VALUES('" & _idLoja & "','" & Me.DadosGerais.GrupoAdicional & "','" & Me.DadosGerais.CodigoProduto & "')", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_adicionais_ecommerce WHERE idloja='" & _idLoja & "' AND grupo='" & Me.DadosGerais.GrupoAdicional & "' AND codigo_produto_adicional='" & DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            End If
            '**************************************************************************

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_adicionais_ecommerce SET fantasia='" & licenca.Cliente(0).DadosFiscais.Fantasia & "',razao='" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "',codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & _nomeOperadorLogado & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',excluido=0,descricao_produto='" & DadosGerais.DescricaoProduto & "',modulo='" & tpModulo & "',grupo='" & Me.DadosGerais.GrupoAdicional & "',pendente_exportacao=1,categoria_nome='" & Me.DadosGerais.AdicionaisTitulo & "',qtd_maxima='" & Me.DadosGerais.AdicionalQtdMaximaTitulo & "' WHERE id='" & dt.Rows(0)("id") & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the product as an option of a mandatory choice group in gw_produto_selecao_app, keyed
    ''' by store, product, group and title. Both the group and the title are required.
    ''' </summary>
    Public Sub GravarProdutoObrigatorio()
        Try

            Dim dt As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoOperadorLogado <= 0 Then Throw New Exception("Código do operador não foi informado!")
            If _nomeOperadorLogado = "" Then Throw New Exception("Nome do operador não foi informado!")
            If Me.DadosGerais.GrupoObrigatorio = "" Then Throw New Exception("Grupo do obrigatório não informado!")
            If Me.DadosGerais.GrupoObrigatorioTitulo = "" Then Throw New Exception("Título do grupo obrigatório não informado!")
            If Me.DadosGerais.CodigoProduto <= 0 Then Throw New Exception("Código do produto não informado!")
            ' Every field check runs before the license load, and the license data feeds fantasia
            ' and razao.
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possivel obter dados da loja informada!")

            ' The lookup filters excluido=0, so a soft-deleted link is not reused and a new row is
            ' inserted instead.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_selecao_app WHERE idloja='" & _idLoja & "' AND excluido=0 AND codigo_sub='" & DadosGerais.CodigoProduto & "' AND grupo='" & Me.DadosGerais.GrupoObrigatorio & "' AND titulo='" & Me.DadosGerais.GrupoObrigatorioTitulo & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")

            If dt.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_produto_selecao_app(idloja,codigo_sub,grupo,titulo)VALUES('" & _idLoja & "','" & DadosGerais.CodigoProduto & "','" & Me.DadosGerais.GrupoObrigatorio & "','" & Me.DadosGerais.GrupoObrigatorioTitulo & "')", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_selecao_app WHERE idloja='" & _idLoja & "' AND excluido=0 AND codigo_sub='" & DadosGerais.CodigoProduto & "' AND grupo='" & Me.DadosGerais.GrupoObrigatorio & "' AND titulo='" & Me.DadosGerais.GrupoObrigatorioTitulo & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            End If

            ' The key columns are rewritten with the same values. The unit comes from
            ' UnidadeVenda, and the row is flagged for export.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_selecao_app SET fantasia='" & licenca.Cliente(0).DadosFiscais.Fantasia & "',razao='" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "',codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & _nomeOperadorLogado & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',excluido=0,titulo='" & Me.DadosGerais.GrupoObrigatorioTitulo & "',codigo_sub='" & Me.DadosGerais.CodigoProduto & "',descricao_sub='" & Me.DadosGerais.DescricaoProduto & "',unidade='" & Me.DadosGerais.UnidadeVenda & "',grupo='" & Me.DadosGerais.GrupoObrigatorio & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0)("id") & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the product to a pizza assembly title in gw_produto_pizza_subgrupo and then marks
    ''' gw_produto as a pizza with that title and maximum. Unlike the other writers, failures here
    ''' are logged and not rethrown, so callers are not told that the save failed.
    ''' </summary>
    Public Sub GravaPizzaMontagem()
        Try
            Dim dt As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If Me.DadosGerais.PizzaTitulo = "" Then Throw New Exception("Título não informado!")
            If Me.DadosGerais.CodigoProduto <= 0 Then Throw New Exception("Código do produto não informado!")
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possivel obter dados da loja selecionada!")

            ' A zero maximum is inherited from the first non-deleted row with the same title. For
            ' example, if "Grande" already has qtd_maxima 2, this product is saved with 2. If no
            ' row exists, the method fails.
            If Me.DadosGerais.PizzaQtdMaxima <= 0 Then
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT qtd_maxima FROM gw_produto_pizza_subgrupo WHERE idloja='" & _idLoja & "' AND excluido=0 AND titulo='" & Me.DadosGerais.PizzaTitulo & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
                ' DadosGerais.PizzaQtdMaxima is changed in place, so the caller's object keeps the
                ' inherited value.
                If dt.Rows.Count > 0 Then Me.DadosGerais.PizzaQtdMaxima = dt.Rows(0)("qtd_maxima") Else Throw New Exception("Quantidade maxima inválida!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_pizza_subgrupo WHERE idloja='" & _idLoja & "' AND excluido=0 AND titulo='" & Me.DadosGerais.PizzaTitulo & "' AND codigo_produto='" & Me.DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            If dt.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_produto_pizza_subgrupo(idloja,titulo,codigo_produto)VALUES('" & _idLoja & "','" & Me.DadosGerais.PizzaTitulo & "','" & Me.DadosGerais.CodigoProduto & "')", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_pizza_subgrupo WHERE idloja='" & _idLoja & "' AND excluido=0 AND titulo='" & Me.DadosGerais.PizzaTitulo & "' AND codigo_produto='" & Me.DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
                ' Unlike the other writers, this one checks the second select explicitly before
                ' using Rows(0).
                If dt.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar o registro!")
            End If
            ' Only this product's row gets the new maximum. Other rows with the same title keep
            ' theirs.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_pizza_subgrupo SET idloja='" & _idLoja & "',titulo='" & Me.DadosGerais.PizzaTitulo & "',codigo_produto='" & Me.DadosGerais.CodigoProduto & "',descricao_produto='" & Me.DadosGerais.DescricaoProduto & "',nome_operador='" & _nomeOperadorLogado & "',codigo_operador='" & _codigoOperadorLogado & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',qtd_maxima='" & Me.DadosGerais.PizzaQtdMaxima & "',fantasia='" & licenca.Cliente(0).DadosFiscais.Fantasia & "',razao='" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0)("id") & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")

            'Atualiza registro para saber quando é uma montagem
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE idloja='" & _idLoja & "' AND codigo='" & Me.DadosGerais.CodigoProduto & "' AND excluido=0", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            ' The product flags are set only when a non-deleted gw_produto row exists; otherwise
            ' the step is silently skipped. Setting pizza=1 also clears combo.
            If dt.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET montagem_titulo='" & Me.DadosGerais.PizzaTitulo & "',pizza=1,combo=0,pizza_qtd_max='" & Me.DadosGerais.PizzaQtdMaxima & "' WHERE id='" & dt.Rows(0)("id") & "'", TipoConexaoBancoDados.Mysql, "", "CHAVE_PRIVADA_AQUI")
            End If

        Catch ex As Exception
            ' The error goes to the general error log instead of being rethrown to the caller.
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

#End Region

End Class
