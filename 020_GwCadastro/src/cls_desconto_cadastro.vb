' Maintains per-store discount groups (table gw_caddesconto) and their subgroup entries
' (gw_caddesconto_subgrupo) in the local MySQL database. A caller sets the properties and then
' calls a method, and several methods write back into the same fields. Lookups replace
' _idReferencia, _descricaoGrupo, _subGrupo and _porcentagem, so the order of calls decides what
' later queries filter on. Rows are never physically removed: excluido marks them deleted or
' restored. Writes stamp the operator, the register number from the license data and a timestamp,
' and most set pendente_exportacao so the two export listings pick the rows up.
Option Compare Text
Imports CytaRio
Imports GwLicenca.Gw

Public Class cls_desconto_cadastro
    ''' <summary>
    ''' Runs every query in this class through RealizaConecaoMysqlDataTable on the local connection,
    ''' and also supplies the MySQL timestamp and the number formatting used in writes.
    ''' </summary>
    Dim utilitarios As New Funcoes
    ''' <summary>
    ''' Held for the life of the object. ObterDadosLicenca has to succeed before
    ''' Cliente.Item(0).DadosFiscais.NumeroCaixa is read, because that value stamps each write with
    ''' the register number.
    ''' </summary>
    Dim licenca As New Licenca

    Dim _idLoja As Integer
    Dim _idReferencia As Integer
    Dim _subGrupo As String
    Dim _porcentagem As Double
    Dim _descricaoGrupo As String
    Dim _tipo As String
    Dim _dtDadosSubgruposNoDesconto As DataTable
    Dim _aplicaTodos As Integer
    Dim _codigoOperadorLogado As Integer
    Dim _nomeOperadorLogado As String

    Public Property NomeOperadorLogado As String
        Get
            Return _nomeOperadorLogado
        End Get
        Set(value As String)
            _nomeOperadorLogado = value
        End Set
    End Property
    Public Property CodigoOperadorLogado As Integer
        Get
            Return _codigoOperadorLogado
        End Get
        Set(value As Integer)
            _codigoOperadorLogado = value
        End Set
    End Property
    Public Property DtDadosSubgrupoNoDesconto As DataTable
        Get
            Return _dtDadosSubgruposNoDesconto
        End Get
        Set(value As DataTable)
            _dtDadosSubgruposNoDesconto = value
        End Set
    End Property
    Public Property Tipo As String
        Get
            Return _tipo
        End Get
        Set(value As String)
            _tipo = value
        End Set
    End Property
    Public Property DescricaoGrupo As String
        Get
            Return _descricaoGrupo
        End Get
        Set(value As String)
            _descricaoGrupo = value
        End Set
    End Property
    Public Property Porcentagem As Double
        Get
            Return _porcentagem
        End Get
        Set(value As Double)
            _porcentagem = value
        End Set
    End Property
    Public Property SubGrupo As String
        Get
            Return _subGrupo
        End Get
        Set(value As String)
            _subGrupo = value
        End Set
    End Property
    Public Property IdReferencia As Integer
        Get
            Return _idReferencia
        End Get
        Set(value As Integer)
            _idReferencia = value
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
    Public Property AplicaTodos As Boolean
        Get
            Return _aplicaTodos
        End Get
        Set(value As Boolean)
            _aplicaTodos = IIf(value = True, 1, 0)
        End Set
    End Property
    ''' <summary>
    ''' Turns Nothing into an empty string, then doubles each backslash and each single quote so the
    ''' value stays inside a quoted MySQL literal. For example, O'Brien becomes O''Brien.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        Return If(valor, "").Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Loads one active group into the fields and returns True, or returns False and leaves the
    ''' fields unchanged when no row matches.
    ''' </summary>
    Public Function CarregaVariaveisGrupo() As Boolean
        Try
            'verifica se o grupo já existe
            Dim dtGrupos As New DataTable
            ' The id takes precedence. The exact-description lookup is used only when no positive
            ' id is set.
            If _idReferencia > 0 Then
                dtGrupos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_caddesconto where excluido=0 " &
                            "and idloja='" & _idLoja & "' and id='" & _idReferencia & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            Else
                dtGrupos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_caddesconto where excluido=0 " &
                            "and idloja='" & _idLoja & "' and descricao='" & TextoSql(_descricaoGrupo) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            End If
            If dtGrupos.Rows.Count > 0 Then
                _idReferencia = dtGrupos.Rows(0).Item("id")
                _descricaoGrupo = dtGrupos.Rows(0).Item("descricao")
                _tipo = dtGrupos.Rows(0).Item("tipo_desconto")
                _subGrupo = IIf(dtGrupos.Rows(0).Item("todos") = 0, "SELECAO", "TODOS")
                _porcentagem = dtGrupos.Rows(0).Item("porcentagem")

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Each public method rewraps failures as a plain Exception carrying only the message,
            ' so callers always receive the base exception type.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Requires store, group id and subgroup, and returns the active subgroup rows that match. When
    ''' rows exist, the first row's percentage and group description are copied into the fields.
    ''' With no rows, an empty table is returned and the fields stay as they were.
    ''' </summary>
    Public Function CarregaListagemSubGrupoDoGrupoDesconto() As DataTable
        Try
            Dim dtSubGrupos As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _idReferencia <= 0 Then
                Throw New Exception("Id de referencia não informado!")
            End If
            ' Under Option Compare Text, Nothing compares equal to "", so an unset subgroup is
            ' rejected here as well.
            If _subGrupo = "" Then
                Throw New Exception("Subgrupo não informado!")
            End If

            dtSubGrupos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_caddesconto_subgrupo where excluido=0 " &
                    "and idloja='" & _idLoja & "' and id_referencia='" & _idReferencia & "' and subgrupo='" & TextoSql(_subGrupo) & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtSubGrupos.Rows.Count > 0 Then
                _porcentagem = dtSubGrupos.Rows(0).Item("porcentagem")
                _descricaoGrupo = dtSubGrupos.Rows(0).Item("descricao_referencia")
            End If

            Return dtSubGrupos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The flag selects either only deleted groups or only active ones, never both, with the newest
    ''' id first. The store id is not checked, so with IdLoja left at 0 the query simply filters on
    ''' idloja='0'.
    ''' </summary>
    Public Function CarregaListagemGruposDesconto(Optional CarregaGrupoExcluidos As Boolean = False) As DataTable
        Try
            Dim statusExcluido As String = " excluido=0 "
            If CarregaGrupoExcluidos = True Then
                statusExcluido = " excluido=1 "
            End If
            Return utilitarios.RealizaConecaoMysqlDataTable("select descricao,if(todos=1,'TODOS','SELECAO') as todos,CONVERT(if(todos=1,porcentagem,''),CHAR(50)) as porcentagem,id,codigo_operador,nome_operador,data_atualizacao from gw_caddesconto where" & statusExcluido & "and idloja='" & _idLoja & "' order by id desc", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills DtDadosSubgrupoNoDesconto with the group's active subgroup rows and returns True when
    ''' there is at least one. The rows must match both the group id and descricao_referencia, so
    ''' the description must be set exactly as stored.
    ''' </summary>
    Public Function CarregaListaDeSubgruposDentroDoGrupoDesconto() As Boolean
        Try
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _idReferencia <= 0 Then
                Throw New Exception("Id Referência não informado!")
            End If
            'carrega subgrupos do grupo
            _dtDadosSubgruposNoDesconto = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_caddesconto_subgrupo WHERE " &
                                "idloja='" & _idLoja & "' AND id_referencia='" & _idReferencia & "' AND " &
                                "descricao_referencia='" & TextoSql(_descricaoGrupo) & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

            If _dtDadosSubgruposNoDesconto.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Searches the active groups, or only the deleted ones when VerificaEmExcluidos is True, for a
    ''' description equal to _descricaoGrupo. It returns True on the first hit and False when
    ''' nothing matches or the list is empty.
    ''' </summary>
    Public Function VerificaSeJaExisteDescontoComAquelaDescricao(Optional VerificaEmExcluidos As Boolean = False) As Boolean
        Try
            Dim dtDescontos As New DataTable
            Dim nomeDescontoJaCadastrado As String = ""
            Dim nomeDesconto As String = ""
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _descricaoGrupo = "" Then
                Throw New Exception("Descrição do grupo de desconto não informada!")
            End If
            'verifica se já existe desconto com aquela descricao
            If VerificaEmExcluidos = True Then
                dtDescontos = CarregaListagemGruposDesconto(True)
            Else
                dtDescontos = CarregaListagemGruposDesconto()
            End If

            If dtDescontos.Rows.Count > 0 Then
                For i As Integer = 0 To dtDescontos.Rows.Count - 1
                    ' Spaces are stripped from both sides and Option Compare Text makes the
                    ' comparison case-insensitive. For example, "Black Friday" matches a stored
                    ' "blackfriday". Rows arrive newest first, so the newest matching group wins.
                    nomeDescontoJaCadastrado = Replace(dtDescontos.Rows(i).Item("descricao"), " ", "")
                    nomeDesconto = Replace(_descricaoGrupo, " ", "")
                    If nomeDescontoJaCadastrado = nomeDesconto Then

                        ' Adopts the stored spelling and id so that later exact-description or id
                        ' lookups on this instance reach that row.
                        _descricaoGrupo = dtDescontos.Rows(i).Item("descricao")
                        _idReferencia = dtDescontos.Rows(i).Item("id")

                        Return True

                    End If
                Next
                Return False
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Marks the active group with this exact description as deleted, along with its subgroups. It
    ''' returns True or throws, and never returns False.
    ''' </summary>
    Public Function ExcluirDesconto() As Boolean
        Try
            Dim dtDesconto As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _descricaoGrupo = "" Then
                Throw New Exception("Descrição do grupo de desconto não informada!")
            End If
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If
            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador logado não informado!")
            End If
            ' Must run before the register number is read in the updates below.
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter dados da loja selecionada!")
            End If
            ' Only the first active row with this description is used. Matching here is done by
            ' the database, not by the space-insensitive comparison above.
            dtDesconto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto WHERE idloja='" & _idLoja & "' AND " &
                                                                  "descricao='" & TextoSql(_descricaoGrupo) & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtDesconto.Rows.Count > 0 Then
                ' The group row gets excluido and the audit fields. Its pendente_exportacao is not
                ' set in this statement.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto " &
                                                         "SET excluido=1," &
                                                         "numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                         "codigo_operador='" & _codigoOperadorLogado & "'," &
                                                         "nome_operador='" & TextoSql(_nomeOperadorLogado) & "'," &
                                                         "data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() & "' " &
                                                         "WHERE id='" & dtDesconto.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                ' Every subgroup row of that group for the store is marked deleted and flagged for
                ' export, whatever its current excluido value.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto_subgrupo " &
                                                         "SET excluido=1," &
                                                         "numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                         "codigo_operador='" & _codigoOperadorLogado & "'," &
                                                         "nome_operador='" & TextoSql(_nomeOperadorLogado) & "'," &
                                                         "data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                         "pendente_exportacao=1 " &
                                                         "WHERE idloja='" & _idLoja & "' AND " &
                                                         "id_referencia='" & dtDesconto.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                Return True
            Else
                Throw New Exception("Erro na exclusão do desconto! Não foi possível obter o id do registro!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the subgroup rows still waiting for export, whether deleted or not, in ascending id
    ''' order so older changes come first.
    ''' </summary>
    Public Function CarregaListagemDescontosSubGrupoGerenciadorWeb() As DataTable
        Try
            Dim dtDescontosGerenciadorWeb As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            dtDescontosGerenciadorWeb = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_caddesconto_subgrupo WHERE " &
                                            "idloja='" & _idLoja & "' AND pendente_exportacao=1 order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")
            ' Sets the table name to the database table so a consumer holding both export tables
            ' can tell them apart.
            dtDescontosGerenciadorWeb.TableName = "gw_caddesconto_subgrupo"
            Return dtDescontosGerenciadorWeb
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same as the subgroup export listing but for group rows, with TableName set to
    ''' gw_caddesconto.
    ''' </summary>
    Public Function CarregaListagemDescontosGerenciadorWeb() As DataTable
        Try
            Dim dtDescontosGerenciadorWeb As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            dtDescontosGerenciadorWeb = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_caddesconto WHERE " &
                                            "idloja='" & _idLoja & "' AND pendente_exportacao=1 order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")
            dtDescontosGerenciadorWeb.TableName = "gw_caddesconto"
            Return dtDescontosGerenciadorWeb
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns every soft-deleted group of the store with all columns and no ordering. It is the
    ''' full-row counterpart of CarregaListagemGruposDesconto(True).
    ''' </summary>
    Public Function CarregaDadosDeDescontosExcluidos() As DataTable
        Try
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_caddesconto WHERE " &
                                                "idloja='" & _idLoja & "' AND excluido=1", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Undeletes the group with the current id and the subgroups that are still deleted. It returns
    ''' True or throws.
    ''' </summary>
    Public Function RestaurarGrupoDeDesconto(Optional AlterarDescricao As Boolean = False) As Boolean
        Try
            Dim dtDesconto As New DataTable
            Dim descricaoGrupoDesconto As String = ""
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _idReferencia <= 0 Then
                Throw New Exception("Id de referência não informado!")
            End If
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter dados da loja selecionada!")
            End If

            dtDesconto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto WHERE id='" & _idReferencia & "' AND " &
                                                                  "idloja='" & _idLoja & "' AND excluido=1", TipoConexaoBancoDados.Local, "", "evrafen")
            ' A row exists only when the id belongs to this store and is currently deleted. An
            ' active or unknown id reaches the exception below.
            If dtDesconto.Rows.Count > 0 Then
                If AlterarDescricao = True Then
                    ' Appends the id to the description, giving a name distinct from an active
                    ' group with the same description. For example, "Natal" with id 27 becomes
                    ' "Natal27".
                    _descricaoGrupo = _descricaoGrupo & dtDesconto.Rows(0).Item("id")
                End If
                ' descricao is overwritten with _descricaoGrupo even when AlterarDescricao is
                ' False, so the field must already hold the name to keep.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto " &
                                                         "SET excluido=0," &
                                                         "codigo_operador='" & _codigoOperadorLogado & "'," &
                                                         "nome_operador='" & TextoSql(_nomeOperadorLogado) & "'," &
                                                         "data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                         "numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                         "descricao='" & TextoSql(_descricaoGrupo) & "' WHERE id='" & dtDesconto.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

                ' Restores only subgroups still marked deleted, including ones that were removed
                ' individually earlier. descricao_referencia is rewritten to match the group, so
                ' CarregaListaDeSubgruposDentroDoGrupoDesconto, which filters on it, finds them.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto_subgrupo " &
                                                        "SET excluido=0," &
                                                        "codigo_operador='" & _codigoOperadorLogado & "'," &
                                                        "nome_operador='" & TextoSql(_nomeOperadorLogado) & "'," &
                                                        "data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                        "numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                        "descricao_referencia='" & TextoSql(_descricaoGrupo) & "' WHERE id_referencia='" & dtDesconto.Rows(0).Item("id") & "' AND " &
                                                         "idloja='" & _idLoja & "' AND excluido=1", TipoConexaoBancoDados.Local, "", "evrafen")
                Return True
            Else
                Throw New Exception("Erro na tentativa de restaurar o desconto!" & vbCrLf & "Não foi possível obter o id do registro informado!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Creates or updates the active group with this exact description and returns its id.
    ''' </summary>
    Public Function GravarGrupoDeDesconto() As Integer
        Try
            Dim dtDadosDesconto As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _descricaoGrupo = "" Then
                Throw New Exception("Descrição do grupo de desconto não informada!")
            End If
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possivel obter dados da loja selecionada!")
            End If

            'obtem o id do registro ou inclui um novo registro
            dtDadosDesconto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto WHERE " &
                            "idloja='" & _idLoja & "' AND descricao='" & TextoSql(_descricaoGrupo) & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            ' When no active row exists, inserts a minimal row and selects again to read the id
            ' the database assigned. This keeps the update and the return below working for new
            ' groups too.
            If dtDadosDesconto.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_caddesconto(idloja,descricao)VALUES('" & _idLoja & "'," &
                                                        "'" & TextoSql(_descricaoGrupo) & "')", TipoConexaoBancoDados.Local, "", "evrafen")
                dtDadosDesconto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto WHERE " &
                            "idloja='" & _idLoja & "' AND descricao='" & TextoSql(_descricaoGrupo) & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto " &
                                                "SET numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                "codigo_operador='" & _codigoOperadorLogado & "'," &
                                                "nome_operador='" & TextoSql(_nomeOperadorLogado) & "'," &
                                                "data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                "todos='" & _aplicaTodos & "'," &
                                                "porcentagem='" & utilitarios.FormataMoedaMysql(_porcentagem, 2, True) & "'," &
                                                "pendente_exportacao=1 " &
                                                "WHERE id='" & dtDadosDesconto.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            ' _idReferencia is not changed here, so a caller must assign this value to
            ' IdReferencia before calling GravarSubgrupoDeDesconto.
            Return dtDadosDesconto.Rows(0).Item("id")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Creates or updates one active subgroup, keyed by store, group id and subgroup text, and
    ''' returns its id. It needs the operator fields set.
    ''' </summary>
    Public Function GravarSubgrupoDeDesconto() As Integer
        Try
            Dim dtDescontoSubGrupo As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _idReferencia <= 0 Then
                Throw New Exception("Id de referencia não informado!")
            End If
            If _descricaoGrupo = "" Then
                Throw New Exception("Descrição do grupo de desconto não informada!")
            End If
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If
            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operdaor logado não informado!")
            End If

            'verifica se o subgrupo já existe
            dtDescontoSubGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto_subgrupo WHERE " &
                                                                          "idloja='" & _idLoja & "' AND " &
                                                                          "id_referencia='" & _idReferencia & "' AND " &
                                                                          "subgrupo='" & TextoSql(_subGrupo) & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            ' Same insert-then-reselect pattern as in GravarGrupoDeDesconto, so an id is available
            ' for the update.
            If dtDescontoSubGrupo.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_caddesconto_subgrupo(idloja,id_referencia,subgrupo)VALUES" &
                                                         "('" & _idLoja & "','" & _idReferencia & "','" & TextoSql(_subGrupo) & "')", TipoConexaoBancoDados.Local, "", "evrafen")
                dtDescontoSubGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto_subgrupo " &
                                                                          "WHERE idloja='" & _idLoja & "' AND " &
                                                                          "id_referencia='" & _idReferencia & "' AND " &
                                                                          "subgrupo='" & TextoSql(_subGrupo) & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            End If
            ' InvariantCulture writes a dot as the decimal separator on any machine locale, so 7.5
            ' is written as "7.5" rather than "7,5". descricao_referencia copies the group
            ' description for description-based listings.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto_subgrupo SET numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                        "porcentagem='" & _porcentagem.ToString(System.Globalization.CultureInfo.InvariantCulture) & "'," &
                                                        "codigo_operador='" & _codigoOperadorLogado & "'," &
                                                        "nome_operador='" & TextoSql(_nomeOperadorLogado) & "'," &
                                                        "data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                        "descricao_referencia='" & TextoSql(_descricaoGrupo) & "'," &
                                                        "pendente_exportacao=1 " &
                                                        "WHERE id='" & dtDescontoSubGrupo.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            Return dtDescontoSubGrupo.Rows(0).Item("id")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Declares no return type, so it returns Object holding True on success and throws otherwise.
    ''' </summary>
    Public Function ExcluirSubgrupoDoDesconto()
        Try
            Dim dtSubGrupo As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _idReferencia <= 0 Then
                Throw New Exception("Id de referencia não informado!")
            End If
            If _subGrupo = "" Then
                Throw New Exception("Subgrupo não informado!")
            End If
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter dados da loja informada!")
            End If
            'Verifica se o subgrupo existe ou se já foi excluido
            dtSubGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto_subgrupo " &
                                "WHERE idloja='" & _idLoja & "' AND " &
                                "id_referencia='" & _idReferencia & "' AND " &
                                "subgrupo='" & TextoSql(_subGrupo) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            ' The lookup does not filter on excluido, so an already-deleted subgroup is also
            ' found, and its audit fields and export flag are written again. Only the first
            ' matching row is updated.
            If dtSubGrupo.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto_subgrupo SET excluido=1," &
                                                        "codigo_operador='" & _codigoOperadorLogado & "'," &
                                                        "nome_operador='" & TextoSql(_nomeOperadorLogado) & "'," &
                                                        "data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                        "numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                        "pendente_exportacao=1 WHERE id='" & dtSubGrupo.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                Return True
            Else
                Throw New Exception("Erro na tentativa de excluir o subgrupo do desconto! Não foi possível obtero id do registro.")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the group has no active subgroup rows left, for example after
    ''' ExcluirSubgrupoDoDesconto removed the last one.
    ''' </summary>
    Public Function VerificaGrupoDeDescontoVazio() As Boolean
        Try
            Dim dtDescontoSubgrupo As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _idReferencia <= 0 Then
                Throw New Exception("Id de referência não informado!")
            End If
            dtDescontoSubgrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto_subgrupo " &
                                                                          "WHERE idloja='" & _idLoja & "' AND " &
                                                                          "id_referencia='" & _idReferencia & "' AND " &
                                                                          "excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtDescontoSubgrupo.Rows.Count <= 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
