' Maintains stock units in gw_estoque_unidade for one store. Callers set the properties (store,
' unit, description, type, operator) and then call a method, which builds its query from them.
' GravarUnidade and ExcluirUnidade both find the active row by unit name and store. Each stamps
' that row with the operator, current time and register number, flags it pending export and
' records its id in IdUnidadeReferenteLog. The remaining methods answer whether a unit exists, is
' fractional or is used by a product, and they list units for grids and other forms.
Option Compare Text

Imports GwLicenca
Imports CytaRio

Public Class cls_produtos_unidades

    Dim utilitarios As New Funcoes
    ''' <summary>
    ''' Created with the object; the save and delete methods load its license data before Cliente(0)
    ''' supplies the register number.
    ''' </summary>
    Private licenca As New Gw.Licenca
    Private _idLoja As Integer
    Private _unidade As String
    Private _descricao As String
    Private _nomeOperador As String
    Private _codigoOperador As Integer
    ''' <summary>
    ''' Quantity type stored in tipo_qtd; VerificaUnidadeFracionada and CarregaGridUnidades treat 1
    ''' as fractional and any other value as whole.
    ''' </summary>
    Private _tipoUnidade As Integer
    ''' <summary>
    ''' Set by GravarUnidade and ExcluirUnidade to the id of the row they wrote; it keeps its
    ''' previous value when either method throws before that point.
    ''' </summary>
    Private _idUnidadeReferenteLog As Integer

    Public Property IdUnidadeReferenteLog() As Integer
        Get
            Return _idUnidadeReferenteLog
        End Get
        Set(ByVal value As Integer)
            _idUnidadeReferenteLog = value
        End Set
    End Property

    Public Property TipoUnidade() As Integer
        Get
            Return _tipoUnidade
        End Get
        Set(ByVal value As Integer)
            _tipoUnidade = value
        End Set
    End Property

    Public Property CodigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(ByVal value As Integer)
            _codigoOperador = value
        End Set
    End Property

    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal value As String)
            _nomeOperador = value
        End Set
    End Property

    Public Property Descricao() As String
        Get
            Return _descricao
        End Get
        Set(ByVal value As String)
            _descricao = value
        End Set
    End Property

    Public Property Unidade() As String
        Get
            Return _unidade
        End Get
        Set(ByVal value As String)
            _unidade = value
        End Set
    End Property

    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(ByVal value As Integer)
            _idLoja = value
        End Set
    End Property

    ''' <summary>
    ''' Método para escapar valores de texto usados nos comandos SQL
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        ' Doubles backslashes and single quotes, so a value such as it's is sent as it''s; null or
        ' empty input is returned as it is.
        If String.IsNullOrEmpty(valor) Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Método para gravar as informa;áes da Unidades
    ''' </summary>
    Public Sub GravarUnidade()

        Try

            Dim dt As New DataTable

            ' A Nothing string equals "" in Visual Basic, so an unset unit is rejected here as
            ' well as an empty one.
            If _unidade = "" Then Throw New Exception("Unidade não informada!")

            If _idLoja <= 0 Then Throw New Exception("Id da loja não foi informado!")

            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não informado!")

            If _nomeOperador = "" Then Throw New Exception("Nome do operador logado não informado!")

            'obter dados da licença
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter dados da licença!")

            'verificar se já existe a unidade pra caso não criar a unidade e editar a descrição e o tipo
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_unidade WHERE unidade='" & EscaparSql(_unidade) & "' AND idloja='" & _idLoja & "' AND excluido=0", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            ' With no active row for this unit, a bare row is inserted and selected again to learn
            ' its generated id. The update below then fills every other column, so new and
            ' existing units end up written the same way.
            If dt.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_unidade(unidade,idloja)VALUES('" & EscaparSql(_unidade) & "','" & _idLoja & "')", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_unidade WHERE unidade='" & EscaparSql(_unidade) & "' AND idloja='" & _idLoja & "' AND excluido=0", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")
            End If

            ' Writes the descriptive and audit columns and sets pendente_exportacao=1, the flag
            ' that CarregaGridUnidadesGerenciadorWeb selects on.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_estoque_unidade SET descricao='" & EscaparSql(_descricao) & "',tipo_qtd='" & _tipoUnidade & "',excluido=0,nome_operador='" & EscaparSql(_nomeOperador) & "',codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0)("id") & "'", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            _idUnidadeReferenteLog = dt.Rows(0)("id")

        Catch ex As Exception
            ' The caller receives a new plain Exception that carries only the original message, so
            ' the validation messages above reach it word for word.
            Throw New Exception(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Método para excluir uma unidades
    ''' </summary>
    Public Sub ExcluirUnidade()

        Try
            Dim dt As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não informado!")

            If _nomeOperador = "" Then Throw New Exception("Nome do operador logado não informado!")

            If _unidade = "" Then Throw New Exception("Unidade não informada!")

            'obter dados da licença
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter dados da licença!")

            'consultar o id da unidade pelo campo unidade
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_unidade WHERE unidade='" & EscaparSql(_unidade) & "' AND idloja='" & _idLoja & "' AND excluido=0", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            ' Deletion is a soft delete. excluido=1 hides the unit from every other unit query in
            ' this class, which filter on excluido=0, while pendente_exportacao=1 keeps it visible
            ' to CarregaGridUnidadesGerenciadorWeb.
            If dt.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_estoque_unidade SET excluido=1,nome_operador='" & EscaparSql(_nomeOperador) & "',codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0)("id") & "'", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

                _idUnidadeReferenteLog = dt.Rows(0)("id")
            Else
                ' Reached when the unit has no active row, including one already deleted, so
                ' deleting the same unit twice fails on the second call.
                Throw New Exception("Erro ao excluir unidade! Não foi pssível obter o id do registro.")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Método para verificar se a unidade é fracionada
    ''' </summary>
    ''' <returns>boolean</returns>
    Public Function VerificaUnidadeFracionada() As Boolean

        Try

            Dim dt As New DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("select tipo_qtd from gw_estoque_unidade where excluido=0 and idloja='" & _idLoja & "' and unidade='" & EscaparSql(_unidade) & "'", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            ' With no matching active row the result is False, the same answer as for a
            ' whole-quantity unit.
            If dt.Rows.Count > 0 Then

                ' Late-bound comparison of the column value with 1; for example tipo_qtd 1 gives
                ' True and 0 gives False.
                If dt.Rows(0)("tipo_qtd") = 1 Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método para carregar os dados no grid no gerenciador web.
    ''' </summary>
    ''' <returns>DataTable</returns>
    Public Function CarregaGridUnidadesGerenciadorWeb() As DataTable

        Try

            Dim dt As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            ' Selects rows flagged pendente_exportacao=1 whether deleted or not, oldest id first,
            ' so both saved and soft-deleted units are returned.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_unidade WHERE idloja='" & _idLoja & "' AND pendente_exportacao=1 ORDER BY id asc", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            dt.TableName = "gw_estoque_unidade"


            Return dt

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método para carregar os dados no grid.
    ''' </summary>
    ''' <returns>DataTable</returns>
    Public Function CarregaGridUnidades() As DataTable

        Try

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            ' The if() expression turns tipo_qtd into a display label, 1 as Fracionado and
            ' anything else as Inteiro; newest ids come first.
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT id,unidade,descricao,tipo_qtd,if(tipo_qtd=1,'Fracionado','Inteiro') as tipo_descricao,nome_operador,datahora FROM gw_estoque_unidade WHERE idloja='" & _idLoja & "' AND excluido=0 ORDER BY id DESC", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método para carregar se uma unidade já existe
    ''' </summary>
    ''' <returns>boolean</returns>
    Public Function VerificaSeUnidadeExiste() As Boolean

        Try

            Dim dt As New DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_unidade WHERE unidade='" & EscaparSql(_unidade) & "' AND idloja='" & _idLoja & "' AND excluido=0", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método para verificar se existe produto vinculado à unidade
    ''' </summary>
    ''' <returns>boolean</returns>
    Public Function VerificaProdutoVinculado() As Boolean

        Try

            Dim dt As New DataTable

            ' Matches the unit as either the sales or the purchase unit of an active product;
            ' LIMIT 0,1 returns at most one row, since only existence matters.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE (und_venda='" & EscaparSql(_unidade) & "' OR und_compra='" & EscaparSql(_unidade) & "') AND excluido=0 AND idloja='" & _idLoja & "' LIMIT 0,1", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método para carregar a lista de unidades para utilzar em outros cadastros
    ''' </summary>
    ''' <returns>List(Of String)</returns>
    Public Function CarregaListaDeUnidades() As List(Of String)

        Try

            Dim dt As New DataTable
            Dim lista As New List(Of String)

            ' An invalid store id throws, while a store with no units returns an empty list rather
            ' than Nothing.
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT unidade FROM gw_estoque_unidade WHERE excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    lista.Add(dt.Rows(i)("unidade"))
                Next
            End If

            Return lista

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
