' Collects store data from MySQL and from the license and configuration objects, then returns it
' as DataTables or indented JSON, or shows modal selection and QR code dialogs. The constructor
' builds the public helper objects once. The license, configuration and utility objects are
' created lazily by Inicializar, which most public methods call before querying. Store-scoped
' queries read the store id from licenca.Cliente(0), so license data must be loaded before they
' run. Because text comparison is in effect, every string equality test and Select Case here
' ignores letter case.
Option Compare Text

Imports Newtonsoft.Json

Public Class Operacoes
    ''' <summary>
    ''' Public helper objects that methods set up through properties such as IdLoja before calling
    ''' their loaders. They are created once in the constructor and shared across calls, so values
    ''' set by one method stay in place for the next.
    ''' </summary>
    Public Operadores As cls_operadores
    Public Produtos As cls_produtos
    Public FormasRecebimento As cls_formas_pagamento
    Public Cliente As cls_clientes
    Public Fornecedor As cls_fornecedores
    Public Log As cls_gw_log
    Public Financeiro As cls_financeiro_config_dre
    Public TabelaHora As cls_cadastro_tabela_hora
    Public Tabela As cls_tabela_preco_pdv_orcamento
    Public SetorCardapio As cls_setor_cardapio
    Public MotivoCancelamento As cls_motivo_cancelamento
    Public TabletMesa As cls_cardapio_digital

    ''' <summary>
    ''' The constructor does not create these three. Inicializar creates each one only while it is
    ''' still Nothing, so any method that uses them must call Inicializar first.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes
    Dim licenca As GwLicenca.Gw.Licenca
    Dim configuracao As MireVel.Configuracao.Funcoes

    ''' <summary>
    ''' Backing field for Ocorrencia. IntegraClientes clears it at the start and appends one line
    ''' for each client row that fails.
    ''' </summary>
    Dim _ocorrencia As String

    ''' <summary>
    ''' Every public helper is created up front, so callers can set helper properties right after
    ''' construction without calling Inicializar.
    ''' </summary>
    Sub New()
        Operadores = New cls_operadores
        Produtos = New cls_produtos
        FormasRecebimento = New cls_formas_pagamento
        Cliente = New cls_clientes
        Fornecedor = New cls_fornecedores
        Log = New cls_gw_log
        Financeiro = New cls_financeiro_config_dre
        TabelaHora = New cls_cadastro_tabela_hora
        Tabela = New cls_tabela_preco_pdv_orcamento
        SetorCardapio = New cls_setor_cardapio
        MotivoCancelamento = New cls_motivo_cancelamento
        TabletMesa = New cls_cardapio_digital
    End Sub

    ''' <summary>
    ''' Repeated calls keep the existing instances. Data already loaded into licenca or configuracao
    ''' therefore survives later calls within the same object.
    ''' </summary>
    Public Sub Inicializar()
        Try
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            If IsNothing(configuracao) Then configuracao = New MireVel.Configuracao.Funcoes
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
        Catch ex As Exception
            ' Throw ex rethrows the same exception object, but its stack trace restarts at this
            ' line.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Read after IntegracaoVersaoAtual to see which client rows failed. Each message is preceded
    ''' by a line break, so a non-empty value starts with a newline.
    ''' </summary>
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' Prepares text for use inside a single-quoted SQL literal by doubling backslashes and single
    ''' quotes. For example, a\b becomes a\\b and O'X becomes O''X. A Nothing value is returned
    ''' unchanged.
    ''' </summary>
    Private Function EscaparSql(valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' No return type is declared, so callers receive the DataTable as Object. It holds the store's
    ''' stock sectors that are neither excluded nor disabled, sorted by description.
    ''' </summary>
    Public Function GetEstoqueSetoresEstoque(idloja As Long)
        Try

            Inicializar()

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_setores_estoque where excluido=0 and desativado=0 and idloja='" & idloja & "' order by descricao asc", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)

        Catch ex As Exception
            Throw ex
        End Try
    End Function


#Region "15/04/2025"

    ''' <summary>
    ''' Does not call Inicializar, so utilitarios must already exist; IntegracaoVersaoAtual runs
    ''' Inicializar before reaching this method.
    ''' </summary>
    Public Sub ModulacaoClientesNomeCompleto()

        Try

            utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_clientes MODIFY COLUMN nome_completo VARCHAR(255)", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            ' Only rows with an empty or NULL full name are filled, and existing values are kept.
            ' Example: nome 'A' and sobrenome 'B' give 'A B'. In MySQL, CONCAT returns NULL when
            ' either part is NULL, so such rows stay NULL.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET nome_completo = CONCAT(nome, ' ', sobrenome) WHERE nome_completo = '' Or nome_completo IS NULL", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace, unlike the Throw ex used
            ' elsewhere in this class.
            Throw
        End Try
    End Sub

#End Region

#Region "21/04/2025"

    ''' <summary>
    ''' Order matters. Inicializar runs first because IntegraClientes reads licenca. The contact and
    ''' address copy runs next, then the full-name backfill. Failures reach the caller as a new
    ''' Exception that carries only the message.
    ''' </summary>
    Sub IntegracaoVersaoAtual(idlojaModulacao As Long)
        Try

            Inicializar()

            IntegraClientes(idlojaModulacao)
            ModulacaoClientesNomeCompleto()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each client row of the store into a telephone contact and a single address through
    ''' the shared Cliente object. An error on one row is appended to _ocorrencia and the loop moves
    ''' on. Only failures before the loop, such as loading the license or reading the client list,
    ''' end the method.
    ''' </summary>
    Private Sub IntegraClientes(idlojaModulacao As Long)
        Try
            Dim dt As New DataTable, i As Long, strsql As String, clienteEndereco As cls_cliente_endereco
            Dim listagemEndereco As List(Of cls_cliente_endereco), fun As New CytaRio.Funcoes
            _ocorrencia = ""
            ' License data is loaded only when no license entry exists yet. AlteraDadosEmpresa
            ' then receives the target store before the store id is read back from
            ' licenca.Cliente(0).
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            licenca.AlteraDadosEmpresa(idlojaModulacao)

            dt = Cliente.GetAllClientes(licenca.Cliente(0).DadosFiscais.IdLoja)

            ' The loop runs zero times when the store has no clients, which leaves _ocorrencia
            ' empty.
            For i = 0 To dt.Rows.Count - 1
                Try
                    ' Lets the Windows Forms message loop handle pending events between rows so
                    ' the window keeps repainting during a long copy. It also means UI event
                    ' handlers can run in the middle of this loop.
                    System.Windows.Forms.Application.DoEvents()
                    Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    ' Each text value goes through RemoveAcentuacao, and then Replace removes
                    ' every period. The same pattern repeats for the name, email and address
                    ' fields.
                    Cliente.DddPesquisa = Replace(fun.RemoveAcentuacao(dt.Rows(i)("dddfixo"), 0, 1), ".", "")
                    Cliente.TelefonePesquisa = Replace(fun.RemoveAcentuacao(dt.Rows(i)("telefone"), 0, 1), ".", "")
                    ' Every contact written by this migration carries operator code 9999, a fixed
                    ' operator name and a fixed contact type.
                    Cliente.CodigoOperador = 9999
                    Cliente.NomeOperador = "GW MANUTENCAO"
                    Cliente.TipoContato = "CELULAR"
                    Cliente.NomeContato = Replace(fun.RemoveAcentuacao(dt.Rows(i)("nome"), 0, 1), ".", "")
                    Cliente.Email = Replace(fun.RemoveAcentuacao(dt.Rows(i)("email"), 1, 1), ".", "")
                    ' CodigoCliente ties the contact to the row's id. The Cliente properties set
                    ' here are overwritten on every row before GravaContatoTelefonico runs.
                    Cliente.CodigoCliente = dt.Rows(i)("id")
                    Cliente.GravaContatoTelefonico()

                    'carrega informações pessoais do cliente
                    clienteEndereco = New cls_cliente_endereco
                    With clienteEndereco
                        .Ativo = True
                        .Bairro = Replace(fun.RemoveAcentuacao(dt.Rows(i)("bairro"), 0, 1), ".", "")
                        .Cep = Replace(fun.RemoveAcentuacao(dt.Rows(i)("cep"), 0, 1), ".", "")
                        .Cidade = Replace(fun.RemoveAcentuacao(dt.Rows(i)("cidade"), 0, 1), ".", "")
                        .Complemento = Replace(fun.RemoveAcentuacao(dt.Rows(i)("complemento"), 0, 1), ".", "")
                        ' Distance, distance text, coordinates and delivery fee are assigned
                        ' straight from the row, without accent or period stripping.
                        .Distancia = dt.Rows(i)("distancia")
                        .DistanciaTexto = dt.Rows(i)("distancia_texto")
                        .Endereco = Replace(fun.RemoveAcentuacao(dt.Rows(i)("endereco"), 0, 1), ".", "")
                        .Estado = Replace(fun.RemoveAcentuacao(dt.Rows(i)("estado"), 0, 1), ".", "")
                        .Latitude = dt.Rows(i)("lat")
                        .Longitude = dt.Rows(i)("lng")
                        .Numero = Replace(fun.RemoveAcentuacao(dt.Rows(i)("numero"), 0, 1), ".", "")
                        .Referencia = Replace(fun.RemoveAcentuacao(dt.Rows(i)("referencia"), 0, 1), ".", "")
                        .Uf = Replace(fun.RemoveAcentuacao(dt.Rows(i)("uf"), 0, 1), ".", "")
                        .ValorTaxaEntrega = dt.Rows(i)("valortaxa")
                    End With

                    ' A fresh one-item list is built for each client, so GravaEndereco receives
                    ' only the current row's address.
                    listagemEndereco = New List(Of cls_cliente_endereco)
                    listagemEndereco.Add(clienteEndereco)

                    ' Cliente.Endereco is reset to an empty list before saving, so this property
                    ' on the shared object does not keep addresses from an earlier row.
                    Cliente.Endereco = New List(Of cls_cliente_endereco)
                    Cliente.GravaEndereco(listagemEndereco)
                Catch ex As Exception
                    ' Adds a newline and the message. Three failing rows therefore give three
                    ' lines in Ocorrencia, and each failing row is skipped while the loop
                    ' continues.
                    _ocorrencia &= vbNewLine & ex.Message
                End Try

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

#Region "10/11/2025"

    ''' <summary>
    ''' Shows the QR code dialog modally for the given operator. The form variable is created only
    ''' if it is absent, and it is set to Nothing both after the dialog closes and on error, so each
    ''' call ends with no form held in that variable.
    ''' </summary>
    Public Sub AppGwGeracaoQrCode(codigoOperador As Long, nomeOperador As String)
        Try

            Inicializar()

            If IsNothing(formQrCodeAppEvraFen) Then formQrCodeAppEvraFen = New frm_evrafen_app_qrcode
            formQrCodeAppEvraFen.codigoOperador = codigoOperador
            formQrCodeAppEvraFen.nomeOperador = nomeOperador
            formQrCodeAppEvraFen.ShowDialog()
            formQrCodeAppEvraFen = Nothing

        Catch ex As Exception
            formQrCodeAppEvraFen = Nothing
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns the account-plan key for a register given as 'id|SECTOR', with the plan levels
    ''' joined by '|'. The sector chooses the table. For RECEBER the receita columns are read, and
    ''' otherwise the columns aliased plano1..plano4. A register with no matching row returns an
    ''' empty string.
    ''' </summary>
    Public Function ObterChavePlanoContaRegistro(idLoja As Long, dadosRegistro As String, setorFinanceiro As GwEnum.Enuns.SetorFinanceiro) As String
        Dim dt As DataTable
        Dim plano1 As String, plano2 As String, plano3 As String, plano4 As String
        Try
            If idLoja <= 0 Then Throw New Exception("id da loja inválida!")
            If String.IsNullOrEmpty(dadosRegistro) Then Throw New Exception("Dados inválido do registro!")

            ' Only the first two pieces are used. A value such as '7|RECEBIMENTOS|X' from
            ' PesquisaCredorDevedor still gives id 7 and sector RECEBIMENTOS.
            Dim detalheRegistro() As String = Split(dadosRegistro, "|")
            If detalheRegistro.Length < 2 Then Throw New Exception("Dados do registro inválidos!")
            Inicializar()

            ' Each query renames its columns so the code below reads the same names for every
            ' sector. For RECEBIMENTOS and CLIENTES, the plain plan columns become planoNreceita,
            ' and the desconto or despesa columns become plano1..plano4.
            Select Case detalheRegistro(1)
                Case "USUARIOS"
                    ' Users are filtered by store and by the excluido flag. The other three
                    ' lookups filter only by id or code.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select plano1,plano2,plano3,plano4 from gw_usuarios where codigo='" & EscaparSql(detalheRegistro(0)) & "' and idloja='" & idLoja & "' and excluido=0", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
                Case "RECEBIMENTOS"
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select plano1 as plano1receita,plano2 as plano2receita,plano3 as plano3receita,plano4 as plano4receita, plano1desconto as plano1,plano2desconto as plano2,plano3desconto as plano3,plano4desconto as plano4 from gw_formas_recebimento where id='" & EscaparSql(detalheRegistro(0)) & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
                Case "FORNECEDORES"
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select plano1,plano2,plano3,plano4,plano1_receita as plano1receita,plano2_receita as plano2receita,plano3_receita as plano3receita,plano4_receita as plano4receita  from gw_fornecedores where codigo='" & EscaparSql(detalheRegistro(0)) & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
                Case "CLIENTES"
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select plano1 as plano1receita,plano2 as plano2receita,plano3 as plano3receita,plano4 as plano4receita, plano1despesa as plano1,plano2despesa as plano2,plano3despesa as plano3,plano4despesa as plano4 from gw_clientes where id='" & EscaparSql(detalheRegistro(0)) & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            End Select

            If dt.Rows.Count <= 0 Then Return ""

            plano1 = dt.Rows(0)("plano1")
            plano2 = dt.Rows(0)("plano2")
            plano3 = dt.Rows(0)("plano3")
            plano4 = dt.Rows(0)("plano4")

            'O recebimento permite identificar a natureza (receita/despesa) com base no setor financeiro
            If setorFinanceiro = GwEnum.Enuns.SetorFinanceiro.RECEBER And detalheRegistro(1) <> "USUARIOS" Then
                plano1 = dt.Rows(0)("plano1receita")
                plano2 = dt.Rows(0)("plano2receita")
                plano3 = dt.Rows(0)("plano3receita")
                plano4 = dt.Rows(0)("plano4receita")
            End If

            ' The key stops at the deepest filled level, and a plan with only level 1 gives an
            ' empty string. Example: plano1='3', plano2='1' and the rest empty returns '3|1'. If
            ' plano4='9' is also set, it returns '3|1||9', because level 3 is not checked once
            ' level 4 is filled.
            If Not String.IsNullOrEmpty(plano4) Then
                Return plano1 & "|" & plano2 & "|" & plano3 & "|" & plano4
            ElseIf Not String.IsNullOrEmpty(plano3) Then
                Return plano1 & "|" & plano2 & "|" & plano3
            ElseIf Not String.IsNullOrEmpty(plano2) Then
                Return plano1 & "|" & plano2
            Else
                Return ""
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lists candidate creditors and debtors for a store, and returns Nothing when the store id is
    ''' zero or less. Without criteria it merges users, clients, suppliers and receipt forms, and
    ''' setor_cadastro is 'code|SECTOR' (receipt forms add '|tipo'), which is the input format
    ''' ObterChavePlanoContaRegistro expects. With criteria it searches names in users, clients and
    ''' suppliers only, and setor_Cadastro holds just the sector name.
    ''' </summary>
    Public Function PesquisaCredorDevedor(idLoja As Long, criterio As String) As DataTable
        Try
            If idLoja <= 0 Then Return Nothing
            Inicializar()
            If String.IsNullOrEmpty(criterio) Then
                ' UNION, rather than UNION ALL, drops rows that are identical in every selected
                ' column. All four selects must return the same number of columns.
                Return utilitarios.RealizaConecaoMysqlDataTable("select codigo,nome,sobrenome,convert(concat(codigo,'|USUARIOS'),char) as 'setor_cadastro' from evrafen.gw_usuarios where idloja ='" & idLoja & "' and excluido =0 and desabilitado =0 union select id as codigo,nome,sobrenome,convert(concat(id,'|CLIENTES'),char) as 'setor_cadastro' from evrafen.gw_clientes where  idloja ='" & idLoja & "' and excluido =0 union  select codigo ,fantasia as nome,razao as sobrenome,convert(concat(codigo,'|FORNECEDORES'),char) as 'setor_cadastro' from evrafen.gw_fornecedores where  excluido =0 union  select id as codigo,descricao as nome,tipo as sobrenome,convert(concat(id,'|RECEBIMENTOS','|',tipo),char) as 'setor_cadastro' from evrafen.gw_formas_recebimento where excluido=0 and idloja='" & idLoja & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            Else
                ' The escaped criterion is wrapped in '%' so it can match anywhere in the name.
                ' For example, 'mar' matches any name that contains 'mar'.
                Return utilitarios.RealizaConecaoMysqlDataTable("select codigo,nome,concat('USUARIOS') as setor_Cadastro from evrafen.gw_usuarios where nome Like '%" & EscaparSql(criterio) & "%'and idloja ='" & idLoja & "' and excluido =0 and desabilitado =0 union select id,nome,concat('CLIENTES') as setor_Cadastro from evrafen.gw_clientes where nome Like '%" & EscaparSql(criterio) & "%' and idloja ='" & idLoja & "' and excluido =0 union  select codigo ,fantasia,concat('FORNECEDORES') as setor_cadastro from evrafen.gw_fornecedores where fantasia Like '%" & EscaparSql(criterio) & "%' and excluido =0", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Obsolete overload that reads profile, operator code and store from the shared Operadores
    ''' object instead of parameters. It always opens the selection dialog and returns whatever the
    ''' form leaves in Retorno.
    ''' </summary>
    <Obsolete>
    Public Function MultilojaSelecao(Optional IncluirLojaLogada As Boolean = True) As List(Of gw_perfil_empresas)
        Try

            Inicializar()
            ' The form instance is created once and reused on later calls, since this method never
            ' sets the variable back to Nothing.
            If IsNothing(form_selecao_empresas) Then form_selecao_empresas = New frm_selecao_empresa_novo

            'Inicializa os dados do formulário
            form_selecao_empresas.cadastro.PerfilOperadorLogado = Operadores.PerfilOperadorLogado
            form_selecao_empresas.cadastro.CodigoOperador = Operadores.CodigoOperador
            form_selecao_empresas.IncluirLojaLogada = IncluirLojaLogada
            form_selecao_empresas.cadastro.IdLoja = Operadores.IdLoja
            form_selecao_empresas.ShowDialog()
            Return form_selecao_empresas.Retorno

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Asks whether the operation should also apply to the profile's other stores. A blank profile
    ''' or a store id of zero or less returns an empty list without querying. The dialog appears
    ''' only when the profile has linked stores and the user answers Yes, and No is the default
    ''' button.
    ''' </summary>
    Public Function MultilojaSelecao(perfilConsulta As String, idlojaConsulta As Long, exibirLojaLogada As Boolean, codigoOperador As Long) As List(Of gw_perfil_empresas)
        Try

            Inicializar()
            Dim lojas As New List(Of gw_perfil_empresas)
            If String.IsNullOrEmpty(perfilConsulta) Or idlojaConsulta <= 0 Then Return lojas
            'Obter as lojas do perfil
            Operadores.IdLoja = idlojaConsulta
            Operadores.Perfil = perfilConsulta
            Dim listaEmpresas As List(Of gw_perfil_empresas) = Operadores.ObterLojasPerfilEmpresa
            If listaEmpresas.Count > 0 Then
                If MessageBox.Show("Deseja realizar a operação em outras empresas?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    'Inicializa os dados do formulário
                    If IsNothing(form_selecao_empresas) Then form_selecao_empresas = New frm_selecao_empresa_novo
                    form_selecao_empresas.cadastro.PerfilOperadorLogado = perfilConsulta
                    form_selecao_empresas.cadastro.CodigoOperador = codigoOperador
                    form_selecao_empresas.IncluirLojaLogada = exibirLojaLogada
                    form_selecao_empresas.cadastro.IdLoja = idlojaConsulta
                    form_selecao_empresas.ShowDialog()
                    lojas = form_selecao_empresas.Retorno
                End If
            End If
            ' Replaces a Nothing result from the form with an empty list, so callers always get a
            ' list they can iterate.
            If IsNothing(lojas) Then lojas = New List(Of gw_perfil_empresas)
            Return lojas
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#Region "18/07/2023"

    ''' <summary>
    ''' Looks up the comanda number (column pc) registered for a device identifier and license type
    ''' in the license's store. License data must already be loaded because the query reads
    ''' licenca.Cliente(0). When no registration matches, it raises an exception asking for
    ''' re-authentication.
    ''' </summary>
    Public Function AppGetNumeroComanda(macComanda As String, Optional tipoLicenca As String = "COMANDA") As Long
        Try

            Inicializar()

            Dim dt As New DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT pc FROM gw_android_aut WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND identificacao='" & EscaparSql(macComanda) & "' AND tipo='" & EscaparSql(tipoLicenca) & "' ", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)

            If dt.Rows.Count = 0 Then
                Throw New Exception("Nº da comanda não foi encontrada, tente reautenticar novamente!")
            End If

            Return dt.Rows(0)("pc")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps one product row to the app model. Every column read here must exist in each query that
    ''' feeds this method. The add-on query lists them explicitly, so removing one there breaks the
    ''' mapping. Id, type, pizza maximum of 3, chevron and quantity are fixed, and callers overwrite
    ''' OrdemApp afterwards.
    ''' </summary>
    Private Function RetornaProdutoModel(item As DataRow) As ProdutoModelApp
        Try

            Dim produtomodel As New ProdutoModelApp

            produtomodel.Id = 0
            produtomodel.CodigoProduto = item("codigo")
            produtomodel.DescricaoProduto = item("descricao")
            ' A reference value such as '789' is kept as the barcode, while a non-numeric one such
            ' as 'ABC' becomes 0.
            produtomodel.CodigoBarras = IIf(IsNumeric(item("codigo_referencia")), item("codigo_referencia"), 0)
            produtomodel.Subgrupo = item("subgrupo")
            produtomodel.ValorVenda = item("valor_venda")
            ' PrecoApp comes from valor_venda, not from the preco_app alias that several calling
            ' queries compute.
            produtomodel.PrecoApp = item("valor_venda")
            produtomodel.UnidVenda = item("und_venda")
            produtomodel.ObservacaoProduto = item("obs_produto")
            produtomodel.OrdemApp = item("ordem_produto")
            produtomodel.TipoProduto = "INTEIRO"
            produtomodel.PizzaQtdMax = 3
            produtomodel.ShowChevron = False
            produtomodel.GrupoMontagem = item("montagem_titulo")
            produtomodel.GrupoObrigatorio = item("grupo_obrigatorio")
            produtomodel.GrupoAdicional = item("grupo_adicional")
            produtomodel.GrupoObservacao = item("grupo_observacao")
            produtomodel.NaoVisualizar = item("nao_visualizar")
            produtomodel.Quantidade = 0.0

            Return produtomodel
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Builds the whole app menu as indented JSON. A successful result holds Cardapio (one row
    ''' whose cells are whole tables), Empresa (company and config tables), a new session GUID and
    ''' Retorno with 0 and 'sucesso'. Any exception is caught and turned into JSON that holds only a
    ''' Retorno table with 1 and the message, so this function does not throw to its caller.
    ''' </summary>
    Function GetDadosApp(setorCardapio As String) As String
        Try
            Inicializar()

            Dim dtempresas As New DataTable, dtDadosEmpresa As New DataTable, dtconfig As New DataTable, dtGuidSessao As New DataTable, dtRetorno As New DataTable, dtcardapio As New DataTable, dtprodutos As New DataTable
            Dim dtcategorias As New DataTable, dtcard As New DataTable, dtobrigatorios As New DataTable, pizzas As New DataTable, dtadicionais As New DataTable, dtMultPreco As New DataTable
            Dim dsret As New DataSet, dtcombo As New DataTable, json As String
            Dim strsql As String = "", condicao As String, ordenacao As String

            ordenacao = " ORDER BY prod.ordem_app ASC"

            ' License and configuration data are reloaded on every call, and a failure in either
            ' one ends in the error JSON.
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If Not configuracao.ObterConfiguracao(0) Then Throw New Exception("Erro ao obter as configurações!")

            dtDadosEmpresa.Columns.Add("codigo_sistema")
            dtDadosEmpresa.Columns.Add("fantasia")
            dtDadosEmpresa.Columns.Add("fantasia_edicao")
            dtDadosEmpresa.Columns.Add("razao")
            dtDadosEmpresa.Columns.Add("cpf_cnpj")
            dtDadosEmpresa.Columns.Add("logo")
            dtDadosEmpresa.Columns.Add("cep")
            dtDadosEmpresa.Columns.Add("endereco")
            dtDadosEmpresa.Columns.Add("endereco_numero")
            dtDadosEmpresa.Columns.Add("endereco_bairro")
            dtDadosEmpresa.Columns.Add("endereco_cidade")
            dtDadosEmpresa.Columns.Add("endereco_estado")
            dtDadosEmpresa.Columns.Add("latitude")
            dtDadosEmpresa.Columns.Add("longitude")
            dtDadosEmpresa.Columns.Add("tipo_app")
            dtDadosEmpresa.TableName = "Empresa"

            ' Image paths are relative and built from the store id. For example, store 12 gives
            ' 'imagens/configDelivery/logo12.jpg' and 'imagens/configDelivery/banner12.jpg'.
            Dim logoTablet As String = "imagens/configDelivery/logo" & licenca.Cliente(0).DadosFiscais.IdLoja.ToString & ".jpg"
            Dim bannerDesktop As String = "imagens/configDelivery/banner" & licenca.Cliente(0).DadosFiscais.IdLoja.ToString & ".jpg"

            ' Values are added in column order. fantasia_edicao repeats the license Fantasia, and
            ' tipo_app is always 'MESA' in this payload.
            dtDadosEmpresa.Rows.Add(licenca.Cliente(0).DadosFiscais.IdLoja,
                                  licenca.Cliente(0).DadosFiscais.Fantasia,
                                  licenca.Cliente(0).DadosFiscais.Fantasia,
                                  licenca.Cliente(0).DadosFiscais.RazaoSocial,
                                  licenca.Cliente(0).DadosFiscais.Cnpj,
                                  logoTablet,
                                  licenca.Cliente(0).Endereco.Cep,
                                  licenca.Cliente(0).Endereco.Endereco, licenca.Cliente(0).Endereco.Numero,
                                  licenca.Cliente(0).Endereco.Bairro, licenca.Cliente(0).Endereco.Cidade, licenca.Cliente(0).Endereco.Estado, licenca.Cliente(0).Endereco.Latitude, licenca.Cliente(0).Endereco.Longitude,
                                  "MESA")

#Region " config do sistema "
            Dim senhaDelivery As Integer = 1234

            dtconfig.Columns.Add("banner_desktop")
            dtconfig.Columns.Add("pizza_cobranca")
            dtconfig.Columns.Add("taxa_tipo")
            dtconfig.Columns.Add("taxa_valor", GetType(Double))
            dtconfig.Columns.Add("senha")
            dtconfig.Columns.Add("whatsapp_gerencia", GetType(Integer))
            dtconfig.Columns.Add("whatsapp_gerencia_ddd")
            dtconfig.Columns.Add("whatsapp_gerencia_telefone")
            dtconfig.Columns.Add("cardapio_externo", GetType(Integer))
            dtconfig.Columns.Add("cardapio_caminho")
            dtconfig.Columns.Add("auto_atendimento_mesa", GetType(Boolean))
            dtconfig.Columns.Add("mesa_cartao_hibrido", GetType(Boolean))
            dtconfig.Columns.Add("aceitar_pagamento", GetType(Boolean))
            dtconfig.Columns.Add("habilitar_servico_balcao", GetType(Boolean))
            dtconfig.Columns.Add("percentual_servico_balcao", GetType(Decimal))
            dtconfig.Columns.Add("valor_minimo", GetType(Decimal))

            dtconfig.TableName = "Config"

            ' Reads the hybrid card setting from the SERVIDOR section of an INI file, with 0 as
            ' the default. Only the exact text '1' switches mesa_cartao_hibrido on.
            Dim vlr As String = utilitarios.LeArquivoINI("", "SERVIDOR", "MESA CARTAO HIBRIDO", 0)

            ' taxa_tipo is always '%'. taxa_valor is the configured service value when service is
            ' enabled, and 0 otherwise. pizza_cobranca is 'MAIOR' when DeliveryPizzaPeloMaiorPreco
            ' is set, and 'MEDIA' otherwise.
            dtconfig.Rows.Add(bannerDesktop,
                              IIf(configuracao.Geral.DeliveryPizzaPeloMaiorPreco, "MAIOR", "MEDIA"),
                              "%",
                              IIf(configuracao.Geral.Servico, configuracao.Geral.ServicoValor, 0),
                              senhaDelivery,
                              IIf(configuracao.Geral.WhatsappGerencia, 1, 0),
                              configuracao.Geral.DddWhatsGerencia,
                              configuracao.Geral.TelefoneGerencia,
                              IIf(configuracao.Geral.CardapioExterno, 1, 0),
                              configuracao.Geral.LinkCardapioEsterno,
                              configuracao.Geral.AutoAtendimentoMesa,
                              IIf(vlr = "1", True, False),
                              configuracao.Geral.AutoAceitarPagamento,
                              configuracao.Geral.HabilitarServicoBalcao,
                              configuracao.Geral.PercentualServicoBalcao,
                              configuracao.Geral.ValorMinimoBalcaoAuto)
#End Region


            ' The company section nests the two tables as the cells of a single row. JSON.NET
            ' writes a DataTable as an array of row objects, so Empresa becomes a one-element
            ' array that contains both tables.
            dtempresas.Columns.Add("Empresa", GetType(DataTable))
            dtempresas.Columns.Add("Config", GetType(DataTable))
            dtempresas.TableName = "Empresa"
            dtempresas.Rows.Add(dtDadosEmpresa, dtconfig)


            Dim categoriasSql As String

            ' With a menu sector, only products linked to that sector in gw_produto_fast (active
            ' and not excluded) are listed, and the subgrupo column holds the category name.
            ' Without a sector, every visible, non-service product of the store qualifies.
            If setorCardapio <> "" Then
                categoriasSql = "SELECT prod.bloqueado, prod.codigo,prod.grupo, prod.valor_venda, prod.und_venda, prod.impressao, prod.idloja, prod.montagem, prod.obs_produto, prod.loja_virtual, prod.pizza, prod.combo, prod.servico," &
                "prod.gw_ecommerce, prod.ordem_app, prod.pizza_qtd_max, prod.grupo_montagem, prod.grupo_obrigatorio, prod.grupo_adicional, prod.ordem_produto,prod.montagem_titulo, prod.preco_venda_app, prod.caminho_img, CASE WHEN prod.subgrupo <> '' THEN G.categoria_ecommerce ELSE G.categoria_ecommerce end as categoria_ecommerce, " &
                "G.categoria_ecommerce as subgrupo, " &
                "CASE WHEN descricao_ecommerce = '' THEN descricao ELSE descricao_ecommerce end as descricao, " &
                "CASE WHEN preco_venda_app = 0 THEN valor_venda ELSE preco_venda_app end as preco_app, " &
                "case when combo = 1 then 'COMBO' when pizza = 1 then 'PIZZA' else 'INTEIRO' end as tipo_produto, " &
                "case when combo = 1 then 'true' when pizza = 1 then 'true' when grupo_montagem <> '' then 'true' when grupo_adicional <> '' then 'true' when grupo_obrigatorio <> '' then 'true' else 'false' end as is_produto_montagem " &
                " FROM gw_produto_fast fast LEFT JOIN gw_produto prod ON prod.codigo = fast.codigo_produto LEFT JOIN gw_grupo G ON prod.subgrupo = G.subgrupo" &
                " WHERE fast.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND G.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND fast.ativo=1 AND fast.excluido=0 and G.excluido=0 and prod.excluido=0 AND prod.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND prod.desativado=0 AND prod.nao_visualizar=0 AND prod.observacao=0 AND prod.servico=0 AND fast.cardapio='" & EscaparSql(setorCardapio) & "'"
            Else
                categoriasSql = "SELECT prod.bloqueado, prod.codigo, prod.grupo, prod.subgrupo, prod.valor_venda, prod.und_venda, prod.impressao, prod.idloja, prod.montagem, prod.obs_produto, prod.loja_virtual, prod.pizza, prod.combo, prod.servico, prod.gw_ecommerce, prod.ordem_app, prod.pizza_qtd_max, prod.grupo_montagem, prod.grupo_obrigatorio, prod.grupo_adicional, prod.ordem_produto,prod.montagem_titulo, prod.preco_venda_app, prod.caminho_img, CASE WHEN prod.subgrupo <> '' THEN G.categoria_ecommerce ELSE G.categoria_ecommerce end as categoria_ecommerce, " &
                                        "CASE WHEN descricao_ecommerce = '' THEN descricao ELSE descricao_ecommerce end as descricao, " &
                                        "CASE WHEN preco_venda_app = 0 THEN valor_venda ELSE preco_venda_app end as preco_app, " &
                                        "case when combo = 1 then 'COMBO' when pizza = 1 then 'PIZZA' else 'INTEIRO' end as tipo_produto, " &
                                        "case when combo = 1 then 'true' when pizza = 1 then 'true' when grupo_montagem <> '' then 'true' when grupo_adicional <> '' then 'true' when grupo_obrigatorio <> '' then 'true' else 'false' end as is_produto_montagem " &
                                        " FROM gw_produto prod LEFT JOIN gw_grupo G ON prod.subgrupo = G.subgrupo WHERE G.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND G.excluido=0 AND prod.excluido=0 AND prod.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND prod.desativado=0 AND prod.nao_visualizar=0 AND prod.observacao=0 AND prod.servico=0 "
            End If

            'condição onde acrecenta o sql de produtos disponíveis para venda em app, excluindo de visualização todos os produtos zerados.
            condicao = " AND prod.valor_venda > 0"

            ' The same base query runs twice: once ordered by ordem_app for the product list, and
            ' once grouped by category to get one row per category. An empty product list raises
            ' the 'no product' error, which becomes the error JSON.
            dtprodutos = utilitarios.RealizaConecaoMysqlDataTable(categoriasSql & condicao & ordenacao, CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            dtprodutos.TableName = "Produtos"

            If dtprodutos.Rows.Count <= 0 Then Throw New Exception("Nenhum produto encontrado!")

            'Os subgrupos são obtidos a partir das categorias dos produtos
            dtcombo = utilitarios.RealizaConecaoMysqlDataTable(categoriasSql & condicao & " GROUP BY categoria_ecommerce" & ordenacao, CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            ' Builds one gw_grupo query that covers every category found. The first category sets
            ' the base SELECT, which uses a narrower column list when a sector is given, and each
            ' further category appends an OR clause. Example: categories A and B give WHERE ...
            ' categoria_ecommerce='A' followed by OR categoria_ecommerce='B' AND idloja=... AND
            ' excluido=0 AND categoria_ecommerce <> ''.
            For i As Integer = 0 To dtcombo.Rows.Count - 1
                If strsql = "" Then
                    If setorCardapio <> "" Then
                        strsql = "SELECT id, idloja, grupo, CASE WHEN categoria_ecommerce = '' THEN subgrupo ELSE categoria_ecommerce end as subgrupo, ordem, seg, ter, qua, qui, sex, sab, dom, ordem_app, back_color, fore_color, categoria_ecommerce, hora_inicio_seg, hora_final_seg, hora_inicio_ter, hora_final_ter, hora_inicio_qua, hora_final_qua, hora_inicio_qui, hora_final_qui, hora_inicio_sex, hora_final_sex, hora_inicio_sab, hora_final_sab, hora_inicio_dom, hora_final_dom FROM gw_grupo WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido = 0 AND categoria_ecommerce = '" & EscaparSql(Convert.ToString(dtcombo.Rows(i)("categoria_ecommerce"))) & "'"
                    Else
                        strsql = "SELECT * FROM gw_grupo WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido = 0 AND categoria_ecommerce = '" & EscaparSql(Convert.ToString(dtcombo.Rows(i)("categoria_ecommerce"))) & "'"
                    End If
                Else
                    strsql &= " OR categoria_ecommerce ='" & EscaparSql(Convert.ToString(dtcombo.Rows(i)("categoria_ecommerce"))) & "' AND idloja ='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0 AND categoria_ecommerce <> ''"
                End If
            Next

            ' The final query groups by category and orders by ordem_app. If no category was
            ' found, strsql stays empty, dtcategorias stays the empty new table, and the check
            ' below raises the category error.
            If strsql <> "" Then
                strsql &= " GROUP BY categoria_ecommerce ORDER BY ordem_app ASC"
                dtcategorias = utilitarios.RealizaConecaoMysqlDataTable(strsql, CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            End If

            dtcategorias.TableName = "Subgrupos"
            If dtcategorias.Rows.Count <= 0 Then Throw New Exception("Nenhuma categoria encontrada!")

            ' Required-choice table. Each row pairs a product model with its title, its title
            ' order and its group name.
            dtobrigatorios.Columns.Add("Produto", GetType(ProdutoModelApp))
            dtobrigatorios.Columns.Add("Titulo")
            dtobrigatorios.Columns.Add("Ordem", GetType(Integer))
            dtobrigatorios.Columns.Add("GrupoObrigatorio")

            ' Rows come from gw_produto_selecao_app joined to the offered product through
            ' codigo_sub. Only non-empty groups and visible, non-service products of the store are
            ' kept, ordered by product order.
            dtcombo = utilitarios.RealizaConecaoMysqlDataTable("SELECT p.*,o.ordem_titulo,o.ordem_item, o.codigo_sub, o.titulo, o.grupo as GrupoObrigatorio,CASE WHEN combo = 1 THEN 'COMBO' WHEN pizza = 1 THEN 'PIZZA' ELSE 'INTEIRO' end as tipo_produto,CASE WHEN preco_venda_app = 0 THEN " &
                                                               " valor_venda ELSE preco_venda_app end as preco_app" &
                                                               " FROM gw_produto_selecao_app o LEFT JOIN gw_produto p ON o.codigo_sub = p.codigo " &
                                                               " WHERE o.excluido = 0 AND o.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND o.grupo <> '' AND p.excluido = 0 AND p.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND p.desativado = 0 AND p.nao_visualizar = 0 AND p.servico = 0 ORDER BY p.ordem_produto ASC", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)

            If dtcombo.Rows.Count > 0 Then
                For i As Integer = 0 To dtcombo.Rows.Count - 1
                    Dim produtomodel = RetornaProdutoModel(dtcombo.Rows(i))
                    ' OrdemApp is replaced with the item's order inside its group, while the Ordem
                    ' column receives the title order.
                    produtomodel.OrdemApp = dtcombo.Rows(i)("ordem_item")
                    dtobrigatorios.Rows.Add(produtomodel,
                                            dtcombo.Rows(i)("Titulo"),
                                            dtcombo.Rows(i)("ordem_titulo"),
                                            dtcombo.Rows(i)("GrupoObrigatorio"))
                Next
            End If

            dtobrigatorios.TableName = "Obrigatorios"

            dtadicionais.Columns.Add("Produto", GetType(ProdutoModelApp))
            dtadicionais.Columns.Add("Ordem", GetType(Integer))
            dtadicionais.Columns.Add("GrupoAdicionais")
            dtadicionais.Columns.Add("Titulo")
            dtadicionais.Columns.Add("QtdMaxima", GetType(Integer))

            ' Lists the product columns RetornaProdutoModel reads, plus the add-on's order, title
            ' order, category name, maximum quantity and group. Only add-ons whose product has a
            ' positive sale price are returned.
            dtcombo = utilitarios.RealizaConecaoMysqlDataTable("SELECT p.codigo, p.descricao, p.codigo_referencia, p.subgrupo, p.valor_venda, p.und_venda, p.obs_produto, " &
                                        " p.ordem_produto, p.montagem_titulo, p.grupo_obrigatorio, p.grupo_adicional, p.grupo_observacao, p.nao_visualizar, a.ordem_app, a.ordem_titulo, a.categoria_nome, " &
                                        " a.qtd_maxima, a.codigo_produto_adicional, a.grupo as GrupoAdicionais,CASE WHEN combo = 1 THEN 'COMBO' WHEN pizza = 1 THEN 'PIZZA' ELSE 'INTEIRO' end as tipo_produto,CASE WHEN preco_venda_app = 0 THEN " &
                                        " valor_venda ELSE preco_venda_app end as preco_app" &
                                        " FROM gw_produto_adicionais_ecommerce a LEFT JOIN gw_produto p ON a.codigo_produto_adicional = p.codigo " &
                                        " WHERE a.excluido = 0 AND a.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND a.grupo <> '' AND p.excluido = 0 AND p.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND p.desativado = 0 AND p.nao_visualizar = 0 AND valor_venda>0 AND p.servico = 0 ORDER BY p.ordem_produto ASC", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)

            For i As Integer = 0 To dtcombo.Rows.Count - 1
                Dim produtomodel = RetornaProdutoModel(dtcombo.Rows(i))
                ' Both OrdemApp and Ordem come from the add-on's ordem_app. Titulo takes
                ' categoria_nome, and QtdMaxima takes qtd_maxima.
                produtomodel.OrdemApp = dtcombo.Rows(i)("ordem_app")
                dtadicionais.Rows.Add(produtomodel,
                                      dtcombo.Rows(i)("ordem_app"),
                                      dtcombo.Rows(i)("GrupoAdicionais"),
                                      dtcombo.Rows(i)("categoria_nome"),
                                      dtcombo.Rows(i)("qtd_maxima"))
            Next
            dtadicionais.TableName = "Adicionais"

            ' The store id is assigned on the shared Produtos object before the pizza loader is
            ' called.
            Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            pizzas = Produtos.AppCarregaProdutosPizza
            pizzas.TableName = "Pizzas"

            ' Multi-price links of the store, each joined to its principal product. Only visible,
            ' priced, non-service principals are kept, ordered by link id.
            dtMultPreco = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_mult mult LEFT JOIN gw_produto prod ON mult.codigo_principal = prod.codigo " &
                                                               " WHERE mult.excluido = 0 AND mult.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND prod.excluido = 0 AND prod.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND prod.desativado = 0  AND prod.nao_visualizar = 0 AND prod.valor_venda>0 AND prod.servico = 0" &
                                                               " ORDER BY mult.id ASC", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            dtMultPreco.TableName = "MultPreco"

            ' Two flag columns are added to the product list and filled below from the multi-price
            ' table.
            dtprodutos.Columns.Add("is_subitem_multpreco", GetType(Boolean))
            dtprodutos.Columns.Add("is_principal_multpreco", GetType(Boolean))

            For i As Integer = 0 To dtprodutos.Rows.Count - 1

                dtprodutos.Rows(i)("is_principal_multpreco") = False
                dtprodutos.Rows(i)("is_subitem_multpreco") = False

                ' The filter compares codigo_principal with the product code as an unquoted
                ' number. Example: if product 120 is the principal of any link, it gets
                ' is_principal_multpreco True. Otherwise, if 120 appears as codigo_mult, it gets
                ' is_subitem_multpreco True. A product that is both is marked only as principal.
                Dim strcondicao = "codigo_principal = " & dtprodutos.Rows(i)("codigo") & ""
                Dim rows = dtMultPreco.Select(strcondicao)
                If rows.Count > 0 Then
                    dtprodutos.Rows(i)("is_principal_multpreco") = True
                End If

                If dtprodutos.Rows(i)("is_principal_multpreco") = False Then
                    Dim strque = "codigo_mult = " & dtprodutos.Rows(i)("codigo") & ""
                    Dim rowsquatro = dtMultPreco.Select(strque)
                    If rowsquatro.Count > 0 Then
                        dtprodutos.Rows(i)("is_subitem_multpreco") = True
                    End If
                End If
            Next

            ' Combo table. Each row holds the master product's model with OrdemApp from
            ' ordem_item, plus the combo title, category name, quantity and ordering.
            dtcard.Columns.Add("Produto", GetType(ProdutoModelApp))
            dtcard.Columns.Add("titulo")
            dtcard.Columns.Add("nome_categoria")
            dtcard.Columns.Add("qtd", GetType(Integer))
            dtcard.Columns.Add("ordenacao", GetType(Integer))

            ' Joins each product to its gw_combo rows through codigo_master. Only combos with a
            ' title and a category name are kept, and only products that are visible, priced and
            ' not services, ordered by ordenacao.
            dtcombo = utilitarios.RealizaConecaoMysqlDataTable("SELECT p.*,c.codigo_master, c.qtd, c.titulo, c.nome_categoria, c.descricao_produto, c.ordenacao, c.ordem_item,CASE WHEN combo = 1 THEN 'COMBO' WHEN pizza = 1 THEN 'PIZZA' ELSE 'INTEIRO' end as tipo_produto,CASE WHEN preco_venda_app = 0 THEN " &
                                                                " valor_venda ELSE preco_venda_app end as preco_app" &
                                                                " FROM gw_produto p LEFT JOIN gw_combo c ON c.codigo_master = p.codigo " &
                                              " WHERE c.excluido = 0 AND c.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' " &
                                              " AND c.titulo <> '' AND c.nome_categoria <> '' AND p.excluido = 0 AND p.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND p.desativado = 0 AND p.nao_visualizar = 0 AND p.valor_venda > 0 AND p.servico = 0 ORDER BY c.ordenacao ASC", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            For i As Integer = 0 To dtcombo.Rows.Count - 1
                Dim produtomodel = RetornaProdutoModel(dtcombo.Rows(i))
                produtomodel.OrdemApp = dtcombo.Rows(i)("ordem_item")
                dtcard.Rows.Add(produtomodel,
                                dtcombo.Rows(i)("titulo"),
                                dtcombo.Rows(i)("nome_categoria"),
                                dtcombo.Rows(i)("qtd"),
                                dtcombo.Rows(i)("ordenacao"))
            Next

            dtcard.TableName = "Combo"

            ' Cardapio is one row whose cells are whole DataTables. dtRetorno is placed in it
            ' before its columns exist. Because the cell holds that same object, the columns and
            ' success row added later still appear in the JSON.
            dtcardapio.Columns.Add("Retorno", GetType(DataTable))
            dtcardapio.Columns.Add("Categorias", GetType(DataTable))
            dtcardapio.Columns.Add("Produtos", GetType(DataTable))
            dtcardapio.Columns.Add("Adicionais", GetType(DataTable))
            dtcardapio.Columns.Add("Combos", GetType(DataTable))
            dtcardapio.Columns.Add("Obrigatorios", GetType(DataTable))
            dtcardapio.Columns.Add("MultPreco", GetType(DataTable))
            dtcardapio.Columns.Add("Pizzas", GetType(DataTable))
            dtcardapio.TableName = "Cardapio"
            dtcardapio.Rows.Add(dtRetorno, dtcategorias, dtprodutos, dtadicionais, dtcard, dtobrigatorios, dtMultPreco, pizzas)

            ' A new GUID is generated on every call, so each payload carries a different session
            ' id.
            dtGuidSessao.Columns.Add("GuidSessao")
            dtGuidSessao.TableName = "GuidSessao"
            dtGuidSessao.Rows.Add(Guid.NewGuid.ToString)

            dtRetorno.Columns.Add("retorno", GetType(Integer))
            dtRetorno.Columns.Add("msgerror")
            dtRetorno.TableName = "Retorno"

            dtRetorno.Rows.Add(0, "sucesso")

            ' The same dtRetorno object is also added as a top-level table, so the success status
            ' appears both inside Cardapio and at the top level.
            dsret.Tables.Add(dtcardapio)
            dsret.Tables.Add(dtempresas)
            dsret.Tables.Add(dtGuidSessao)
            dsret.Tables.Add(dtRetorno)

            json = JsonConvert.SerializeObject(dsret, Formatting.Indented)

            Return json

        Catch ex As Exception
            ' Error payload: a new DataSet whose only table is Retorno, holding code 1 and the
            ' exception message. Every table built before the failure is discarded.
            Dim dsret As New DataSet, dtret As New DataTable
            dtret.Columns.Add("retorno", GetType(Integer))
            dtret.Columns.Add("msgerror")
            dtret.TableName = "Retorno"
            dsret.Tables.Add(dtret)
            dtret.Rows.Add(1, ex.Message)

            Return JsonConvert.SerializeObject(dsret, Formatting.Indented)
        End Try
    End Function

    ''' <summary>
    ''' Builds the tablet menu update as indented JSON for the device given by macApp and the
    ''' license type. Product, operator, subgroup, add-on, pizza, combo, observation, receipt-form
    ''' and discount tables come from the helper objects, scoped to the license store. Company
    ''' overrides, digital menu and highlights come from the menu assigned to the device. Errors are
    ''' rethrown as a plain Exception that carries only the message, unlike GetDadosApp.
    ''' </summary>
    Public Function AppUpdateCardapio(versaoNova As Boolean, macApp As String, Optional tipoLicenca As String = "COMANDA") As String
        Try

            'Identificar o cardápio configurado para o tablet
            'Caso o tablet não tenha cardápio configurado, utilizar o cardápio padrão "GW COMANDA"

            Inicializar()

            Dim dtDadosEmpresa As New DataTable, dtCardapioDigital As New DataTable, dtCardapioConfig As New DataTable, dtCardapioDestaque As New DataTable, dtConfigSistema As New DataTable, dtSetores As New DataTable
            Dim dsret As New DataSet, dtFormasRecebimento As New DataTable, dtDescontos As New DataTable, dtDescontosSubgrupos As New DataTable, dtMultPreco As New DataTable

            Dim dtprodutos As New DataTable, dtadicionais As New DataTable, dtobrigatorios As New DataTable, dtcombo As New DataTable, dtobservacao As New DataTable, dtOperadores As New DataTable, dtsubgrupos As New DataTable, pizzas As New DataTable

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If Not configuracao.ObterConfiguracao(0) Then Throw New Exception("Erro ao obter as configurações!")

            Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Produtos.Ocorrencia receives the device identifier before loading, and the value
            ' stays on the shared object after this call.
            Produtos.Ocorrencia = macApp
            'ao integrar na nova versão do Gw Cadastro, trazer somente produtos de venda disponível para app
            If versaoNova Then
                ' The two calls differ only in the fifth and sixth arguments, which are False in
                ' the newer path and True in the older one.
                Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.APP, "", True, True, False, False, GwEnum.Enuns.OrdenacaoCadastrosGerais.APP, True, False)
            Else
                Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.APP, "", True, True, True, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.APP, True, False)
            End If

            dtprodutos = Produtos.DtProdutos
            dtprodutos.TableName = "Produtos"


            Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dtOperadores = Operadores.AppCarregaOperadores
            dtOperadores.TableName = "Operadores"

            Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Subgroups are built by passing in the product table, so the products must be loaded
            ' before this call.
            dtsubgrupos = Produtos.GrupoSubgrupo.AppCarregaSubgrupos(dtprodutos)
            dtsubgrupos.TableName = "Subgrupos"

#Region " config do sistema "
            Dim temPizzas As Boolean = False
            ' Stops at the first product whose tipo_produto equals 'pizza'. With text comparison
            ' in effect, 'PIZZA' also matches. The result only feeds the TemPizzas column.
            For i As Integer = 0 To Produtos.DtProdutos.Rows.Count - 1
                If Produtos.DtProdutos.Rows(i)("tipo_produto") = "pizza" Then
                    temPizzas = True
                    Exit For
                End If
            Next

#End Region

            'Identifica o cardápio configurado para o tablet; sem configuração, grava o cardápio padrão
            Dim cardapioTablet As String = "GW COMANDA"
            ' There are three outcomes. With no registration row, the default menu name is kept
            ' and nothing is written, and AppGetNumeroComanda later raises for the same device. A
            ' row with an empty cardapio is updated to store the default. Otherwise the stored
            ' name is used; for example, a device set to menu 'X' loads the config, digital menu
            ' and highlights for 'X'.
            Dim dtAutenticacao As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT id, cardapio FROM gw_android_aut WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND identificacao='" & EscaparSql(macApp) & "' AND tipo='" & EscaparSql(tipoLicenca) & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            If dtAutenticacao.Rows.Count > 0 Then
                If dtAutenticacao.Rows(0)("cardapio") = "" Then
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_android_aut SET cardapio='" & cardapioTablet & "' WHERE id='" & dtAutenticacao.Rows(0)("id") & "' AND tipo='" & EscaparSql(tipoLicenca) & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
                Else
                    cardapioTablet = dtAutenticacao.Rows(0)("cardapio")
                End If
            End If

            dtDadosEmpresa.Columns.Add("codigo_sistema")
            dtDadosEmpresa.Columns.Add("fantasia")
            dtDadosEmpresa.Columns.Add("fantasia_edicao")
            dtDadosEmpresa.Columns.Add("razao")
            dtDadosEmpresa.Columns.Add("cpf_cnpj")
            dtDadosEmpresa.Columns.Add("logo")
            dtDadosEmpresa.Columns.Add("cep")
            dtDadosEmpresa.Columns.Add("endereco")
            dtDadosEmpresa.Columns.Add("endereco_numero")
            dtDadosEmpresa.Columns.Add("endereco_bairro")
            dtDadosEmpresa.Columns.Add("endereco_cidade")
            dtDadosEmpresa.Columns.Add("endereco_estado")

            ' The default logo path is relative and built from the store id, so store 12 gives
            ' 'imagens/logo12.jpg'. The tablet company name starts as the license Fantasia.
            Dim strLogo As String = "imagens/logo" & licenca.Cliente(0).DadosFiscais.IdLoja.ToString & ".jpg"
            Dim RazaoSocial = licenca.Cliente(0).DadosFiscais.Fantasia

            'Caso exista alguma configuração para o setor do cardápio em uso, sobrescreve os dados da empresa
            dtCardapioConfig = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cardapio_digital_config WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND setor_cardapio='" & EscaparSql(cardapioTablet) & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            ' When the menu has a configuration row, its logo and tablet name replace those
            ' defaults. Only the first row is read.
            If dtCardapioConfig.Rows.Count > 0 Then
                strLogo = dtCardapioConfig.Rows(0)("img_logo")
                RazaoSocial = dtCardapioConfig.Rows(0)("razao_social_tablet")
            End If

            ' The third column, fantasia_edicao, receives the tablet name chosen above, while
            ' fantasia always keeps the license value.
            dtDadosEmpresa.Rows.Add(licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.Fantasia, RazaoSocial, licenca.Cliente(0).DadosFiscais.RazaoSocial, licenca.Cliente(0).DadosFiscais.Cnpj, strLogo, licenca.Cliente(0).Endereco.Cep, licenca.Cliente(0).Endereco.Endereco, licenca.Cliente(0).Endereco.Numero, licenca.Cliente(0).Endereco.Bairro, licenca.Cliente(0).Endereco.Cidade, licenca.Cliente(0).Endereco.Estado)
            dtDadosEmpresa.TableName = "Empresa"

            dtConfigSistema.Columns.Add("cobra_servico", GetType(Boolean))
            dtConfigSistema.Columns.Add("valor_servico", GetType(Double))
            dtConfigSistema.Columns.Add("TemPizzas", GetType(Boolean))
            dtConfigSistema.Columns.Add("PizzaCobranca")
            dtConfigSistema.Columns.Add("PosicaoMesa", GetType(Boolean))
            dtConfigSistema.Columns.Add("EntregarNaMesa", GetType(Boolean))
            dtConfigSistema.Columns.Add("NumeroComanda", GetType(Long))
            dtConfigSistema.Columns.Add("CobrarServicoBalcao", GetType(Boolean))
            dtConfigSistema.Columns.Add("ValorServicoBalcao", GetType(Double))
            dtConfigSistema.Columns.Add("PreContaSemProdutoZero", GetType(Boolean))
            dtConfigSistema.Columns.Add("setor_cardapio")

            ' NumeroComanda comes from AppGetNumeroComanda, so an unregistered device makes the
            ' whole update fail. Pizza charging is lowercase 'maior' or 'media' here, unlike the
            ' uppercase values in GetDadosApp.
            dtConfigSistema.Rows.Add(configuracao.Geral.Servico, configuracao.Geral.ServicoValor, temPizzas, IIf(configuracao.Geral.DeliveryPizzaPeloMaiorPreco, "maior", "media"), configuracao.Geral.MesaPosicaoMesa, configuracao.Geral.CartaoEntregaMesa, AppGetNumeroComanda(macApp, tipoLicenca), configuracao.Geral.HabilitarServicoBalcao, configuracao.Geral.PercentualServicoBalcao, configuracao.Geral.PreContaSemProdutoZero, cardapioTablet)

            dtConfigSistema.TableName = "ConfigSistema"

            ' These four loaders run after Produtos.IdLoja was set at the start of this method,
            ' and each table is renamed for its key in the JSON.
            dtobrigatorios = Produtos.AppCarregaProdutosObrigatorios
            dtobrigatorios.TableName = "Obrigatorios"

            dtadicionais = Produtos.AppCarregaProdutosAdicionais
            dtadicionais.TableName = "Adicionais"

            pizzas = Produtos.AppCarregaProdutosPizza
            pizzas.TableName = "Pizzas"

            dtcombo = Produtos.AppCarregaProdutosCombo
            dtcombo.TableName = "Combo"

            ' Each helper gets the store id right before its loader runs: observations grouped for
            ' the app, receipt forms for the POS option, then discount groups and subgroup
            ' discounts.
            Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dtobservacao = Produtos.Observacao.CarregaListagemObservacao(OpcaoAgrupamentoObservacaoEnum.APP)
            dtobservacao.TableName = "Observacoes"

            ' Tablet sectors come from configuracao, which ObterConfiguracao loaded at the start
            ' of this method.
            dtSetores = configuracao.AppCarregaSetoresTablet
            dtSetores.TableName = "Setores"

            FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dtFormasRecebimento = FormasRecebimento.CarregaFormasRecebimento(OpcaoFormasRecebimento.POS)
            dtFormasRecebimento.TableName = "FormasRecebimento"

            'Adicionado os descontos 
            Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dtDescontos = Produtos.Desconto.CarregaListagemGruposDesconto(False)
            dtDescontos.TableName = "Descontos"

            dtDescontosSubgrupos = Produtos.Desconto.CarregaListagemDescontosSubGrupoGerenciadorWeb
            dtDescontosSubgrupos.TableName = "DescontosSubgrupo"

            'Carrega definições do cardapio digital
            dtCardapioDigital = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cardapio_digital WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0 AND setor_cardapio='" & EscaparSql(cardapioTablet) & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            dtCardapioDigital.TableName = "CardapioDigital"

            'Carrega produtos em destaque caso exista
            dtCardapioDestaque = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cardapio_digital_destaque WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0 AND ativo=1 AND setor_cardapio='" & EscaparSql(cardapioTablet) & "'", CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            dtCardapioDestaque.TableName = "CardapioDigitalDestaque"

            ' Same multi-price query as in GetDadosApp: links of the store joined to visible,
            ' priced, non-service principal products.
            Dim strsqlVVPrecoMultPreco As String = "SELECT * FROM gw_produto_mult mult LEFT JOIN gw_produto prod ON mult.codigo_principal = prod.codigo " &
                                                               " WHERE mult.excluido = 0 AND mult.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND prod.excluido = 0 AND prod.idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND prod.desativado = 0  AND prod.nao_visualizar = 0 AND prod.valor_venda>0 AND prod.servico = 0" &
                                                               " ORDER BY mult.id ASC"

            dtMultPreco = utilitarios.RealizaConecaoMysqlDataTable(strsqlVVPrecoMultPreco, CytaRio.TipoConexaoBancoDados.MYSQLCOMANDA)
            dtMultPreco.TableName = "MultPreco"

            ' Flags are set only when the store has multi-price links, keyed on codigo_produto.
            ' The flag columns are not added here, so they must already exist in the loaded
            ' product table. As in GetDadosApp, principal takes precedence over subitem.
            If dtMultPreco.Rows.Count > 0 Then

                For i As Integer = 0 To dtprodutos.Rows.Count - 1

                    dtprodutos.Rows(i)("is_principal_multpreco") = False
                    dtprodutos.Rows(i)("is_subitem_multpreco") = False

                    Dim strcondicao = "codigo_principal = " & dtprodutos.Rows(i)("codigo_produto") & ""
                    Dim rows = dtMultPreco.Select(strcondicao)
                    If rows.Count > 0 Then
                        dtprodutos.Rows(i)("is_principal_multpreco") = True
                    End If

                    If dtprodutos.Rows(i)("is_principal_multpreco") = False Then
                        Dim strque = "codigo_mult = " & dtprodutos.Rows(i)("codigo_produto") & ""
                        Dim rowsquatro = dtMultPreco.Select(strque)
                        If rowsquatro.Count > 0 Then
                            dtprodutos.Rows(i)("is_subitem_multpreco") = True
                        End If
                    End If
                Next
            End If

            ' Each table's TableName becomes its key in the JSON. In a DataSet, table names must
            ' be unique, and a table can belong to only one DataSet at a time.
            dsret.Tables.Add(dtDadosEmpresa)
            dsret.Tables.Add(dtCardapioDigital)
            dsret.Tables.Add(dtCardapioDestaque)
            dsret.Tables.Add(dtprodutos)
            dsret.Tables.Add(dtOperadores)
            dsret.Tables.Add(dtsubgrupos)
            dsret.Tables.Add(dtobrigatorios)
            dsret.Tables.Add(dtadicionais)
            dsret.Tables.Add(pizzas)
            dsret.Tables.Add(dtcombo)
            dsret.Tables.Add(dtobservacao)
            dsret.Tables.Add(dtConfigSistema)
            dsret.Tables.Add(dtSetores)
            dsret.Tables.Add(dtFormasRecebimento)
            dsret.Tables.Add(dtDescontos)
            dsret.Tables.Add(dtDescontosSubgrupos)
            dsret.Tables.Add(dtMultPreco)

            Dim json As String
            json = JsonConvert.SerializeObject(dsret, Formatting.Indented)

            Return json


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


#End Region


End Class
