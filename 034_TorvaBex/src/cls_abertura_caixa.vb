' Records and queries cash-register openings for a store and register. It works on rows in
' gw_abertura_caixa, on the change float in gw_troco and gw_troco_extra, and on a per-register
' counter in gw_abertura_sequencia, with every query sent through utilitarios on the remote
' connection as concatenated SQL. Callers set properties such as IdLoja, NumeroFechamento,
' operator and manager codes, Troco and Periodo, call a method, then read the fields it filled in.
' Store and register numbers mostly come from licenca.Cliente(0).DadosFiscais, and a positive
' numeroComanda overwrites that register number on the shared license object. GravaAberturaCaixa
' drives an opening through GeraNumeroSequenciaCaixa and, when Troco is positive, GravaTroco,
' which chains TrocoExtraAjustaValores, VerificaCaixaAberto and the optional ECF print.
Imports System.Data
Imports MireVel
Imports GwCadastro
Imports GwLicenca.Gw
Imports CytaRio
Imports GwFiscal.Emissor

''' <summary>
''' Instances keep state across calls: a value left in a field by one method steers the queries and
''' branches of the next, for example _numeroFechamento from VerificaCaixaAberto or a caller-set
''' _codigoOperadorAbertura. Reusing an instance for another register or opening needs those fields
''' reset or re-read.
''' </summary>
Public Class cls_abertura_caixa

    ''' <summary>
    ''' License data read by nearly every method as Cliente(0).DadosFiscais.IdLoja and NumeroCaixa;
    ''' methods that take numeroComanda write it into NumeroCaixa, and the queries that follow in
    ''' the same call use that value.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Settings source; ObterConfiguracao(0) is called before each read of Caixa, and a False
    ''' result is turned into an exception.
    ''' </summary>
    Private configuracao As New Configuracao.Funcoes
    ''' <summary>
    ''' Fiscal emitter whose Ecf.Configuracao is filled by ConfiguraECF before ImprimeDocumentoTroco
    ''' prints through Ecf.
    ''' </summary>
    Private fiscal As New GwFiscal.Emissor.Funcoes
    ''' <summary>
    ''' Operator registry used by VerificaCaixaAberto; its Operadores.IdLoja is set from the license
    ''' before any lookup by code.
    ''' </summary>
    Private cadastro As New GwCadastro.Operacoes

    ''' <summary>
    ''' Opening operator code. When zero, VerificaCaixaAberto takes the operator code and name from
    ''' the open row; otherwise it looks the code up in the registry and reloads both name fields
    ''' from there.
    ''' </summary>
    Private _codigoOperadorAbertura As Integer
    Private _nomeOperadorAbertura As String
    Private _dataHoraAbertura As DateTime
    Private _dataHoraFechamento As DateTime
    Private _dataBaseMovimento As DateTime
    ''' <summary>
    ''' Change amount. GravaAberturaCaixa writes it as the opening float and GravaTroco records it
    ''' as extra change. VerificaCaixaAberto overwrites it with the troco column, and
    ''' ResumoTrocoAberturaFechamento with the sum of extra change.
    ''' </summary>
    Private _troco As Double
    ''' <summary>
    ''' Must be MANHA, TARDE or NOITE when GravaAberturaCaixa runs, because ObtemPeriodoRetornoTexto
    ''' throws on any other value.
    ''' </summary>
    Private _periodo As PeriodoAberturaCaixa
    ''' <summary>
    ''' Id of the gw_abertura_caixa row. GravaAberturaCaixa copies that id into numero_fechamento,
    ''' and gw_troco, gw_troco_extra and gw_preconciliacao link to it through numero_abertura.
    ''' </summary>
    Private _numeroFechamento As Integer
    Private _codigoGerente As Integer
    Private _nomeGerente As String
    ''' <summary>
    ''' Per-register counter value, taken from GeraNumeroSequenciaCaixa on opening or from
    ''' sequencia_cx when VerificaCaixaAberto reads an open row.
    ''' </summary>
    Private _sequenciaCaixa As Integer
    ''' <summary>
    ''' Message holder for GravaTroco and ImprimeDocumentoTroco, which report failure through it and
    ''' their Boolean result instead of throwing.
    ''' </summary>
    Private _ocorrencia As String
    Private _modulo As ModuloSistema
    ''' <summary>
    ''' Set by CarregaTrocoAnterior to the last non-pending change of the register, or by
    ''' ResumoTrocoAberturaFechamento to the gw_troco sum for one opening.
    ''' </summary>
    Private _trocoAnterior As Double
    Private _nomeOperadorTrocoAnterior As String
    Private _sobreNomeOperadorAbertura As String
    Private _nomeCompletoOperadorAbertura As String
    Private _sobrenomeGerente As String
    Private _nomeCompletoGerente As String
    Private _perfilOperadorCaixa As String
    Private _perfilGerente As String
    Private _moduloSelecaoListagem As ModuloCaixaSelecionado
    Private _eTelaTouch As Boolean
    Private _idLoja As Integer
    ''' <summary>
    ''' Set only by ResumoTrocoAberturaFechamento as _troco minus _trocoAnterior; both are Double
    ''' and the result is converted to Decimal on assignment.
    ''' </summary>
    Private _diferencaTroco As Decimal
    Private _tempoCaixaAberto As Integer
    Private _usuarioMasterAtivo As Boolean

    Public Property UsuarioMasterAtivo As Boolean
        Get
            Return _usuarioMasterAtivo
        End Get
        Set(value As Boolean)
            _usuarioMasterAtivo = value
        End Set
    End Property

    ''' <summary>
    ''' Whole days the current opening has been open. VerificaCaixaAberto fills it.
    ''' </summary>
    Public Property TempoCaixaAberto As Integer
        Get
            Return _tempoCaixaAberto
        End Get
        Set(value As Integer)
            _tempoCaixaAberto = value
        End Set
    End Property

    Public Property DiferencaTroco As Decimal
        Get
            Return _diferencaTroco
        End Get
        Set(value As Decimal)
            _diferencaTroco = value
        End Set
    End Property

    Public Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property


    Public Property ETelaTouch As Boolean
        Get
            Return _eTelaTouch
        End Get
        Set(value As Boolean)
            _eTelaTouch = value
        End Set
    End Property
    Public Property ModuloSelecaoListagem As ModuloCaixaSelecionado
        Get
            Return _moduloSelecaoListagem
        End Get
        Set(value As ModuloCaixaSelecionado)
            _moduloSelecaoListagem = value
        End Set
    End Property
    Public Property PerfilGerente As String
        Get
            Return _perfilGerente
        End Get
        Set(value As String)
            _perfilGerente = value
        End Set
    End Property
    Public Property PerfilOperadorCaixa As String
        Get
            Return _perfilOperadorCaixa
        End Get
        Set(value As String)
            _perfilOperadorCaixa = value
        End Set
    End Property
    Public Property NomeCompletoGerente As String
        Get
            Return _nomeCompletoGerente
        End Get
        Set(value As String)
            _nomeCompletoGerente = value
        End Set
    End Property
    Public Property SobrenomeGerente As String
        Get
            Return _sobrenomeGerente
        End Get
        Set(value As String)
            _sobrenomeGerente = value
        End Set
    End Property
    Public Property NomeCompletoOperadorAbertura As String
        Get
            Return _nomeCompletoOperadorAbertura
        End Get
        Set(value As String)
            _nomeCompletoOperadorAbertura = value
        End Set
    End Property
    Public Property SobreNomeOperadorAbertura As String
        Get
            Return _sobreNomeOperadorAbertura
        End Get
        Set(value As String)
            _sobreNomeOperadorAbertura = value
        End Set
    End Property
    Public Property NomeOperadorTrocoAnterior As String
        Get
            Return _nomeOperadorTrocoAnterior
        End Get
        Set(value As String)
            _nomeOperadorTrocoAnterior = value
        End Set
    End Property
    Public Property TrocoAnterior As Double
        Get
            Return _trocoAnterior
        End Get
        Set(value As Double)
            _trocoAnterior = value
        End Set
    End Property
    Public Property Modulo As ModuloSistema
        Get
            Return _modulo
        End Get
        Set(value As ModuloSistema)
            _modulo = value
        End Set
    End Property
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property
    Public Property SequenciaCaixa As Integer
        Get
            Return _sequenciaCaixa
        End Get
        Set(value As Integer)
            _sequenciaCaixa = value
        End Set
    End Property
    Public Property NomeGerente As String
        Get
            Return _nomeGerente
        End Get
        Set(value As String)
            _nomeGerente = value
        End Set
    End Property
    Public Property CodigoGerente As Integer
        Get
            Return _codigoGerente
        End Get
        Set(value As Integer)
            _codigoGerente = value
        End Set
    End Property
    Public Property NumeroFechamento As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(value As Integer)
            _numeroFechamento = value
        End Set
    End Property
    Public Property Periodo As PeriodoAberturaCaixa
        Get
            Return _periodo
        End Get
        Set(value As PeriodoAberturaCaixa)
            _periodo = value
        End Set
    End Property
    Public Property Troco As Double
        Get
            Return _troco
        End Get
        Set(value As Double)
            _troco = value
        End Set
    End Property
    Public Property DataBaseMovimento As Date
        Get
            Return _dataBaseMovimento
        End Get
        Set(value As Date)
            _dataBaseMovimento = value
        End Set
    End Property
    Public Property DataHoraFechamento As Date
        Get
            Return _dataHoraFechamento
        End Get
        Set(value As Date)
            _dataHoraFechamento = value
        End Set
    End Property
    Public Property DataHoraAbertura As Date
        Get
            Return _dataHoraAbertura
        End Get
        Set(value As Date)
            _dataHoraAbertura = value
        End Set
    End Property
    Public Property NomeOperadorAbertura As String
        Get
            Return _nomeOperadorAbertura
        End Get
        Set(value As String)
            _nomeOperadorAbertura = value
        End Set
    End Property
    Public Property CodigoOperadorAbertura As Integer
        Get
            Return _codigoOperadorAbertura
        End Get
        Set(value As Integer)
            _codigoOperadorAbertura = value
        End Set
    End Property
    Private Function EscapaTextoMysql(ByVal texto As String) As String
        ' Backslashes and single quotes are each doubled, so a name such as O'Neil\B becomes
        ' O''Neil\\B inside the quoted SQL literal. Only text values pass through here; numeric
        ' codes are concatenated without it.
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Lists openings of the given store whose data_base falls between the two dates, both ends
    ''' included, ordered by numero_fechamento. It uses the idlojaFechamento argument, not the
    ''' IdLoja property.
    ''' </summary>
    Public Function GetListagemFechamentos(ByVal idlojaFechamento As Long, ByVal dataInicial As DateTime, ByVal dataFinal As DateTime) As DataTable

        Try

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where idloja='" & idlojaFechamento & "' and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "' order by numero_fechamento asc", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Returns the opening rows for _idLoja and _numeroFechamento; both must be positive or it
    ''' throws before querying. Every exception is rethrown as a new Exception carrying only the
    ''' message, as most methods here do.
    ''' </summary>
    Public Function CarregaDadosCaixa() As DataTable

        Try

            Dim dtDadosFechamento As New DataTable

            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da empresa!")
            End If

            If _numeroFechamento <= 0 Then
                Throw New Exception("Numero do fechamento inválido!")
            End If

            dtDadosFechamento = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            dtDadosFechamento.TableName = "gw_abertura_caixa"

            Return dtDadosFechamento

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Loads the pre-reconciliation rows tied to one opening by matching
    ''' gw_preconciliacao.numero_abertura against _numeroFechamento, with the same positive-value
    ''' checks as CarregaDadosCaixa.
    ''' </summary>
    Public Function CarregaPreLancamentoPDV() As DataTable

        Try

            Dim dtPreLancamentos As New DataTable

            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da empresa!")
            End If

            If _numeroFechamento <= 0 Then
                Throw New Exception("Numero do fechamento inválido!")
            End If

            dtPreLancamentos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_preconciliacao where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            dtPreLancamentos.TableName = "gw_preconciliacao"

            Return dtPreLancamentos

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Blocking wrapper that waits on VerificaDataAberturaSistemaAsync with GetAwaiter().GetResult,
    ''' so the calling thread is held until the check ends. Any failure comes back as a new
    ''' Exception with the same message.
    ''' </summary>
    Public Function VerificaDataAberturaSistema() As Boolean

        Try

            Return VerificaDataAberturaSistemaAsync().GetAwaiter().GetResult

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Open openings (fechado=0) of _idLoja across all registers, newest id first.
    ''' CarregaListagemAberturasCaixa runs the same query for fechado=1.
    ''' </summary>
    Public Function CarregaListagemAberturasCaixaAbertos() As DataTable

        Try

            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da empresa!")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where fechado=0 and idloja='" & _idLoja & "' order by id desc", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    Public Function CarregaListagemAberturasCaixa() As DataTable

        Try

            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da empresa!")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where fechado=1 and idloja='" & _idLoja & "' order by id desc", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Finds change left for this register: the highest-id gw_troco row with pendente=0 and troco
    ''' above zero. Rows stay eligible until GravaAberturaCaixa sets pendente=1 on every row of the
    ''' register. On a hit it fills _trocoAnterior and _nomeOperadorTrocoAnterior and returns True;
    ''' with no row it returns False and leaves both fields as they were.
    ''' </summary>
    Public Function CarregaTrocoAnterior() As Boolean

        Try

            Dim dtTroco As New DataTable

            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            dtTroco = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_troco where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and pendente=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and troco>0 order by id desc", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            If dtTroco.Rows.Count > 0 Then
                _trocoAnterior = dtTroco.Rows(0)("troco")
                _nomeOperadorTrocoAnterior = dtTroco.Rows(0)("nome_operador")
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Compares the change for one opening. _troco becomes the sum of non-deleted gw_troco_extra
    ''' values, _trocoAnterior becomes the sum of gw_troco values, and _diferencaTroco is their
    ''' difference. Example: extra rows of 100 and 50 and a gw_troco total of 120 give 150, 120 and
    ''' 30. License data is loaded only if none is held yet.
    ''' </summary>
    Public Function ResumoTrocoAberturaFechamento() As Boolean

        Try

            Dim dtResumo As New DataTable

            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            If _numeroFechamento <= 0 Then
                Throw New Exception("Necessário informar o numero do fechamento!")
            End If

            ' Reset first, so an exception from a later query leaves zeros rather than values from
            ' an earlier call.
            _trocoAnterior = 0
            _troco = 0
            _diferencaTroco = 0

            dtResumo = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as valor from gw_troco_extra where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            If dtResumo.Rows.Count > 0 Then

                ' A MySQL SUM over no matching rows returns one row whose value is NULL, so this
                ' check, not the row count, is what usually yields 0.
                If IsDBNull(dtResumo.Rows(0)("valor")) = False Then
                    _troco = dtResumo.Rows(0)("valor")
                Else
                    _troco = 0
                End If

            Else
                _troco = 0
            End If

            dtResumo = utilitarios.RealizaConecaoMysqlDataTable("select sum(troco) as valor from gw_troco where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            If dtResumo.Rows.Count > 0 Then

                If IsDBNull(dtResumo.Rows(0)("valor")) = False Then
                    _trocoAnterior = dtResumo.Rows(0)("valor")
                Else
                    _trocoAnterior = 0
                End If

            Else
                _trocoAnterior = 0
            End If

            _diferencaTroco = _troco - _trocoAnterior

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Stores the change to leave for the next opening; a zero or negative amount returns True
    ''' without writing anything. Otherwise it inserts a bare gw_troco row, reads back the newest
    ''' row with the same store, register and _numeroFechamento, and fills in operator, timestamp
    ''' and amount. _numeroFechamento must already point at the current opening, for example after
    ''' VerificaCaixaAberto.
    ''' </summary>
    Public Function GravaTrocoPromoximoCaixa(ByVal trocoProximo As Decimal) As Boolean

        Try

            Dim dtTroco As New DataTable

            If trocoProximo <= 0 Then
                Return True
            End If

            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_troco (idloja,numero_caixa,numero_abertura) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & _numeroFechamento & "')", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            dtTroco = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_troco where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_abertura='" & _numeroFechamento & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            If dtTroco.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível obter os dados do troco!")
            End If

            ' The amount is formatted to two decimals by FormataMoedaMysql. The operator name
            ' written here is the full name, while GravaTroco writes the short one.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_troco set codigo_operador='" & _codigoOperadorAbertura & "',nome_operador='" & EscapaTextoMysql(_nomeCompletoOperadorAbertura) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',troco='" & utilitarios.FormataMoedaMysql(trocoProximo, 2, True) & "' where id='" & dtTroco.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Sets the manager on an opening matched by id, not by numero_fechamento; for rows created by
    ''' GravaAberturaCaixa the two hold the same number. Instance fields are neither read nor
    ''' changed.
    ''' </summary>
    Public Sub GravaGerenteAbertura(ByVal idLoja As Long, ByVal numeroFechamento As Long, ByVal codigoGerente As Long, ByVal nomeGerente As String)

        Try

            utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set codigo_gerente='" & codigoGerente & "',nome_gerente='" & EscapaTextoMysql(nomeGerente) & "' where idloja='" & idLoja & "' and id='" & numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Opens the register. The steps run in a fixed order: insert the row so its id exists, read
    ''' the id back, take the sequence, fill the row, mark old change as pending, then record the
    ''' opening float. A positive numeroComanda replaces the license register number for all of
    ''' these steps and turns off printing.
    ''' </summary>
    Public Function GravaAberturaCaixa(Optional ByVal numeroComanda As Long = 0) As Boolean

        Try

            Dim dtaberturas As New DataTable

            licenca.ObterDadosLicenca()

            If numeroComanda > 0 Then
                licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroComanda
            End If

            ' Only register and store are written here. If a later step throws, the row stays open
            ' without the fields set below, and VerificaCaixaAberto closes any open row whose
            ' numero_fechamento reads 0.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_abertura_caixa (numero_caixa,idloja) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            ' Newest open row of this register, taken to be the one just inserted.
            dtaberturas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_abertura_caixa where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and fechado=0 order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            If dtaberturas.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar o registro na tabela,operação cancelada!")
            End If

            GeraNumeroSequenciaCaixa()

            ' Without a manager code, the opening operator is also recorded as manager.
            If _codigoGerente <= 0 Then
                _codigoGerente = _codigoOperadorAbertura
                _nomeGerente = _nomeCompletoOperadorAbertura
            End If

            ' numero_fechamento receives the row's own id, which later lookups match against
            ' _numeroFechamento. data_base and datahoraabertura come from the utilitarios
            ' current-date helpers.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set codigo_operador='" & _codigoOperadorAbertura & "',nome_operador='" & EscapaTextoMysql(_nomeCompletoOperadorAbertura) & "',datahoraabertura='" & utilitarios.ObterDataHoraPadraoMysql() & "',data_base='" & utilitarios.ObterDataAtualPadraoMysql() & "',troco='" & utilitarios.FormataMoedaMysql(_troco, 2, True) & "',periodo='" & ObtemPeriodoRetornoTexto() & "',sequencia_cx='" & _sequenciaCaixa & "',numero_fechamento='" & dtaberturas.Rows(0)("id") & "',codigo_gerente='" & _codigoGerente & "',nome_gerente='" & EscapaTextoMysql(_nomeGerente) & "' where id='" & dtaberturas.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            _numeroFechamento = dtaberturas.Rows(0)("id")

            ' Marks every change row of the register as pending, so CarregaTrocoAnterior no longer
            ' returns change from earlier openings.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_troco set pendente=1 where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            ' Printing is requested only without numeroComanda. GravaTroco's result is not
            ' checked, so a failure there shows only in _ocorrencia.
            GravaTroco(IIf(numeroComanda > 0, False, True), numeroComanda)

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Records the opening float as an extra-change row when _troco is positive; zero or less
    ''' returns True with nothing written. Failures inside, including those thrown by
    ''' TrocoExtraAjustaValores, are caught and returned as False with the message in _ocorrencia.
    ''' </summary>
    Private Function GravaTroco(Optional ByVal imprimirTroco As Boolean = True, Optional ByVal numeroComanda As Long = 0) As Boolean

        Try

            Dim dtTrocoExtra As New DataTable

            If _troco <= 0 Then
                Return True
            End If

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_troco_extra (idloja,numero_abertura,numero_caixa) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & _numeroFechamento & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "')", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            dtTrocoExtra = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_troco_extra where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            ' A missing row is reported in _ocorrencia, but the method still returns True.
            If dtTrocoExtra.Rows.Count <= 0 Then
                _ocorrencia = "Não foi possível selelecionar o registro do troco extra!"
                Return True
            End If

            ' Writes manager, operator, timestamps and amount; setor is written as an empty
            ' string.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_troco_extra set cod_gerente='" & _codigoGerente & "',nome_gerente='" & EscapaTextoMysql(_nomeGerente) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',data_base='" & utilitarios.ObterDataAtualPadraoMysql() & "',codigo_operador='" & _codigoOperadorAbertura & "',nome_operador='" & EscapaTextoMysql(_nomeOperadorAbertura) & "',valor='" & utilitarios.FormataMoedaMysql(_troco, 2, True) & "',setor='" & "" & "' where id='" & dtTrocoExtra.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            ' Recomputes the opening's troco column from all extra-change rows before any
            ' printing.
            TrocoExtraAjustaValores(numeroComanda)

            If imprimirTroco = True Then
                ImprimeDocumentoTroco()
            End If

            Return True

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Makes gw_abertura_caixa.troco equal to the sum of the opening's non-deleted gw_troco_extra
    ''' values. Example: an opening float of 100 plus a later extra of 50 leaves troco at 150.
    ''' Throws when no opening is open for the register.
    ''' </summary>
    Public Function TrocoExtraAjustaValores(Optional ByVal numeroComanda As Long = 0) As Boolean

        Try

            Dim dtTroco As New DataTable

            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If numeroComanda > 0 Then
                licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroComanda
            End If

            ' Besides checking, this call reloads _numeroFechamento, _troco and the operator and
            ' manager fields from the open row, so the sum below uses the opening found there.
            If VerificaCaixaAberto(numeroComanda) = False Then
                Throw New Exception("Caixa não esta aberto!")
            End If

            dtTroco = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as valor from gw_troco_extra where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_abertura='" & _numeroFechamento & "' and excluido=0", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            Dim dcTroco As Decimal

            If dtTroco.Rows.Count > 0 Then

                ' With no rows for the opening the sum is NULL, and the stored troco is left
                ' unchanged.
                If IsDBNull(dtTroco.Rows(0)("valor")) = False Then

                    dcTroco = dtTroco.Rows(0)("valor")

                    ' The fechado=0 condition leaves a closed opening's troco untouched.
                    dtTroco = utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set troco='" & utilitarios.FormataMoedaMysql(dcTroco, 2, True) & "' where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id='" & _numeroFechamento & "' and fechado=0", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

                End If

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Copies serial-port settings from configuracao.Caixa into fiscal.Ecf.Configuracao. Data bits,
    ''' port and speed are copied as they are, stop bits are fixed at one, and flow control, model
    ''' and parity are converted from their names by the Ecf helpers. Must run before any ECF print;
    ''' a configuration load failure throws.
    ''' </summary>
    Public Function ConfiguraECF() As Boolean

        Try

            If configuracao.ObterConfiguracao(0) = False Then
                Throw New Exception("Não foi possível selecionar as configurações do sistema!")
            End If

            fiscal.Ecf.Configuracao.BitDados = configuracao.Caixa.EcfBitPorDados
            fiscal.Ecf.Configuracao.BitParada = GwFiscal.BitParadaImpressora.One
            fiscal.Ecf.Configuracao.ControlFluxo = fiscal.Ecf.Configuracao.ObtemControleFluxoPeloNome(configuracao.Caixa.EcfControleFluxo)
            fiscal.Ecf.Configuracao.Modelo = fiscal.Ecf.Configuracao.ObtemModeloPeloNome(configuracao.Caixa.EcfModelo)
            fiscal.Ecf.Configuracao.Paridade = fiscal.Ecf.Configuracao.ObtemParidadePeloNome(configuracao.Caixa.EcfParidade)
            fiscal.Ecf.Configuracao.Porta = configuracao.Caixa.EcfPorta
            fiscal.Ecf.Configuracao.Velocidade = configuracao.Caixa.EcfVelocidade

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Prints the extra-change document for _troco on the active emitter. ECF is configured and
    ''' then printed, and an emitter error becomes the message. NFCE and SAT print nothing and
    ''' return True, and any other emitter sets _ocorrencia and returns False. No exception leaves
    ''' this method.
    ''' </summary>
    Private Function ImprimeDocumentoTroco() As Boolean

        Try

            If configuracao.ObterConfiguracao(0) = False Then
                Throw New Exception("Não foi possível selecionar as configurações do sistema!")
            End If

            Select Case configuracao.Caixa.EmissorAtivo

                Case ModeloEmissor.ECF

                    ' Its result is not checked; it throws on failure, and the catch below takes
                    ' that.
                    ConfiguraECF()

                    If fiscal.Ecf.TrocoExtra(_troco, "Troco Extra") = False Then
                        Throw New Exception(fiscal.Ecf.Ocorrencia)
                    End If

                Case ModeloEmissor.NFCE, ModeloEmissor.SAT

                Case Else
                    _ocorrencia = "Modelo do emissor não homologado!"
                    Return False
            End Select

            Return True

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Advances the per-store, per-register counter in gw_abertura_sequencia and keeps the new
    ''' value in _sequenciaCaixa. Example: a stored 7 becomes 8, and with no row yet it inserts one
    ''' holding 1. Needs licenca.Cliente(0) loaded, which GravaAberturaCaixa does before calling.
    ''' </summary>
    Private Function GeraNumeroSequenciaCaixa() As Boolean

        Try

            Dim dtSequencia As New DataTable

            dtSequencia = utilitarios.RealizaConecaoMysqlDataTable("select id,sequencia from gw_abertura_sequencia where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            If dtSequencia.Rows.Count > 0 Then

                _sequenciaCaixa = CInt(dtSequencia.Rows(0)("sequencia")) + 1

                utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_sequencia set sequencia='" & _sequenciaCaixa & "' where id='" & dtSequencia.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            Else

                _sequenciaCaixa = 1
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_abertura_sequencia (numero_caixa,idloja,sequencia) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','1')", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Reports whether the register has an open opening and, if it does, loads that opening's data
    ''' into the fields. With no open row it returns False. License data is loaded only if none is
    ''' held yet.
    ''' </summary>
    Public Function VerificaCaixaAberto(Optional ByVal numeroComanda As Long = 0) As Boolean

        Try

            Dim dtVerificao As New DataTable

            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            If numeroComanda > 0 Then
                licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroComanda
            End If

            ' Registry lookups below are scoped to the license's store.
            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            dtVerificao = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and fechado=0 and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

            If dtVerificao.Rows.Count > 0 Then

                ' An open row whose numero_fechamento is 0 never got the update GravaAberturaCaixa
                ' makes after inserting. It is closed at once, stamped with the current operator
                ' and manager fields, period NOITE and the current time as both opening and
                ' closing time. The method then throws, asking for a new opening.
                If CInt(dtVerificao.Rows(0)("numero_fechamento")) = 0 Then

                    utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set fechado=1,numero_fechamento='" & dtVerificao.Rows(0)("id") & "',codigo_gerente='" & _codigoGerente & "',datahoraabertura='" & utilitarios.ObterDataHoraPadraoMysql() & "',data_base='" & utilitarios.ObterDataAtualPadraoMysql() & "',periodo='" & "NOITE" & "',nome_gerente='" & EscapaTextoMysql(_nomeCompletoGerente) & "',codigo_operador='" & _codigoOperadorAbertura & "',nome_operador='" & EscapaTextoMysql(_nomeCompletoOperadorAbertura) & "',datahorafechamento='" & utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & dtVerificao.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "", "evrafen")

                    Throw New Exception("Erro ao obter os dados da abertura de caixa deste fechamento nº: " & dtVerificao.Rows(0)("id") & " o mesmo foi fechado por segurança, realize a abertura de caixa novamente!")

                End If

                ' With a zero operator, the code and both name fields come from the row, and the
                ' manager fields too when _codigoGerente is zero. Otherwise the code is looked up
                ' in the registry, which throws when the code is not found.
                If _codigoOperadorAbertura = 0 Then

                    _codigoOperadorAbertura = dtVerificao.Rows(0)("codigo_operador")
                    _nomeOperadorAbertura = dtVerificao.Rows(0)("nome_operador")
                    _nomeCompletoOperadorAbertura = dtVerificao.Rows(0)("nome_operador")

                    If _codigoGerente = 0 Then
                        _codigoGerente = dtVerificao.Rows(0)("codigo_gerente")
                        _nomeGerente = dtVerificao.Rows(0)("nome_gerente")
                        _nomeCompletoGerente = dtVerificao.Rows(0)("nome_gerente")
                    End If

                Else

                    cadastro.Operadores.CodigoOperador = _codigoOperadorAbertura

                    If cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.Codigo) = False Then
                        Throw New Exception("Operador código: " & _codigoOperadorAbertura & " não encontrado no cadastro!")
                    End If

                    _nomeOperadorAbertura = cadastro.Operadores.Nome
                    _nomeCompletoOperadorAbertura = cadastro.Operadores.NomeCompleto

                    ' The assignments after this block replace _codigoGerente and both manager
                    ' names from the row in every case, so of this fallback only _perfilGerente
                    ' stays.
                    If _codigoGerente = 0 Then

                        _codigoGerente = _codigoOperadorAbertura
                        _nomeGerente = cadastro.Operadores.Nome
                        _nomeCompletoGerente = cadastro.Operadores.NomeCompleto
                        _perfilGerente = cadastro.Operadores.Perfil

                    End If

                End If

                ' Loaded from the row whichever branch ran above. The row's periodo text must be
                ' MANHA, TARDE or NOITE, or ObtemPeridoCaixaPeloNome throws.
                _dataHoraAbertura = dtVerificao.Rows(0)("datahoraabertura")
                _dataBaseMovimento = dtVerificao.Rows(0)("data_base")
                _troco = dtVerificao.Rows(0)("troco")
                _periodo = ObtemPeridoCaixaPeloNome(dtVerificao.Rows(0)("periodo"))
                _numeroFechamento = dtVerificao.Rows(0)("id")
                _codigoGerente = dtVerificao.Rows(0)("codigo_gerente")
                _nomeGerente = dtVerificao.Rows(0)("nome_gerente")
                _nomeCompletoGerente = dtVerificao.Rows(0)("nome_gerente")
                _sequenciaCaixa = dtVerificao.Rows(0)("sequencia_cx")
                ' Whole days between the opening time and now.
                _tempoCaixaAberto = utilitarios.CalculaDiferencaDatas(OpcaoRetornoCalculoDataEnum.SOMENTE_DIAS, _dataHoraAbertura, False, Date.MinValue)

                Return True

            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Case-sensitive match of the stored periodo text and the inverse of ObtemPeriodoRetornoTexto;
    ''' any other text throws with that text in the message.
    ''' </summary>
    Public Function ObtemPeridoCaixaPeloNome(ByVal nome As String) As PeriodoAberturaCaixa


        Try

            Select Case nome

                Case "MANHA"
                    Return PeriodoAberturaCaixa.MANHA

                Case "TARDE"
                    Return PeriodoAberturaCaixa.TARDE

                Case "NOITE"
                    Return PeriodoAberturaCaixa.NOITE

                Case Else
                    Throw New Exception("Não foi possível selecionar o periodo: " & nome)

            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Text form of _periodo, which GravaAberturaCaixa writes to the periodo column.
    ''' </summary>
    Public Function ObtemPeriodoRetornoTexto() As String

        Try

            Select Case _periodo

                Case PeriodoAberturaCaixa.MANHA
                    Return "MANHA"

                Case PeriodoAberturaCaixa.TARDE
                    Return "TARDE"

                Case PeriodoAberturaCaixa.NOITE
                    Return "NOITE"

                Case Else
                    Throw New Exception("Não foi possível selecinar o período informado!")

            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Maps _modulo to its upper-case name. ObterModuloRetornoVariavel does the reverse for the
    ''' same five modules, and both throw for anything else.
    ''' </summary>
    Public Function ObtemModuloTexto() As String
        Try

            Select Case _modulo

                Case ModuloSistema.BALCAO
                    Return "BALCAO"

                Case ModuloSistema.BILHETERIA
                    Return "BILHETERIA"

                Case ModuloSistema.CARTAO
                    Return "CARTAO"

                Case ModuloSistema.DELIVERY
                    Return "DELIVERY"

                Case ModuloSistema.MESA
                    Return "MESA"

                Case Else
                    Throw New Exception("Módulo não homologado!")

            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    Public Function ObterModuloRetornoVariavel(ByVal moduloSelecao As String) As ModuloSistema

        Try

            Select Case moduloSelecao

                Case "BALCAO"
                    Return ModuloSistema.BALCAO

                Case "BILHETERIA"
                    Return ModuloSistema.BILHETERIA

                Case "CARTAO"
                    Return ModuloSistema.CARTAO

                Case "DELIVERY"
                    Return ModuloSistema.DELIVERY

                Case "MESA"
                    Return ModuloSistema.MESA

                Case Else
                    Throw New Exception("Módulo não homologado!")

            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Only SEM_SETOR_DEFINIDO has a text; every other sector falls out of the Select and reaches
    ''' the throw.
    ''' </summary>
    Public Function ObtemSetorImpressaoTexo(ByVal setor As SetorImpressor) As String

        Try

            Select Case setor

                Case SetorImpressor.SEM_SETOR_DEFINIDO
                    Return "IMPRESSAO GERAL SISTEMA"

            End Select

            Throw New Exception("Setor de impressão não homologado!")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Stops the system from starting when the register's latest opening lies at least an hour
    ''' ahead of the server clock. Each task is resolved with GetResult, so the method runs
    ''' synchronously. With no openings it returns True.
    ''' </summary>
    Public Async Function VerificaDataAberturaSistemaAsync() As Task(Of Boolean)

        Try

            Dim dtAbertura As New DataTable
            Dim diferenca As TimeSpan

            ' Refreshes utilitarios.DataHoraServidor, which the comparison below reads.
            utilitarios.ObterDataHoraServidor(False)

            If licenca.Cliente.Count <= 0 Then
                If licenca.ObterDadosLicencaAsync().GetAwaiter().GetResult() = False Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            dtAbertura = utilitarios.RealizaConecaoMysqlDataTableAsync("select datahoraabertura from gw_abertura_caixa where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by datahoraabertura desc limit 0,1", CytaRio.TipoConexaoBancoDados.ConexaoRemota, "").GetAwaiter().GetResult()

            If dtAbertura.Rows.Count > 0 Then

                ' Positive when the last opening is later than server time. Example: opening 10:30
                ' against server 09:00 gives 1h30, Hours 1, and blocks; opening 09:40 against
                ' 09:00 gives 40 minutes, Days and Hours 0, and passes. Openings in the past give
                ' negative parts and pass.
                diferenca = CDate(dtAbertura.Rows(0)("datahoraabertura")).Subtract(utilitarios.DataHoraServidor)

                If diferenca.Days > 0 Or diferenca.Hours > 0 Then
                    ' The block applies only when SEM_CONTROLE_DATA_CAIXA in section SERVIDOR of
                    ' GwConfig.ini reads "0".
                    If utilitarios.LeArquivoINI("GwConfig.ini", "SERVIDOR", "SEM_CONTROLE_DATA_CAIXA", "0") = "0" Then
                        Throw New Exception("Data da ultima abertura de caixa é superior a data atual." & vbCrLf & vbCrLf & "Data Atual: " & utilitarios.DataHoraServidor & vbCrLf & "Data Ultima abertura de caixa: " & dtAbertura.Rows(0)("datahoraabertura") & vbCrLf & vbCrLf & "NÃO É PERMITIDO A ABERTURA DO SISTEMA COM ESSAS DIFERENÇAS DE DATAS")
                    End If
                End If

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
