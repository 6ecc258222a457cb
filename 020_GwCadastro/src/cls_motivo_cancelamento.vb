' Maintains product cancellation reasons in gw_motivo_cancelamento_prod for the store given by the
' license. Callers fill Motivo and then save, delete or reorder it, or list the store's reasons
' with CarregarMotivos. Each of these methods first calls Inicializar, which creates the license
' object on first use and reloads its data. Deleting only sets excluido to 1, and listing returns
' rows with excluido 0 sorted by ordenacao.
Imports GwOffice.Models
Imports System.Linq
Public Class cls_motivo_cancelamento
    Dim _motivo As New gw_motivo_cancelamento_prod()
    Dim utilitario As New CytaRio.Funcoes()
    ''' <summary>
    ''' Left empty until Inicializar first runs.
    ''' </summary>
    Dim licenca As GwLicenca.Gw.Licenca
    Dim _nomeOperador As String
    Dim _codigoOperador As Integer

    Property Motivo As gw_motivo_cancelamento_prod
        Get
            Return _motivo
        End Get
        Set(value As gw_motivo_cancelamento_prod)
            _motivo = value
        End Set
    End Property

    Property NomeOperador As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property

    Property CodigoOperador As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property

    Public Sub Inicializar()
        Try
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            ' The Boolean result is not checked, so a failed load only shows up later, when
            ' Cliente(0) is read.
            licenca.ObterDadosLicenca()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Needs a non-empty motivo_cancelamento. It stamps the store id, company and trade names, the
    ''' current time and excluido 0 onto the model. The whole model and its id then go to the
    ''' utility's table-save overload.
    ''' </summary>
    Public Sub GravarMotivos()
        Try
            Inicializar()
            If String.IsNullOrEmpty(_motivo.motivo_cancelamento) Then Throw New Exception("Motivo de cancelamento não cadastrado!")
            _motivo.idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            _motivo.excluido = 0
            _motivo.datahora = utilitario.ObterDataHoraPadraoMysql()
            _motivo.razao = licenca.Cliente(0).DadosFiscais.RazaoSocial
            _motivo.fantasia = licenca.Cliente(0).DadosFiscais.Fantasia
            utilitario.RealizaConecaoMysqlDataTable(_motivo, _motivo.id, "gw_motivo_cancelamento_prod", CytaRio.TipoConexaoBancoDados.Local, "")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A soft delete. The row stays but is marked excluido=1 with a deletion time, and the operator
    ''' data comes from Motivo's codigo_operado and nome_operado.
    ''' </summary>
    Public Sub ExcluirMotivos()
        Try
            Inicializar()
            If _motivo.id <= 0 Then Throw New Exception("Id para exclusão não informado!")
            ' Backslashes are doubled before quotes are doubled, so the operator name stays inside
            ' its quoted SQL literal.
            utilitario.RealizaConecaoMysqlDataTable("UPDATE gw_motivo_cancelamento_prod SET excluido=1, datahora_exclusao='" & utilitario.ObterDataHoraPadraoMysql() & "', codigo_operado='" & _motivo.codigo_operado & "', nome_operado='" & Replace(Replace(_motivo.nome_operado, "\", "\\"), "'", "''") & "' WHERE id='" & _motivo.id & "' ", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Changes only the position, the timestamp and the operator fields of the row with Motivo.id.
    ''' </summary>
    Public Sub GravarOrdenacaoMotivos()
        Try
            Inicializar()
            If _motivo.id <= 0 Then Throw New Exception("Id para ordenação não informado!")
            utilitario.RealizaConecaoMysqlDataTable("UPDATE gw_motivo_cancelamento_prod SET ordenacao='" & _motivo.ordenacao & "', datahora='" & utilitario.ObterDataHoraPadraoMysql() & "', codigo_operado='" & _motivo.codigo_operado & "', nome_operado='" & Replace(Replace(_motivo.nome_operado, "\", "\\"), "'", "''") & "' WHERE id='" & _motivo.id & "' ", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function CarregarMotivos(Optional ByVal exportacao As Boolean = False) As DataTable
        Try
            Inicializar()
            Dim dtEventos As New DataTable
            ' When exportacao is True, the query keeps only rows with pendente_exportacao=1.
            dtEventos = utilitario.RealizaConecaoMysqlDataTable("SELECT * FROM gw_motivo_cancelamento_prod WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0 " & IIf(exportacao = True, " AND pendente_exportacao=1", "") & " order by ordenacao asc", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            ' Naming the DataTable after its source table gives callers that name, for example
            ' when it is serialized.
            dtEventos.TableName = "gw_motivo_cancelamento_prod"
            Return dtEventos
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
