''' <summary>
''' Holds the virtual manager notification flags from one mirevel row, plus one phone entry
''' being edited and the store's active phone list.
''' </summary>
Public Class cls_controle_vendas_gerente_virtual
    ''' <summary>
    ''' Each flag is kept as the 0/1 integer stored in the matching mirevel column, so it can be
    ''' written back unchanged by GravaConfiguracaoGerenteVirtual. The Boolean properties below
    ''' translate it: only a stored 1 reads as True, and any other value, such as 2, reads as False.
    ''' </summary>
    Private _gerenteVirtualAtivar As Integer
    Private _gerenteVirtualReabertura As Integer
    Private _gerenteVirtualExclusao As Integer
    Private _gerenteVirtualTrasnferencia As Integer
    Private _gerenteVirtualCancelamentoCupom As Integer
    Private _gerenteVirtualEsperaBalcao As Integer
    Private _gerenteVirtualAgrupamento As Integer
    Private _gerenteVirtualCancelamentoLancamento As Integer
    Private _gerenteVirtualCancelamentoAgrupamento As Integer
    Private _gerenteVirtualDesconto As Integer
    Private _gerenteVirtualSemServico As Integer
    Private _gerenteVirtualDesagrupamento As Integer
    Private _gerenteVirtualFinalizaDelivery As Integer
    Private _gerenteVirtualExpedicao As Integer
    Private _gerenteVirtualCancelamentoExpedicao As Integer
    Private _gerenteVirtualOcorrencia As Integer
    Private _fantasia As String
    Private _razao As String
    Private _nome As String
    ''' <summary>
    ''' DDD and Telefone are both plain integers, and GravarTelefone and ExcluirTelefone reject zero
    ''' or negative values. Together they form the lookup key for a phone within the current store.
    ''' </summary>
    Private _ddd As Integer
    Private _telefone As Integer
    ''' <summary>
    ''' Starts as an empty table, so ListaTelefones is never Nothing before loading.
    ''' CarregaListaTelefones replaces the whole table rather than filling it. Because the setter is
    ''' private, callers can read the list but not swap it.
    ''' </summary>
    Private _dtListaTelefones As New DataTable
    Public Property ListaTelefones() As DataTable
        Get
            Return _dtListaTelefones
        End Get
        Private Set(value As DataTable)
            _dtListaTelefones = value
        End Set
    End Property
    Public Property Telefone() As Integer
        Get
            Return _telefone
        End Get
        Set(value As Integer)
            _telefone = value
        End Set
    End Property
    Public Property DDD() As Integer
        Get
            Return _ddd
        End Get
        Set(value As Integer)
            _ddd = value
        End Set
    End Property
    Public Property Nome() As String
        Get
            Return _nome
        End Get
        Set(value As String)
            _nome = value
        End Set
    End Property
    Public Property Razao() As String
        Get
            Return _razao
        End Get
        Set(value As String)
            _razao = value
        End Set
    End Property
    Public Property Fantasia() As String
        Get
            Return _fantasia
        End Get
        Set(value As String)
            _fantasia = value
        End Set
    End Property
    ''' <summary>
    ''' All the flag properties follow one pattern: the getter compares the field to 1, and the
    ''' setter stores 1 for True or 0 for False through IIf. For example, setting True stores 1, and
    ''' after saving, the column receives '1'.
    ''' </summary>
    Public Property GerenteVirtualCancelamentoLancamento() As Boolean
        Get
            Return _gerenteVirtualCancelamentoLancamento = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualCancelamentoLancamento = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualOcorrencia() As Boolean
        Get
            Return _gerenteVirtualOcorrencia = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualOcorrencia = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualCancelamentoExpedicao() As Boolean
        Get
            Return _gerenteVirtualCancelamentoExpedicao = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualCancelamentoExpedicao = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualExpedicao() As Boolean
        Get
            Return _gerenteVirtualExpedicao = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualExpedicao = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualFinalizaDelivery() As Boolean
        Get
            Return _gerenteVirtualFinalizaDelivery = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualFinalizaDelivery = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualDesagrupamento() As Boolean
        Get
            Return _gerenteVirtualDesagrupamento = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualDesagrupamento = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualSemServico() As Boolean
        Get
            Return _gerenteVirtualSemServico = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualSemServico = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualDesconto() As Boolean
        Get
            Return _gerenteVirtualDesconto = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualDesconto = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualCancelamentoAgrupamento() As Boolean
        Get
            Return _gerenteVirtualCancelamentoAgrupamento = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualCancelamentoAgrupamento = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualAgrupamento() As Boolean
        Get
            Return _gerenteVirtualAgrupamento = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualAgrupamento = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualEsperaBalcao() As Boolean
        Get
            Return _gerenteVirtualEsperaBalcao = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualEsperaBalcao = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualCancelamentoCupom() As Boolean
        Get
            Return _gerenteVirtualCancelamentoCupom = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualCancelamentoCupom = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualTransferencia() As Boolean
        Get
            Return _gerenteVirtualTrasnferencia = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualTrasnferencia = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualExclusao() As Boolean
        Get
            Return _gerenteVirtualExclusao = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualExclusao = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualReabertura() As Boolean
        Get
            Return _gerenteVirtualReabertura = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualReabertura = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualAtivar() As Boolean
        Get
            Return _gerenteVirtualAtivar = 1
        End Get
        Set(value As Boolean)
            _gerenteVirtualAtivar = IIf(value, 1, 0)
        End Set
    End Property

    ''' <summary>
    ''' A string that is Nothing becomes an empty string. Any other text goes through
    ''' MySqlHelper.EscapeString, so a quote inside a trade name, company name or contact name does
    ''' not end the quoted literal it is placed in.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Writes all fifteen flag fields to the mirevel row whose id is idConfiguracao, whether or not
    ''' they changed. Some columns differ from the field names: gerente_virtual_ativo takes
    ''' _gerenteVirtualAtivar and gerente_virtual_cancela_expedicao takes
    ''' _gerenteVirtualCancelamentoExpedicao. The method does not check how many rows were affected,
    ''' and it returns True whenever no exception occurs.
    ''' </summary>
    Public Function GravaConfiguracaoGerenteVirtual(idConfiguracao As Integer) As Boolean
        Try
            UtilitariosDll.RealizaConecaoMysqlDataTable("UPDATE mirevel SET gerente_virtual_ativo='" & _gerenteVirtualAtivar & "',gerente_virtual_reabertura='" & _gerenteVirtualReabertura & "',gerente_virtual_exclusao='" & _gerenteVirtualExclusao & "',gerente_virtual_transferencia='" & _gerenteVirtualTrasnferencia & "',gerente_virtual_cancelamento_cupom='" & _gerenteVirtualCancelamentoCupom & "',gerente_virtual_espera_balcao='" & _gerenteVirtualEsperaBalcao & "',gerente_virtual_agrupamento='" & _gerenteVirtualAgrupamento & "',gerente_virtual_cancelamento_lancamento='" & _gerenteVirtualCancelamentoLancamento & "',gerente_virtual_desconto='" & _gerenteVirtualDesconto & "',gerente_virtual_sem_servico='" & _gerenteVirtualSemServico & "',gerente_virtual_desagrupamento='" & _gerenteVirtualDesagrupamento & "',gerente_virtual_finaliza_delivery='" & _gerenteVirtualFinalizaDelivery & "',gerente_virtual_expedicao='" & _gerenteVirtualExpedicao & "',gerente_virtual_cancela_expedicao='" & _gerenteVirtualCancelamentoExpedicao & "',gerente_virtual_ocorrencia='" & _gerenteVirtualOcorrencia & "' WHERE id='" & idConfiguracao & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
        Catch ex As Exception
            ' The caught exception is replaced by a new plain Exception with the same message, so
            ' callers see only the text and not the original exception type. The other methods
            ' follow the same pattern.
            Throw New Exception(ex.Message)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Saves the phone entry currently held in Nome, DDD and Telefone for the licensed store.
    ''' Checks run in this order: license, name, DDD, phone. An existing active entry with the same
    ''' DDD and number is updated; otherwise a new row is inserted.
    ''' </summary>
    Public Function GravarTelefone() As Boolean
        Try
            Dim dtReg As New DataTable
            ' The license data must load first, because LicencaGw.Cliente(0).DadosFiscais.IdLoja
            ' supplies the store id used in the lookup and in the insert.
            If Not LicencaGw.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter dados da licença!")
            End If
            ' In Visual Basic, comparing Nothing with "" is True, so an unset name is rejected
            ' here as well as an empty one.
            If _nome = "" Then
                Throw New Exception("Nome não informado!")
            End If
            If _ddd <= 0 Then
                Throw New Exception("Ddd não foi informado!")
            End If
            If _telefone <= 0 Then
                Throw New Exception("Telefone não foi informado!")
            End If
            ' The duplicate key is DDD plus number plus store, counting only rows with excluido=0.
            ' A number that was deleted earlier is therefore not found, and saving it again
            ' inserts a fresh row.
            dtReg = UtilitariosDll.RealizaConecaoMysqlDataTable("SELECT id FROM gw_vendas_gerente_telefone WHERE ddd='" & _ddd & "' AND telefone='" & _telefone & "' AND excluido=0 AND idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            If dtReg.Rows.Count <= 0 Then
                ' Fantasia and Razao are optional: when unset they are stored as empty strings
                ' through EscapaSql. The insert does not set excluido.
                UtilitariosDll.RealizaConecaoMysqlDataTable("INSERT INTO gw_vendas_gerente_telefone(idloja,fantasia,razao,nome,ddd,telefone)VALUES('" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "','" & EscapaSql(_fantasia) & "','" & EscapaSql(_razao) & "','" & EscapaSql(_nome) & "','" & _ddd & "','" & _telefone & "')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            Else
                ' Only the first matching row is updated. DDD and number are written back with the
                ' same values used to find the row, so in effect only the name, trade name and
                ' company name change. For example, saving 11/912345678 again with a new name
                ' renames that entry.
                UtilitariosDll.RealizaConecaoMysqlDataTable("UPDATE gw_vendas_gerente_telefone SET fantasia='" & EscapaSql(_fantasia) & "',razao='" & EscapaSql(_razao) & "',ddd='" & _ddd & "',telefone='" & _telefone & "',nome='" & EscapaSql(_nome) & "' WHERE id='" & dtReg.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Marks the active entry for the current DDD and number as deleted in this store. Unlike
    ''' GravarTelefone, it does not need a name, and it checks DDD and number before loading the
    ''' license.
    ''' </summary>
    Public Function ExcluirTelefone() As Boolean
        Try
            Dim dtReg As New DataTable
            If _ddd <= 0 Then
                Throw New Exception("Ddd não informado!")
            End If
            If _telefone <= 0 Then
                Throw New Exception("Telefone não informado!")
            End If
            If Not LicencaGw.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter dados da licença!")
            End If
            dtReg = UtilitariosDll.RealizaConecaoMysqlDataTable("SELECT id FROM gw_vendas_gerente_telefone WHERE ddd='" & _ddd & "' AND telefone='" & _telefone & "' AND excluido=0 AND idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            ' A missing entry is an error here rather than a silent success, so the caller learns
            ' that nothing was deleted.
            If dtReg.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível excluir telefone! Nenhum registro deste telefone encontrado no banco de dados.")
            Else
                ' This is a soft delete: the row stays in the table with excluido=1, which hides
                ' it from every lookup in this class. Only the first match is marked, so if
                ' duplicates exist, each call hides one more.
                UtilitariosDll.RealizaConecaoMysqlDataTable("UPDATE gw_vendas_gerente_telefone SET excluido=1 WHERE id='" & dtReg.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Loads the flag columns of one mirevel row into the fields, then refreshes the phone list.
    ''' The parameter is untyped and is placed into the query as text. If no row matches, the fields
    ''' keep their previous values, the list is not reloaded, and the method still returns True.
    ''' </summary>
    Public Function CarregaConfiguracaoGerenteVirtual(idConfiguracao) As Boolean
        Try
            Dim dtReg As New DataTable
            dtReg = UtilitariosDll.RealizaConecaoMysqlDataTable("SELECT gerente_virtual_ativo,gerente_virtual_reabertura,gerente_virtual_exclusao,gerente_virtual_transferencia,gerente_virtual_cancelamento_cupom,gerente_virtual_espera_balcao,gerente_virtual_agrupamento,gerente_virtual_cancelamento_lancamento,gerente_virtual_desconto,gerente_virtual_sem_servico,gerente_virtual_desagrupamento,gerente_virtual_finaliza_delivery,gerente_virtual_expedicao,gerente_virtual_cancela_expedicao,gerente_virtual_ocorrencia FROM mirevel WHERE id='" & idConfiguracao & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            If dtReg.Rows.Count > 0 Then
                ' Each column value is converted implicitly to Integer. A NULL column cannot be
                ' converted, so the load stops with an exception at that point, and the fields
                ' assigned before it keep their new values.
                _gerenteVirtualAtivar = dtReg.Rows(0).Item("gerente_virtual_ativo")
                _gerenteVirtualReabertura = dtReg.Rows(0).Item("gerente_virtual_reabertura")
                _gerenteVirtualExclusao = dtReg.Rows(0).Item("gerente_virtual_exclusao")
                _gerenteVirtualTrasnferencia = dtReg.Rows(0).Item("gerente_virtual_transferencia")
                _gerenteVirtualCancelamentoCupom = dtReg.Rows(0).Item("gerente_virtual_cancelamento_cupom")
                _gerenteVirtualEsperaBalcao = dtReg.Rows(0).Item("gerente_virtual_espera_balcao")
                _gerenteVirtualAgrupamento = dtReg.Rows(0).Item("gerente_virtual_agrupamento")
                _gerenteVirtualCancelamentoLancamento = dtReg.Rows(0).Item("gerente_virtual_cancelamento_lancamento")
                _gerenteVirtualDesconto = dtReg.Rows(0).Item("gerente_virtual_desconto")
                _gerenteVirtualSemServico = dtReg.Rows(0).Item("gerente_virtual_sem_servico")
                _gerenteVirtualDesagrupamento = dtReg.Rows(0).Item("gerente_virtual_desagrupamento")
                _gerenteVirtualFinalizaDelivery = dtReg.Rows(0).Item("gerente_virtual_finaliza_delivery")
                _gerenteVirtualExpedicao = dtReg.Rows(0).Item("gerente_virtual_expedicao")
                _gerenteVirtualCancelamentoExpedicao = dtReg.Rows(0).Item("gerente_virtual_cancela_expedicao")
                _gerenteVirtualOcorrencia = dtReg.Rows(0).Item("gerente_virtual_ocorrencia")
                ' The phone list is refreshed only after a configuration row was found, so
                ' ListaTelefones can be stale or empty while the flags are current.
                Me.CarregaListaTelefones()
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Replaces ListaTelefones with every active phone row of the licensed store, in ascending id
    ''' order, so the oldest entries come first. Because it selects every column, the table's
    ''' columns are whatever gw_vendas_gerente_telefone holds. In this class it is called only from
    ''' CarregaConfiguracaoGerenteVirtual.
    ''' </summary>
    Private Function CarregaListaTelefones() As Boolean
        Try
            ' The license is checked again here, because the store id for the filter comes from
            ' LicencaGw.Cliente(0).
            If Not LicencaGw.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter dados da licença!")
            End If
            _dtListaTelefones = UtilitariosDll.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_gerente_telefone WHERE excluido=0 AND idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' order by id asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        Return True
    End Function
End Class
