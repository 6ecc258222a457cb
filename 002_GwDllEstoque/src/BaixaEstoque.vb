' Records stock movements for products in a MySQL database and keeps a running balance per store
' and stock sector. A movement reads the product row and the newest gw_historico_estoque row for
' that product, store and sector. It then computes new balances in both sale units and purchase
' units and inserts a new history row, which becomes the base for the next movement. The
' constructor has to succeed first: it checks for required files beside the assembly, fills the
' public company and license fields, and reads the database server from Gwconfig.ini. Every query
' then runs through RealizaConecaoMysqlDataTable on one shared connection. BaixaGeral routes
' movements by module, and AlteracaoHistoricoProduto records inventory counts, also rewriting
' gw_produto's stock columns between two gw_historico snapshots.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports GwLocation
Public Class BaixaEstoque

    '**********Licença do sistema*********
    Public NomeEmpresa As String
    Public UrlPadrao As String
    'variaveis de login
    Public CodUserSistema As String
    Public SenhaUserSistema As String
    'variaveis padronizadas da empresa
    Public Idloja As String
    ''' <summary>
    ''' Written into the numero_caixa column of every history row inserted here.
    ''' </summary>
    Public NumeroCaixa As String
    Public NomeFantasia As String
    Public RazaoSocial As String
    Public PadraoCorForm As String
    'lojas
    Public IdLojaPedido As String
    Public NomeLojaPedido As String
    Public EnderecoEmpresa As String
    Public NumeroEmpresa As String
    Public BairroEmpresa As String
    Public CidadeEmpresa As String
    Public EstadoEmpresa As String
    Public UfEmpresa As String
    Public Identificacao1 As String
    Public Identificacao2 As String
    Public FormSolitadoProcuraRuas As String
    Public FormSolitadoProcuraProdutos As String
    Public TextoProcuraProdutos As String
    Public IdLojaVaiAtender As String
    Public FantasiaLojaVaiAtende As String
    Public StrObsProdutoLancamento As String
    Public FormularioSolicitadoPadrao As String
    Public VencimentoSoftware As String
    Public ModuloCentralDeliveryLicenca As String
    Public ModuloAssistencia As String
    Public ModuloReserva As String
    Public ContatoEmpresa As String
    Public ModuloEventos As String
    Public ModuloOrcamento As String
    Public ModuloMesaLicencao As String
    Public ModuloBalcaoLicenca As String
    Public ModuloDeliveryLicenca As String
    Public ModuloTalet As String
    Public ModuloEcommerce As String
    Public ModuloBackOffice As String
    Public ModuloBackLight As String
    Public ModuloGerenciador As String
    Public DataOperacaoSistema As String
    Public CepEmpresa As String
    Public ComplementoEmpresa As String
    Public ReferenciaEmpresa As String
    Public TelefoneEmpresa As String
    Public CelularEmpresa As String
    Public EmailFinanceiro As String
    Public EmailAdministrativo As String
    Public SiteEmpresa As String
    Public IeEmpresa As String
    Public CnpjEmpresa As String
    Public LatLongEmpresa As String
    Public LatitudeEmpresa As String
    Public LogitudeEmpresa As String
    Public CargoEmpresa As String
    Public RamoEmpresa As String
    Public DiaVencimentoEmpresa As String
    Public QtdLicencaEmpresa As String
    Public LetrasEmpresa As String
    Public DistanciaEmpresa As String
    Public DddFixoEmpresa As String
    Public DddCelularEmpresa As String
    Public CodigoPortalEmpresa As String
    Public DiasVencimentoSoftware As Double
    Public CodigoMasterSistema As String
    Public SenhaMasterSistema As String
    '**********INTEGRAÇÃO*********
    Public IntegracaoSistemaGw As String
    ''' <summary>
    ''' Set in the constructor from the SERVER key of the [SERVIDOR] section. Together with the user
    ''' and password fields, it forms the connection string built in RealizaConecaoMysqlDataTable.
    ''' </summary>
    Public ServidorBancoGw As String
    Public UsuarioBancoGw As String
    Public SenhaBancoGw As String
    '********Vari├íveis da abertura da telas********
    Public CodigoUsuarioAbertura As String
    Public NomeUsuarioAbertura As String
    Public PerfildoOperadorLogado As String
    Public CodigoGerente As String
    Public NomeGerente As String
    Public EmailFuncionario As String
    Public UsuarioMasterLogado As String
    Public NomeVersaoGw As String

    ''' <summary>
    ''' One connection shared by every query of this instance. It is created on first use and
    ''' replaced whenever it is not in the Open state.
    ''' </summary>
    Public myCONnew As MySqlConnection
    ''' <summary>
    ''' Overwritten by each query, so it only ever holds the most recent command.
    ''' </summary>
    Public myCMDnew As MySqlCommand
    '***********Classes*******************
    Private FuncoesGeraisLicensa As funcoesgeraisdll
    '*********Declarações APIs*************
    Private Declare Auto Function GetPrivateProfileString Lib "Kernel32" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Runs any SQL text, including inserts and updates, through ExecuteReader and loads whatever
    ''' result set comes back into a DataTable; statements without a result give a table with no
    ''' rows. On any exception it shows a message box through GravaErroGeral and returns Nothing, so
    ''' callers that then read Rows raise and fall into their own Catch.
    ''' </summary>
    Private Function RealizaConecaoMysqlDataTable(SqlBanco As String) As DataTable

        Try
            Dim dt As New DataTable
            Dim reader As MySqlDataReader
            ' A missing or closed connection is replaced by a new one to the fixed evrafen
            ' database. An open one is reused as is.
            If IsNothing(myCONnew) = True Then
                myCONnew = Nothing
                ' The database name is fixed, and the server, user and password come from fields
                ' that the constructor must already have set.
                myCONnew = New MySqlConnection("server=" + ServidorBancoGw + ";user id=" + UsuarioBancoGw + ";password=" + SenhaBancoGw + ";database=evrafen")
                myCONnew.Open()
            Else
                If myCONnew.State = ConnectionState.Open Then
                Else
                    myCONnew = Nothing
                    myCONnew = New MySqlConnection("server=" + ServidorBancoGw + ";user id=" + UsuarioBancoGw + ";password=" + SenhaBancoGw + ";database=evrafen")
                    myCONnew.Open()
                End If

            End If

            ' The text is executed exactly as given, so callers wrap every value with EscapaSql
            ' before building it.
            myCMDnew = New MySqlCommand(SqlBanco, myCONnew)
            reader = myCMDnew.ExecuteReader
            ' Load reads the whole result. The reader is closed so the shared connection can run
            ' the next command, since the connector allows only one open reader per connection.
            dt.Load(reader)
            reader.Close()
            Return dt
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing or DBNull into empty text, and EscapeString backslash-escapes
    ''' quotes and backslashes. For example, d'agua becomes d\'agua, so the value stays inside the
    ''' surrounding single quotes.
    ''' </summary>
    Private Function EscapaSql(Valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function


    ''' <summary>
    ''' Reads each license value by key into the public fields. It returns False if the first key
    ''' yields the not-found text or if any read throws; fields read before a failure keep their
    ''' values.
    ''' </summary>
    Private Function CarregaVariaveisEmpresa() As Boolean
        Try
            FuncoesGeraisLicensa = New funcoesgeraisdll
            CodUserSistema = FuncoesGeraisLicensa.ObtemDadosEmpresa("cod_user")
            If CodUserSistema = "Licença não encontrada!" Then Return False
            SenhaUserSistema = FuncoesGeraisLicensa.ObtemDadosEmpresa("senha_user")
            Idloja = FuncoesGeraisLicensa.ObtemDadosEmpresa("codigo")
            NumeroCaixa = FuncoesGeraisLicensa.ObtemDadosEmpresa("pc")
            NomeFantasia = FuncoesGeraisLicensa.ObtemDadosEmpresa("fantasia")
            RazaoSocial = FuncoesGeraisLicensa.ObtemDadosEmpresa("razao")
            EnderecoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("endereco")
            NumeroEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("numero")
            BairroEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("bairro")
            CidadeEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("cidade")
            EstadoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("estado")
            UfEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("uf")
            CepEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("cep")
            ComplementoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("complemento")
            ReferenciaEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("referencia")
            ContatoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("contato")
            TelefoneEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("telefone")
            CelularEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("celular")
            EmailFinanceiro = FuncoesGeraisLicensa.ObtemDadosEmpresa("email_financeiro")
            EmailAdministrativo = FuncoesGeraisLicensa.ObtemDadosEmpresa("email_adm")
            SiteEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("site")
            IeEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("ie")
            CnpjEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("cnpj")
            LatLongEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("latlng")
            CargoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("cargo")
            RamoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("ramo")
            DiaVencimentoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("dia_vencimento")
            QtdLicencaEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("qtd_licenca")
            LetrasEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("letras")
            DistanciaEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("distancia")

            DddFixoEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("ddd1")
            DddCelularEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("ddd2")

            Identificacao1 = FuncoesGeraisLicensa.ObtemDadosEmpresa("identificacao1")
            Identificacao2 = FuncoesGeraisLicensa.ObtemDadosEmpresa("identificacao2")

            VencimentoSoftware = FuncoesGeraisLicensa.ObtemDadosEmpresa("vencimento")
            DataOperacaoSistema = FuncoesGeraisLicensa.ObtemDadosEmpresa("dataoperacao")
            ModuloBalcaoLicenca = FuncoesGeraisLicensa.ObtemDadosEmpresa("modbalcao")
            ModuloMesaLicencao = FuncoesGeraisLicensa.ObtemDadosEmpresa("modmesa")
            ModuloDeliveryLicenca = FuncoesGeraisLicensa.ObtemDadosEmpresa("moddelivery")
            ModuloCentralDeliveryLicenca = FuncoesGeraisLicensa.ObtemDadosEmpresa("modcentraldelivery")
            ModuloTalet = FuncoesGeraisLicensa.ObtemDadosEmpresa("modtablet")
            ModuloGerenciador = FuncoesGeraisLicensa.ObtemDadosEmpresa("modgerimpressao")
            ModuloEcommerce = FuncoesGeraisLicensa.ObtemDadosEmpresa("modecommerce")
            ModuloBackOffice = FuncoesGeraisLicensa.ObtemDadosEmpresa("modbackoffice")
            ModuloBackLight = FuncoesGeraisLicensa.ObtemDadosEmpresa("modbacklight")
            CodigoPortalEmpresa = FuncoesGeraisLicensa.ObtemDadosEmpresa("codigoportal")
            ModuloEventos = FuncoesGeraisLicensa.ObtemDadosEmpresa("modorcamento")
            ' Module flags given as SIM are normalised to 1; any other returned text is kept
            ' unchanged.
            If ModuloEventos = "SIM" Then ModuloEventos = "1"
            ModuloAssistencia = FuncoesGeraisLicensa.ObtemDadosEmpresa("modsuporte")
            If ModuloAssistencia = "SIM" Then ModuloAssistencia = "1"
            ModuloOrcamento = FuncoesGeraisLicensa.ObtemDadosEmpresa("modorcamento")
            If ModuloOrcamento = "SIM" Then ModuloOrcamento = "1"
            ModuloReserva = FuncoesGeraisLicensa.ObtemDadosEmpresa("modreserva")
            If ModuloReserva = "SIM" Then ModuloReserva = "1"

            ' Commas become semicolons, so -23.5,-46.6 is stored as -23.5;-46.6.
            If LatLongEmpresa <> "" Then
                LatLongEmpresa = Replace(LatLongEmpresa, ",", ";")
            End If

            Return True
        Catch ex As Exception
            Return False

        End Try
    End Function

    ''' <summary>
    ''' An empty file name means Gwconfig.ini in the application base directory; any other name is
    ''' appended to that directory after a backslash. It returns the default when the key is missing
    ''' and Error if the call throws.
    ''' </summary>
    Private Function LeArquivoINI(ByVal file_name As String,
    ByVal section_name As String,
    ByVal key_name As String,
    ByVal default_value As String) As String
        Try
            If file_name = "" Then
                file_name = AppDomain.CurrentDomain.BaseDirectory & "Gwconfig.ini"
            Else
                file_name = AppDomain.CurrentDomain.BaseDirectory & "\" & file_name
            End If

            ' The buffer holds 500 characters, so longer values come back cut to 499 characters
            ' plus the terminator.
            Dim sb As New System.Text.StringBuilder(500)
            GetPrivateProfileString(section_name, key_name,
            default_value, sb, 500, file_name)

            Return sb.ToString
        Catch ex As Exception
            Return "Error"
        End Try
    End Function


    ''' <summary>
    ''' Checks that the product exists in the store, then routes the movement by module to
    ''' BaixaEstoqueProduto. It returns OK once routing has finished, without looking at
    ''' BaixaEstoqueProduto's own result. An unknown module records nothing but still returns OK. A
    ''' missing product gives PRODUTO NÃO CADASTRADO, and an exception gives its message.
    ''' </summary>
    Private Function BaixaGeral(ByVal OperadorEstoque As String, SetorEstoque As String, EFatorCompra As Boolean, ModuloDaBaixa As String, NumeroModuloBaixa As String, CodigoOperador As String, NomeOperador As String, IdLojaBaixa As String, CodigoProduto As String, QtdBaixa As String) As String
        Try
            Dim dt, dt2, dt3 As New DataTable
            Dim TotalItemAtual As Double = 0
            Dim TotalItemBaixa As Double = 0
            dt = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" + EscapaSql(IdLojaBaixa) + "' and codigo='" + EscapaSql(CodigoProduto) + "'")
            If dt.Rows.Count > 0 Then
                Select Case ModuloDaBaixa
                    Case "PRODUCAO PRODUTO"
                        BaixaEstoqueProduto(OperadorEstoque, SetorEstoque, EFatorCompra, ModuloDaBaixa, NumeroModuloBaixa, CodigoOperador, NomeOperador, IdLojaBaixa, CodigoProduto, QtdBaixa)
                    Case "VENDAS"
                        ' A product whose producao column is 1 is debited itself. Otherwise its
                        ' technical sheet decides which ingredients are debited.
                        If dt.Rows(0)!producao = 1 Then
                            BaixaEstoqueProduto(OperadorEstoque, SetorEstoque, EFatorCompra, ModuloDaBaixa, NumeroModuloBaixa, CodigoOperador, NomeOperador, IdLojaBaixa, CodigoProduto, QtdBaixa)
                        Else
                            ' Each row of gw_estoque_fichatecnica with this product as master
                            ' names one ingredient and the amount used per unit sold.
                            dt2 = RealizaConecaoMysqlDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" + EscapaSql(IdLojaBaixa) + "' and codigo_produtomaster='" + EscapaSql(CodigoProduto) + "'")
                            If dt2.Rows.Count > 0 Then
                                For j = 0 To dt2.Rows.Count - 1
                                    ' Both branches below debit the same ingredient code with the
                                    ' same total, always passing amounts in sale units
                                    ' (EFatorCompra False).
                                    dt3 = RealizaConecaoMysqlDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" + EscapaSql(IdLojaBaixa) + "' and codigo_produtomaster='" + EscapaSql(CodigoProduto) + "' and codigo_insumo='" + EscapaSql(dt2.Rows(j)!codigo_insumo) + "'")
                                    If dt3.Rows.Count > 0 Then
                                        ' Sheet amount times quantity sold: a sheet amount of 0.2
                                        ' with 3 units sold debits 0.6 of the ingredient.
                                        TotalItemBaixa = CDbl(dt2.Rows(j)!qtd) * CDbl(QtdBaixa)
                                        BaixaEstoqueProduto(OperadorEstoque, SetorEstoque, False, ModuloDaBaixa, NumeroModuloBaixa, CodigoOperador, NomeOperador, IdLojaBaixa, dt3.Rows(0)!codigo_insumo, TotalItemBaixa)
                                    Else
                                        TotalItemBaixa = CDbl(dt2.Rows(j)!qtd) * CDbl(QtdBaixa)
                                        BaixaEstoqueProduto(OperadorEstoque, SetorEstoque, False, ModuloDaBaixa, NumeroModuloBaixa, CodigoOperador, NomeOperador, IdLojaBaixa, dt2.Rows(j)!codigo_insumo, TotalItemBaixa)
                                    End If
                                Next
                            Else
                                ' A non-produced product with no technical sheet is debited
                                ' directly, like the other modules.
                                BaixaEstoqueProduto(OperadorEstoque, SetorEstoque, EFatorCompra, ModuloDaBaixa, NumeroModuloBaixa, CodigoOperador, NomeOperador, IdLojaBaixa, CodigoProduto, QtdBaixa)
                            End If

                        End If
                    ' Inventory, requisitions, transfers and purchases move the product itself,
                    ' keeping the caller's unit flag.
                    Case "INVENTARIO", "REQUISICAO SAIDA", "REQUISICAO ENTRADA", "REQUISICAO PERDA", "PRODUTO TRANSFERENCIA", "COMPRAS"
                        BaixaEstoqueProduto(OperadorEstoque, SetorEstoque, EFatorCompra, ModuloDaBaixa, NumeroModuloBaixa, CodigoOperador, NomeOperador, IdLojaBaixa, CodigoProduto, QtdBaixa)
                End Select

                Return "OK"
            Else
                Return "PRODUTO NÃO CADASTRADO"
            End If

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function



    ''' <summary>
    ''' Computes one movement and appends it as a new history row. It reads the product, takes the
    ''' newest history row for the product, store and sector as the starting balance, applies the
    ''' operator and inserts. It returns OK, PRODUTO NÃO ENCONTRADO, or an exception message.
    ''' </summary>
    Private Function BaixaEstoqueProduto(ByVal OperadorEstoque As String, SetorEstoque As String, EFatorCompra As Boolean, ModuloDaBaixa As String, NumeroModuloBaixa As String, CodigoOperador As String, NomeOperador As String, IdLojaBaixa As String, CodigoProduto As String, QtdBaixa As String) As String
        Try
            Dim dtProduto, dt2 As New DataTable
            Dim UndCompra, Descricao, Grupo, SubGrupo, PrecoCompra, PrecoVenda As String
            Dim QtdInfomarcadoFatorCompra, QtdInfomarcadoFatorVenda, FatorCompra, FatorVenda, EstoqueFatorVendaAtual, EstoqueFatorCompraAtual, EstoqueFatorCompraAnterior, EstoqueFatorVendaAnterior As Double
            Dim FatorVendaConv As Double = 0
            Dim FatorCompraConv As Double = 0
            Dim UndVenda As String
            Dim StrCodigoBarras As String
            Dim FatorAuxiliar As Double = 1

            '****pesquisa a ͺltima operaÒ├o do produto para pegar o estoque atual****'
            dtProduto = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and codigo = '" & EscapaSql(CodigoProduto) & "' and idloja = '" & EscapaSql(IdLojaBaixa) & "'")
            If dtProduto.Rows.Count > 0 Then

                UndVenda = dtProduto.Rows(0)!und_venda
                UndCompra = dtProduto.Rows(0)!und_compra
                Descricao = dtProduto.Rows(0)!Descricao
                Grupo = dtProduto.Rows(0)!Grupo
                SubGrupo = dtProduto.Rows(0)!Subgrupo
                ' The average purchase-unit cost is used when it is non-zero; otherwise the
                ' registered purchase price is used.
                If dtProduto.Rows(0)!media_undcompra = 0 Then
                    PrecoCompra = dtProduto.Rows(0)!Preco_compra
                Else
                    PrecoCompra = dtProduto.Rows(0)!media_undcompra
                End If

                PrecoVenda = dtProduto.Rows(0)!valor_venda
                ' fator_conversao is the number of sale units in one purchase unit, as the
                ' conversions below use it.
                FatorAuxiliar = dtProduto.Rows(0)!fator_conversao

                ' Highest id means newest movement. With no earlier row for this sector, both the
                ' previous and current balances stay at the Double default of 0.
                dt2 = RealizaConecaoMysqlDataTable("select estoque_fator_venda_atual, estoque_fator_compra_atual from gw_historico_estoque where codigo_produto = '" & EscapaSql(CodigoProduto) & "' and idloja = '" & EscapaSql(IdLojaBaixa) & "' and setor_estoque = '" & EscapaSql(SetorEstoque) & "' order by id desc limit 1")
                If dt2.Rows.Count <> 0 Then
                    EstoqueFatorVendaAnterior = dt2.Rows(0)!estoque_fator_venda_atual
                    EstoqueFatorCompraAnterior = dt2.Rows(0)!estoque_fator_compra_atual

                    EstoqueFatorVendaAtual = dt2.Rows(0)!estoque_fator_venda_atual
                    EstoqueFatorCompraAtual = dt2.Rows(0)!estoque_fator_compra_atual

                End If
                '********controle da baixa**********'
                '****verifica o fator de conversão***'

                If EFatorCompra = True Then

                    ' The quantity is in purchase units. With QtdBaixa 2 and factor 12, the
                    ' movement is 2 purchase units and 24 sale units.
                    QtdInfomarcadoFatorCompra = QtdBaixa
                    QtdInfomarcadoFatorVenda = QtdBaixa * FatorAuxiliar
                    FatorVenda = QtdBaixa * FatorAuxiliar
                    FatorCompra = QtdBaixa
                Else
                    ' The quantity is in sale units. 24 with factor 12 gives 2 purchase units; a
                    ' factor of zero makes this division non-finite instead of raising.
                    QtdInfomarcadoFatorVenda = QtdBaixa
                    QtdInfomarcadoFatorCompra = QtdBaixa / FatorAuxiliar
                    FatorCompra = QtdBaixa / FatorAuxiliar
                    FatorVenda = QtdBaixa
                End If
                FatorVendaConv = 1
                FatorCompraConv = dtProduto.Rows(0)!fator_conversao
                ' SAIDA subtracts, ENTRADA adds and ACERTO replaces the balance with the counted
                ' quantity. Any other operator leaves the balance unchanged but still inserts a
                ' row. For example, with a previous balance of 60 sale and 5 purchase units, a
                ' SAIDA of 2 purchase units at factor 12 leaves 36 and 3.
                Select Case OperadorEstoque
                    Case "SAIDA"
                        EstoqueFatorVendaAtual -= FatorVenda 'quando for saida o numero deve jogar na quantidade atual
                        EstoqueFatorCompraAtual -= FatorCompra
                    Case "ENTRADA"
                        EstoqueFatorVendaAtual += FatorVenda 'quando for Entrada o numero deve somar na ultima operaÒ├o para chegar no resultado atual
                        EstoqueFatorCompraAtual += FatorCompra
                    Case "ACERTO"
                        EstoqueFatorVendaAtual = FatorVenda
                        EstoqueFatorCompraAtual = FatorCompra

                End Select

                ' Stores the previous balance, the informed quantities and the new balance
                ' together, with quantities at 4 decimals and prices at 2. The module name goes
                ' into setor_operacao and its number into numero_operacao, and this row becomes
                ' the base for the sector's next movement.
                RealizaConecaoMysqlDataTable("insert into gw_historico_estoque (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data,setor_operacao,numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_compra,preco_venda,und_venda,und_compra,fator_venda,fator_compra,estoque_fator_venda_anterior,estoque_fator_compra_anterior,qtdinformada_fator_venda,qtdinformada_fator_compra,estoque_fator_venda_atual,estoque_fator_compra_atual, setor_estoque, operador) values ('" & EscapaSql(IdLojaBaixa) & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoOperador) & "','" & EscapaSql(NomeOperador) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & EscapaSql(ModuloDaBaixa) & "','" & EscapaSql(NumeroModuloBaixa) & "','" & EscapaSql(CodigoProduto) & "','" & EscapaSql(Descricao) & "','" & EscapaSql(Grupo) & "','" & EscapaSql(SubGrupo) & "','" & FormataMoedaMysql(PrecoCompra) & "','" & FormataMoedaMysql(PrecoVenda) & "','" & EscapaSql(UndVenda) & "','" & EscapaSql(UndCompra) & "','" & FormataMoedaMysql3CasasDecimais("1") & "','" & FormataMoedaMysql4CasasDecimais(FatorAuxiliar) & "','" & FormataMoedaMysql4CasasDecimais(EstoqueFatorVendaAnterior) & "','" & FormataMoedaMysql4CasasDecimais(EstoqueFatorCompraAnterior) & "','" & FormataMoedaMysql4CasasDecimais(QtdInfomarcadoFatorVenda) & "','" & FormataMoedaMysql4CasasDecimais(QtdInfomarcadoFatorCompra) & "','" & FormataMoedaMysql4CasasDecimais(EstoqueFatorVendaAtual) & "','" & FormataMoedaMysql4CasasDecimais(EstoqueFatorCompraAtual) & "','" & EscapaSql(SetorEstoque) & "','" & EscapaSql(OperadorEstoque) & "')")

                Return "OK"
            Else
                Return "PRODUTO NÃO ENCONTRADO"
            End If


        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Records an inventory count. It first refuses when the entry store already has history for
    ''' the product dated after DataBaseEstoque under the exit sector's description. Only
    ''' SetorOperacao INVENTARIO writes anything; any other value returns OK untouched. Exceptions
    ''' return empty text.
    ''' </summary>
    Public Function AlteracaoHistoricoProduto(ByVal IdLojaSaida As String, IdLojaEntrada As String, DataBaseEstoque As String, NumeroCaixaEstoque As String, CodigoProduto As String, QtdProduto As String, UnidadeCompra As Boolean, SetorOperacao As String, NumeroSetorOperacao As String, IdSetorSaidaEstoque As String, DescricaoSetorSaida As String, IdSetorEntrada As String, DescricaoSetorEntrada As String, CodigoOperadorEstoque As String, NomeOperadorEstoque As String, Optional CancelamentoNfe As Boolean = False, Optional DescricaoOperacaoCompras As String = "", Optional StrOperadorOperacao As String = "")

        Try

            Dim dt, dt2 As New DataTable

            Dim Descricao, FatorVendaConv, FatorCompraConv, QtdUndCompra, QtdUndVenda, CodigoBarras, Grupo, SubGrupo, PrecoCompra, PrecoVenda, UndCompra, UndVenda, EstoqueFatorVendaAtual, EstoqueFatorCompraAtual, EstoqueFatorCompraAnterior, EstoqueFatorVendaAnterior, FatorVenda, FatorCompra As String
            Dim QtdBruta, QtdFinal As Double

            ' The date is compared as given against the data column, which the inserts fill as
            ' yyyy-MM-dd, so the caller must pass that same form.
            dt = RealizaConecaoMysqlDataTable("select id from gw_historico_estoque where idloja='" + EscapaSql(IdLojaEntrada) + "' and codigo_produto='" + EscapaSql(CodigoProduto) + "' and data>'" + EscapaSql(Format(DataBaseEstoque)) + "' and setor_operacao='" + EscapaSql(DescricaoSetorSaida) + "'")
            If dt.Rows.Count > 0 Then
                Return "DATA DE OPERAÇÃO JÁ ULTILIZADA"
            End If

            dt = Nothing
            Select Case SetorOperacao
                Case "INVENTARIO"

                    dt = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and codigo = '" & EscapaSql(CodigoProduto) & "' and idloja = '" & EscapaSql(IdLojaSaida) & "'")
                    If dt.Rows.Count > 0 Then
                        Descricao = dt.Rows(0)!Descricao
                        Grupo = dt.Rows(0)!Grupo
                        SubGrupo = dt.Rows(0)!Subgrupo
                        If dt.Rows(0)!media_undcompra = 0 Then
                            PrecoCompra = dt.Rows(0)!Preco_compra
                        Else
                            PrecoCompra = dt.Rows(0)!media_undcompra
                        End If
                        PrecoVenda = dt.Rows(0)!valor_venda

                        ' The previous balance is taken from the newest row for the exit sector,
                        ' or 0 when the sector has no history yet.
                        dt2 = RealizaConecaoMysqlDataTable("select estoque_fator_venda_atual, estoque_fator_compra_atual from gw_historico_estoque where codigo_produto = '" & EscapaSql(CodigoProduto) & "' and idloja = '" & EscapaSql(IdLojaSaida) & "' and setor_estoque = '" & EscapaSql(DescricaoSetorSaida) & "' order by id desc limit 1")
                        If dt2.Rows.Count <> 0 Then
                            EstoqueFatorVendaAnterior = dt2.Rows(0)!estoque_fator_venda_atual
                            EstoqueFatorCompraAnterior = dt2.Rows(0)!estoque_fator_compra_atual
                        Else
                            EstoqueFatorVendaAnterior = 0
                            EstoqueFatorCompraAnterior = 0
                        End If

                        UndVenda = dt.Rows(0)!Und_Venda
                        UndCompra = dt.Rows(0)!Und_Compra
                        QtdBruta = dt.Rows(0)!qtd_estoque_bruta

                        FatorVendaConv = 1
                        FatorCompraConv = dt.Rows(0)!fator_conversao

                        'com o fator e a quantidade informada prepara se para executar a formula
                        If UnidadeCompra = True Then
                            QtdUndCompra = QtdProduto
                            QtdUndVenda = QtdProduto * FatorCompraConv
                        Else
                            QtdUndCompra = QtdProduto / FatorCompraConv
                            QtdUndVenda = QtdProduto
                        End If


                        ' The sector id is looked up by description within this instance's Idloja,
                        ' replacing the value passed in. When no sector matches, the lookup
                        ' returns Nothing and the insert stores empty text.
                        IdSetorSaidaEstoque = BuscaCodSetor(DescricaoSetorSaida)

                        ' An ACERTO row where the new balances equal the counted quantities. The
                        ' informed quantities and previous balances are written at 3 decimals, and
                        ' the new balances at 2.
                        RealizaConecaoMysqlDataTable("insert into gw_historico_estoque (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data,setor_operacao,numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_compra,preco_venda,und_venda,und_compra,fator_venda,fator_compra,estoque_fator_venda_anterior,estoque_fator_compra_anterior,qtdinformada_fator_venda,qtdinformada_fator_compra,estoque_fator_venda_atual,estoque_fator_compra_atual, idsetor_estoque, setor_estoque, operador) values ('" & EscapaSql(IdLojaSaida) & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoOperadorEstoque) & "','" & EscapaSql(NomeOperadorEstoque) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & EscapaSql(SetorOperacao) & "','" & EscapaSql(NumeroSetorOperacao) & "','" & EscapaSql(CodigoProduto) & "','" & EscapaSql(Descricao) & "','" & EscapaSql(Grupo) & "','" & EscapaSql(SubGrupo) & "','" & FormataMoedaMysql(PrecoCompra) & "','" & FormataMoedaMysql(PrecoVenda) & "','" & EscapaSql(UndVenda) & "','" & EscapaSql(UndCompra) & "','" & FormataMoedaMysql3CasasDecimais(FatorVendaConv) & "','" & FormataMoedaMysql3CasasDecimais(FatorCompraConv) & "','" & FormataMoedaMysql3CasasDecimais(EstoqueFatorVendaAnterior) & "','" & FormataMoedaMysql3CasasDecimais(EstoqueFatorCompraAnterior) & "','" & FormataMoedaMysql3CasasDecimais(QtdUndVenda) & "','" & FormataMoedaMysql3CasasDecimais(QtdUndCompra) & "','" & FormataMoedaMysql(QtdUndVenda) & "','" & FormataMoedaMysql(QtdUndCompra) & "','" & EscapaSql(IdSetorSaidaEstoque) & "','" & EscapaSql(DescricaoSetorSaida) & "', 'ACERTO')")

                        ' Tells alteraprodutoestoque which unit QtdProduto is expressed in.
                        Dim CampoEstoque As String = Nothing

                        If UnidadeCompra Then
                            CampoEstoque = "Und_Compra"
                        Else
                            CampoEstoque = "Und_Venda"
                        End If

                        ' Only the central stock also rewrites gw_produto's own stock columns;
                        ' other sectors exist only in the history table.
                        If DescricaoSetorSaida = "ESTOQUE CENTRAL" Then

                            alteraprodutoestoque(CodigoProduto, QtdProduto, CampoEstoque, IdLojaSaida, "INVENTARIO", CodigoOperadorEstoque, NomeOperadorEstoque)

                        End If

                        Return "OK"
                    Else
                        Return "PRODUTO NÃO CADASTRADO"
                    End If
            End Select

            Return "OK"

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Formats for SQL assuming a culture that groups with a dot and separates decimals with a
    ''' comma, as pt-BR does. 1234.5 becomes 1.234,50, then 1234,50, then 1234.50, and 0 gives .00.
    ''' CSng limits the value to single precision, and non-numeric input returns empty text.
    ''' </summary>
    Private Function FormataMoedaMysql(Valor)
        Try
            Dim ValorEntrada = CSng(Valor).ToString("#,###.00")
            ValorEntrada = ValorEntrada.Replace(".", "")
            ValorEntrada = ValorEntrada.Replace(",", ".") 'Converte
            Return ValorEntrada
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Same conversion as FormataMoedaMysql with three decimals, so 2.5 becomes 2.500.
    ''' </summary>
    Private Function FormataMoedaMysql3CasasDecimais(Valor)
        Try
            Dim ValorEntrada = CSng(Valor).ToString("#,###.000")
            ValorEntrada = ValorEntrada.Replace(".", "")
            ValorEntrada = ValorEntrada.Replace(",", ".") 'Converte
            Return ValorEntrada
        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Same conversion with four decimals, so 2.5 becomes 2.5000; this is the precision used for
    ''' balances in BaixaEstoqueProduto.
    ''' </summary>
    Private Function FormataMoedaMysql4CasasDecimais(Valor)
        Try
            Dim ValorEntrada = CSng(Valor).ToString("#,###.0000")
            ValorEntrada = ValorEntrada.Replace(".", "")
            ValorEntrada = ValorEntrada.Replace(",", ".") 'Converte
            Return ValorEntrada
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Shows a modal message box only; the connector's exact connection-failure text gets its own
    ''' wording, and any other text is shown verbatim.
    ''' </summary>
    Private Sub GravaErroGeral(ByVal NumeroErro As String, ByVal DescricaoErro As String)


        Select Case DescricaoErro
            Case "Unable to connect to any of the specified MySQL hosts."
                MsgBox("Não foi possível conectar ao Servidor do banco de dados, verifique com o administrador da sua rede ou entre em contato com o suporte técnico!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
            Case Else
                MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbCrLf & DescricaoErro & vbCrLf & "O sistema será fechado, para manter a integridade das informações.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")

        End Select

    End Sub

    ''' <summary>
    ''' Date only, as yyyy-MM-dd. The data column gets this form, and the date comparison in
    ''' AlteracaoHistoricoProduto relies on it.
    ''' </summary>
    Private Function ObterDataAtualPadraoMysql()

        Try
            Dim Dataatual As Date
            Dim DataFormatada As String
            Dataatual = DateTime.Now.Date
            DataFormatada = Dataatual.ToString("yyyy-MM-dd")
            DataFormatada = DataFormatada
            Return DataFormatada
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' The time parts are not zero-padded: 9 hours, 5 minutes and 7 seconds are appended as 9:5:7.
    ''' </summary>
    Private Function ObterDataHoraPadraoMysql()

        Try
            Dim Dataatual As Date
            Dim DataFormatada As String
            Dataatual = DateTime.Now.Date
            DataFormatada = Dataatual.ToString("yyyy-MM-dd")
            DataFormatada = DataFormatada & " " & DateTime.Now.Hour & ":" & DateTime.Now.Minute & ":" & DateTime.Now.Second
            Return DataFormatada
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Private Function FormataMoedaBrasil4CasasDecimais(Valor)

        Try
            Dim ValorEntrada = CSng(Valor).ToString("#,###.0000")
            Return ValorEntrada
        Catch ex As Exception
            Return ""
        End Try

    End Function
    Private Function FormataMoedaBrasil3CasasDecimais(Valor)

        Try
            Dim ValorEntrada = CSng(Valor).ToString("#,###.000")
            Return ValorEntrada
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Unlike the three- and four-decimal versions, the 0 in the pattern keeps a leading zero, so
    ''' 0.5 shows as 0,50 under pt-BR.
    ''' </summary>
    Private Function FormataMoedaBrasil2CasasDecimais(Valor)

        Try
            Dim ValorEntrada = CSng(Valor).ToString("#,##0.00")
            Return ValorEntrada
        Catch ex As Exception
            Return ""
        End Try

    End Function
    '************funcÒ├o que vai realizar as alteraÒÒes do estoque*********

    Public Function alteraprodutoestoque(ByVal cod_prod As String, Qtd_informada As String, Und_Calculo As String, IdLojaEmpresa As String, Setor_Operacao As String, CodigoOperador As Double, NomeOperador As String)
        ' Rewrites a product's stock columns to a counted quantity. It snapshots the row into
        ' gw_historico before the update and completes that snapshot after it. The result is
        ' always empty text, and failures show a message box instead.
        Try
            Dim FatorMetodo As Double
            Dim UnidadeVenda, EstoqueProduto As String


            ' The factor comes back as text and is empty when the product is missing. The
            ' arithmetic below then raises and lands in the Catch.
            FatorMetodo = BuscaFatorCompraProd(cod_prod, IdLojaEmpresa)
            ' With Und_Compra, 3 and factor 12, qtd_estoque_fator receives 36 sale units and
            ' qtd_estoque_bruta receives 3 purchase units.
            If Und_Calculo = "Und_Compra" Then
                UnidadeVenda = Qtd_informada
                EstoqueProduto = Qtd_informada * FatorMetodo
            Else
                UnidadeVenda = Qtd_informada / FatorMetodo
                EstoqueProduto = Qtd_informada
            End If

            ' Must run before the update: it inserts a gw_historico row holding the row as it was,
            ' which the ALTERACAO call below then completes.
            GravaHistoricoOperacaoSistemaAtual("gw_produto", cod_prod, "select * from gw_produto where codigo='" + EscapaSql(cod_prod) + "' and excluido=0 and idloja='" & EscapaSql(IdLojaEmpresa) & "'", Setor_Operacao, "GRAVACAO", CodigoOperador, NomeOperador)
            RealizaConecaoMysqlDataTable("update gw_produto set qtd_estoque_fator = '" & FormataMoedaMysql3CasasDecimais(EstoqueProduto) & "', qtd_estoque_bruta = '" & FormataMoedaMysql3CasasDecimais(UnidadeVenda) & "', datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoOperador & "',nome_operador='" & EscapaSql(NomeOperador) & "' where codigo='" & EscapaSql(cod_prod) & "' and excluido=0 and idloja = '" & EscapaSql(IdLojaEmpresa) & "'")

            ' After the update, the same query stores the new row state in dados_atual of the
            ' newest gw_historico row with this code.
            GravaHistoricoOperacaoSistemaAtual("gw_produto", cod_prod, "select * from gw_produto where codigo='" + EscapaSql(cod_prod) + "' and excluido=0 and idloja='" & EscapaSql(IdLojaEmpresa) & "'", Setor_Operacao, "ALTERACAO", CodigoOperador, NomeOperador)

            Return ""

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Returns the product's fator_conversao as text, or empty text when the product is not found
    ''' in the store. On an exception it returns the exception object itself.
    ''' </summary>
    Private Function BuscaFatorCompraProd(ByVal Codigo As String, Idloja As String)

        Try
            Dim dt = New DataTable
            Dim FatorCompra As String
            dt = RealizaConecaoMysqlDataTable("select fator_conversao from gw_produto where excluido=0 and codigo = '" & EscapaSql(Codigo) & "' and idloja = '" & EscapaSql(Idloja) & "'")
            If dt.Rows.Count > 0 Then
                FatorCompra = dt.Rows(0)!fator_conversao
            Else
                FatorCompra = ""
            End If
            Return FatorCompra
        Catch ex As Exception
            Return ex
        End Try
    End Function
    '*******funcoes generica do sistema***************
    Public Function GravaHistoricoOperacaoSistemaAtual(NomeRealTabela As String, IdCadastro As String, SqlBaseConsulta As String, SetorCadastro As String, OperacaoCadastro As String, CodigoOperador As Double, NomeOperador As String)
        'saas gravação do sistema em campos dinamicos, vai na tabela
        Try
            ' Builds a name = value dump of the first row that SqlBaseConsulta returns, using the
            ' column names from SHOW COLUMNS. ALTERACAO writes the dump into dados_atual of the
            ' newest gw_historico row with the same code. Any other operation inserts a new row
            ' with it as dados_anterior. The table name is not escaped and must be a literal name,
            ' and exceptions are swallowed.
            Dim DtColuns As New DataTable
            Dim StrNomeCampos As String
            StrNomeCampos = ""

            DtColuns = RealizaConecaoMysqlDataTable("SHOW COLUMNS FROM " & NomeRealTabela)
            Dim TotalColumns As Integer
            If DtColuns.Rows.Count > 0 Then
                TotalColumns = DtColuns.Rows.Count
                ' Each name gets a trailing bar, so id and codigo give id|codigo|. Split then
                ' yields an extra empty element, which the TotalColumns bound skips.
                For i = 0 To DtColuns.Rows.Count - 1
                    If StrNomeCampos = "" Then
                        StrNomeCampos = DtColuns.Rows(i)!Field & "|"
                    Else
                        StrNomeCampos &= DtColuns.Rows(i)!Field & "|"
                    End If
                Next
            End If

            DtColuns = Nothing
            If TotalColumns > 0 Then

                Dim DtHistoricoProduto, DtHistProduto As New DataTable
                Dim StrDadosAnterior As String = ""
                Dim StrQuebraNomeCampos() = Split(StrNomeCampos, "|")
                DtColuns = RealizaConecaoMysqlDataTable(SqlBaseConsulta)
                Dim IndiceArray As Integer
                If DtColuns.Rows.Count > 0 Then
                    For i = 0 To TotalColumns - 1
                        ' Values are matched to names by position, so SqlBaseConsulta must select
                        ' every column in table order. Single quotes are removed, so a line reads
                        ' like codigo = 123.
                        StrDadosAnterior &= StrQuebraNomeCampos(i) & " = " & Replace(DtColuns.Rows(0)(i).ToString, "'", "") & vbCrLf
                    Next
                    If OperacaoCadastro = "ALTERACAO" Then

                        ' The match uses only the code, not the table or store, taking the highest
                        ' id.
                        DtHistoricoProduto = RealizaConecaoMysqlDataTable("select id,codigo from gw_historico where codigo='" & EscapaSql(IdCadastro) & "' order by id desc limit 0,1")
                        If DtHistoricoProduto.Rows.Count > 0 Then
                            DtHistProduto = RealizaConecaoMysqlDataTable("update gw_historico set dados_atual='" & EscapaSql(StrDadosAnterior) & "' where id='" & EscapaSql(DtHistoricoProduto.Rows(0)!Id) & "'")
                        End If
                    Else

                        ' The store is stamped from this instance's Idloja, not from the caller's
                        ' store.
                        DtHistProduto = RealizaConecaoMysqlDataTable("insert into gw_historico (idloja,numero_caixa,codigo_operador,nome_operador,setor,dados_anterior,datahora,data_base,codigo,operacao) values ('" & EscapaSql(Idloja) & "','" & EscapaSql(NumeroCaixa) & "','" & CodigoOperador & "','" & EscapaSql(NomeOperador) & "','" & EscapaSql(SetorCadastro) & "','" & EscapaSql(StrDadosAnterior) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & EscapaSql(IdCadastro) & "','" & EscapaSql(OperacaoCadastro) & "')")
                        Return ""
                    End If

                End If

            Else
                Return ""
            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Returns the lowest id of an active, non-deleted sector with this description in this
    ''' instance's store. It returns Nothing when none matches and a fixed error text if the query
    ''' throws.
    ''' </summary>
    Public Function BuscaCodSetor(ByVal NomeSetorRequi As String)

        Try
            Dim DtSetorEstoque As New DataTable
            DtSetorEstoque = RealizaConecaoMysqlDataTable("select id from gw_setores_estoque where descricao='" & EscapaSql(NomeSetorRequi) & "' and idloja = '" & EscapaSql(Idloja) & "' and excluido = 0 and desativado = 0 order by id")
            If DtSetorEstoque.Rows.Count > 0 Then
                Return DtSetorEstoque.Rows(0)!Id
            End If
        Catch ex As Exception
            Return "Erro no Momento da Busca da Descrição do Setor."
        End Try

    End Function

    ''' <summary>
    ''' Each check shows a message and leaves the constructor early, so the object still exists but
    ''' with the database fields unset. Queries on it then fail at connection time and go through
    ''' GravaErroGeral.
    ''' </summary>
    Public Sub New()
        If System.IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\Gwlicenca.gws") = False Then MsgBox("Licença não encontrada,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw") : Exit Sub
        If System.IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\GwLicense.dll") = False Then MsgBox("Arquivo GwLicense.dll não encontrado,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw") : Exit Sub
        If System.IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\Gwconfig.ini") = False Then MsgBox("Arquivo de Configuração não foi encontrado,o sistema será fechado!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw") : Exit Sub
        If CarregaVariaveisEmpresa() = False Then MsgBox("Ocorreu um erro ao carregar os dados da licença operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw") : Exit Sub

        ' The empty default means a missing SERVER key is caught by the check below.
        ServidorBancoGw = LeArquivoINI("", "SERVIDOR", "SERVER", "")
        UsuarioBancoGw = "root"
        SenhaBancoGw = "<senha_do_banco>"
        If ServidorBancoGw = "" Then MsgBox("Servidor não configurado,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw") : Exit Sub

    End Sub

End Class
