' Maintains a store's print sectors in gw_setoresimpressao. Callers fill the properties (store,
' operator, permissions, description) and then call Gravar, Excluir or a loader; most methods read
' these fields instead of taking parameters. Gravar finds or inserts the sector, stamps it with
' the operator and an export flag, and when editing renames the old description in every table
' that refers to it by text. Excluir marks the row deleted only when no active product still uses
' the name. All queries go through one Funcoes instance created with the object.
Option Compare Text
Imports CytaRio
Public Class cls_cadastro_setor_impressao

    Dim utilitarios As New CytaRio.Funcoes
    Public _importSetoresImpressao As Integer

    Private _nomeCompleto As String
    Private _codigoOperador As Integer
    Private _idLoja As Integer

    '###### TABELAS
    '* gw_setoresimpressao
    '==============================================
    Private _descricao As String
    Private _perfilGravar As Boolean
    Private _perfilExcluir As Boolean
    Private _perfilEditar As Boolean
    Private _idSetorImpressao As Integer
    Private _descricaoAntiga As String
    Private _numeroCaixa As Integer

    Public Property codigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(ByVal value As Integer)
            _codigoOperador = value
        End Set
    End Property
    Public Property Nomecompleto() As String
        Get
            Return _nomeCompleto
        End Get
        Set(ByVal value As String)
            _nomeCompleto = value
        End Set
    End Property
    Public Property NumeroCaixa() As Integer
        Get
            Return _numeroCaixa
        End Get
        Set(ByVal value As Integer)
            _numeroCaixa = value
        End Set
    End Property
    Public Property DescricaoAntiga() As String
        Get
            Return _descricaoAntiga
        End Get
        Set(ByVal value As String)
            _descricaoAntiga = value
        End Set
    End Property
    Public Property IdSetorImpressao() As Integer
        Get
            Return _idSetorImpressao
        End Get
        Set(ByVal value As Integer)
            _idSetorImpressao = value
        End Set
    End Property
    Public Property PerfilEditar() As Boolean
        Get
            Return _perfilEditar
        End Get
        Set(ByVal value As Boolean)
            _perfilEditar = value
        End Set
    End Property
    Public Property PerfilExcluir() As Boolean
        Get
            Return _perfilExcluir
        End Get
        Set(ByVal value As Boolean)
            _perfilExcluir = value
        End Set
    End Property
    Public Property PerfilGravar() As Boolean
        Get
            Return _perfilGravar
        End Get
        Set(ByVal value As Boolean)
            _perfilGravar = value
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
    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(ByVal value As Integer)
            _idLoja = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles backslashes and single quotes before a value is placed inside the quoted SQL
    ''' literals built below. Nothing becomes an empty string.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Passing Editar=True also renames references to DescricaoAntiga, so the caller must set
    ''' DescricaoAntiga to the sector's previous name first. Any failure is rethrown as a plain
    ''' Exception carrying only the message.
    ''' </summary>
    Sub Gravar(Optional ByVal Editar As Boolean = False)
        Try
            Dim dt As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            If _descricao = "" Then Throw New Exception("Descrição do setor não informada!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não informado!")
            If _nomeCompleto = "" Then Throw New Exception("Nome do operdaor logado não informado!")
            ' tratar _descricao antes de concistir 
            _descricao = utilitarios.RemoveAcentuacao(_descricao, False, True, 99, True, True, False, False, False)

            ' A positive id looks the sector up by id, otherwise by description. Soft-deleted rows
            ' are never matched, so saving a deleted name creates a new row. An id that is given
            ' but not found also falls through to the insert path.
            If _idSetorImpressao > 0 Then
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_setoresimpressao WHERE idloja='" & _idLoja & "' AND id='" & _idSetorImpressao & "' AND excluido=0", TipoConexaoBancoDados.DADOS, "", "evrafen")
            Else
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_setoresimpressao WHERE idloja='" & _idLoja & "' AND descricao='" & EscapaSql(_descricao) & "' AND excluido=0", TipoConexaoBancoDados.DADOS, "", "evrafen")
            End If

            ' A new row is inserted and then read back by description to get its id. Setting
            ' podeEditar lets a newly created sector pass the edit check below with only save
            ' permission. It applies to this call only.
            Dim podeEditar As Boolean = _perfilEditar
            ' The insert path requires PerfilGravar. The new row is read back by its normalized
            ' description; if several active rows share it, the first one returned is used.
            If dt.Rows.Count <= 0 Then
                If Not _perfilGravar = True Then Throw New Exception("Operador sem permissão para gravar!")
                ' inserir novo
                podeEditar = True
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_setoresimpressao(idLoja,descricao)VALUES('" & _idLoja & "','" & EscapaSql(_descricao) & "')", TipoConexaoBancoDados.DADOS, "", "evrafen")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_setoresimpressao WHERE idloja='" & _idLoja & "' AND descricao='" & EscapaSql(_descricao) & "' AND excluido=0", TipoConexaoBancoDados.DADOS, "", "evrafen")
            End If

            If Not podeEditar = True Then Throw New Exception("Operador sem permissão para gravar!")
            ' Either path must end with at least one row, and the first row's id is the one
            ' updated.
            If dt.Rows.Count <= 0 Then Throw New Exception("Não foi possivel obter setor de impressão!")
            ' This runs for both new and existing sectors. It writes the operator and the current
            ' time, clears excluido and sets pendente_exportacao=1, the flag
            ' CarregaSetoresImpressaoGerenciadorWeb selects on.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_setoresimpressao SET datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',nome_operador='" & EscapaSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',excluido=0,descricao='" & EscapaSql(_descricao) & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0).Item("id") & "'", TipoConexaoBancoDados.DADOS, "", "evrafen")
            ' The resolved id is written back so the caller, and a later Excluir on this object,
            ' can use it.
            _idSetorImpressao = dt.Rows(0).Item("id")
            'altera o mesmo nome de setor caso encontre 
            If Editar Then
                If Not podeEditar = True Then Throw New Exception("Operador sem permissão para gravar!")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_config_impressor WHERE setor='" & EscapaSql(_descricaoAntiga) & "' AND excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.DADOS, "", "evrafen")
                If dt.Rows.Count > 0 Then utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_config_impressor SET setor='" & EscapaSql(_descricao) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',nome_operador='" & EscapaSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',numero_caixa='" & _numeroCaixa & "' WHERE setor='" & EscapaSql(_descricaoAntiga) & "' AND excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.DADOS, "", "evrafen")

                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE impressao='" & EscapaSql(_descricaoAntiga) & "' AND excluido=0 AND idloja='" & _idLoja & "' ", TipoConexaoBancoDados.DADOS, "", "evrafen")
                If dt.Rows.Count > 0 Then utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET impressao='" & EscapaSql(_descricao) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',nome_operador='" & EscapaSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',numero_caixa='" & _numeroCaixa & "' WHERE impressao='" & EscapaSql(_descricaoAntiga) & "' AND excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.DADOS, "", "evrafen")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_config_impressor_comanda WHERE setor='" & EscapaSql(_descricaoAntiga) & "' AND excluido=0 AND idloja='" & _idLoja & "' ", TipoConexaoBancoDados.DADOS, "", "evrafen")
                If dt.Rows.Count > 0 Then utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_config_impressor_comanda SET setor='" & EscapaSql(_descricao) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',nome_operador='" & EscapaSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',numero_caixa='" & _numeroCaixa & "' WHERE setor='" & EscapaSql(_descricaoAntiga) & "' AND excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.DADOS, "", "evrafen")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_config_impressor_terminal WHERE setor='" & EscapaSql(_descricaoAntiga) & "' AND excluido=0 AND idloja='" & _idLoja & "' ", TipoConexaoBancoDados.DADOS, "", "evrafen")
                ' This table stores the register in a column named numeros_caixa, unlike the
                ' numero_caixa column used in the other three tables.
                If dt.Rows.Count > 0 Then utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_config_impressor_terminal SET setor='" & EscapaSql(_descricao) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',nome_operador='" & EscapaSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',numeros_caixa='" & _numeroCaixa & "' WHERE setor='" & EscapaSql(_descricaoAntiga) & "' AND excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.DADOS, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Performs a soft delete: the row keeps its data, gets excluido=1 and is flagged for export.
    ''' The product check uses DescricaoAntiga, not Descricao, so the caller must set
    ''' DescricaoAntiga to the sector's current name.
    ''' </summary>
    Sub Excluir()
        Try
            Dim dt As New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não inoformado!")
            If _idSetorImpressao <= 0 Then Throw New Exception("Setor de impressão não informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador não informado!")
            If _nomeCompleto = "" Then Throw New Exception("Nome do operador não informado!")
            If Not _perfilExcluir = True Then Throw New Exception("Operador sem permissão para excluir!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE impressao='" & EscapaSql(_descricaoAntiga) & "' AND idloja='" & _idLoja & "' AND excluido=0", TipoConexaoBancoDados.DADOS, "", "evrafen")
            ' For example, if 3 active products use the name, the message reports 3 and nothing is
            ' changed.
            If dt.Rows.Count > 0 Then Throw New Exception("Não foi possivel excluir setor de impressão!" & vbNewLine & "Há um total de " & dt.Rows.Count & " produto(s) usando este setor.")
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_setoresimpressao SET excluido=1,nome_operador='" & EscapaSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 WHERE idloja='" & _idLoja & "' AND id='" & _idSetorImpressao & "'", TipoConexaoBancoDados.DADOS, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses only its arguments, not the instance fields. Returns codigo_externo of the first active
    ''' sector with that description in that store, or 99 when none matches.
    ''' </summary>
    Function ObterCentroRenda(ByVal localImpressaoErp As String, ByVal idlojaErp As Int64) As Integer
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable($"select codigo_externo from gw_setoresimpressao where idloja='{idlojaErp}' and descricao='{EscapaSql(localImpressaoErp)}' and excluido=0", TipoConexaoBancoDados.DADOS, "", "evrafen")
            If dt.Rows.Count > 0 Then Return dt.Rows(0).Item("codigo_externo")
            Return 99
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function CarregaGridSetoresImpressaoGerenciadorWeb() As DataTable
        Dim dt As New DataTable
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_setoresimpressao WHERE idloja='" & _idLoja & "' AND excluido=0 order by id asc", TipoConexaoBancoDados.DADOS, "", "evrafen")
            dt.TableName = "gw_setoresimpressao"
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike the grid loader above, this filters on pendente_exportacao=1 and ignores excluido.
    ''' Sectors soft-deleted by Excluir, which also sets the flag, are therefore returned too.
    ''' </summary>
    Public Function CarregaSetoresImpressaoGerenciadorWeb() As DataTable
        Dim dt As New DataTable
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_setoresimpressao WHERE idloja='" & _idLoja & "' AND pendente_exportacao=1 order by id asc", TipoConexaoBancoDados.DADOS, "", "evrafen")
            dt.TableName = "gw_setoresimpressao"
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs the same query as CarregaGridSetoresImpressaoGerenciadorWeb but leaves the table name
    ''' as returned.
    ''' </summary>
    Public Function CarregaGridSetoresImpressao() As DataTable
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_setoresimpressao WHERE idloja='" & _idLoja & "' AND excluido=0 order by id asc", TipoConexaoBancoDados.DADOS, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the active descriptions in whatever order the database gives them, since the query
    ''' has no ORDER BY. When the store has none, the list is empty.
    ''' </summary>
    Public Function CarragListaSetoresDeImpressao() As List(Of String)
        Try
            Dim dt As New DataTable
            Dim lstStr As New List(Of String)

            If _idLoja <= 0 Then Throw New Exception("Id da loja não foi informado!")

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT descricao FROM gw_setoresimpressao WHERE excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.DADOS, "", "evrafen")

            If dt.Rows.Count > 0 Then
                For x As Integer = 0 To dt.Rows.Count - 1
                    lstStr.Add(dt.Rows(x).Item("descricao"))
                Next
            End If

            Return lstStr

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
