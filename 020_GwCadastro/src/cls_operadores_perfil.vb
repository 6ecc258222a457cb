' Manages named permission profiles for each store. A profile is a set of rows in gw_perfil_novo,
' one per right, each with view, save, edit and delete flags, plus linked companies in
' gw_perfil_empresas and linked stock sectors in gw_perfil_estoque. A caller fills the properties,
' chiefly IdLoja and NomePerfil, then calls a method that reads those private fields as its
' parameters; CarregaDadosGrid, PerfilEmBranco and GravarDados also write some fields back, so the
' object's state after a call is part of its result. CarregaDadosGrid builds the full list of
' rights from DescricaoPerfilEnum through PerfilEmBranco, with PularPermissao and the license
' deciding what is shown, and brings the stored rows in line with it through GravarDados. Edits
' and deletions mark rows with pendente_exportacao=1, which GerenciadorWebPerfisPendentes reads
' and GerenciadorWebPerfisEditaPendente clears.
Option Compare Text
Imports CytaRio
Imports GwOffice.EnumGw

Public Class cls_operadores_perfil
    ''' <summary>
    ''' Gateway for every query in this class, always called with the local connection type and the
    ''' same database name, and for MySQL date-time strings.
    ''' </summary>
    Private utilitarios As CytaRio.Funcoes = New Funcoes()
    ''' <summary>
    ''' License data read through Cliente(0) by PularPermissao, PerfilEmBranco, CarregaDadosGrid and
    ''' GravaEmpresasPerfil. Those reads need at least one client loaded, and CarregaDadosGrid makes
    ''' sure of that before building the list.
    ''' </summary>
    Private licenca As GwLicenca.Gw.Licenca = New GwLicenca.Gw.Licenca()
    Private _grupo As String
    Private _descricao As String
    Private _visualizar As Boolean
    Private _editar As Boolean
    Private _excluir As Boolean
    Private _gravar As Boolean
    ''' <summary>
    ''' The right being handled. PerfilEmBranco uses this field as its loop variable, so after that
    ''' call it holds the last enum value the loop parsed, not what the caller set.
    ''' </summary>
    Private _perfil As DescricaoPerfilEnum
    Private _nomePerfil As String
    ''' <summary>
    ''' Description text of the right, matched against descricao_perfil. ObterEnumPerfil converts it
    ''' back to the enum value saved in perfil_enum.
    ''' </summary>
    Private _perfilTexto As String
    ''' <summary>
    ''' Loaded from the first stored row by CarregaDadosGrid and written to perfil_master by
    ''' GravarDados(Boolean).
    ''' </summary>
    Private _perfilMaster As Boolean
    Private _idLoja As Integer
    Private _fantasiaLoja As String
    Private _razaoLoja As String
    Private _codigoOperador As Integer
    Private _nomeOperador As String
    ''' <summary>
    ''' Text dates read with CDate by PesquisaHistorico; an empty or Nothing value makes it throw
    ''' before any query runs.
    ''' </summary>
    Private _dataInicioHistorico As String
    Private _dataFinalHistorico As String

    ''' <summary>
    ''' These four hold what the current operator may do on the profile screen, and
    ''' AbreTelaOperadorPerfil and GravarDados(Boolean) check them. They are separate from
    ''' Visualizar, Gravar, Editar and Excluir, which are the flag values written into a profile
    ''' row.
    ''' </summary>
    Private _perfilVisualizar As Boolean
    Private _perfilGravar As Boolean
    Private _perfilExcluir As Boolean
    Private _perfilEditar As Boolean
    ''' <summary>
    ''' Id of the first matching row after GravarDados(Boolean) or ExcluirPerfil succeeds.
    ''' CarregaDadosGrid leaves it at the id of the last row it inserted, when it inserts any.
    ''' </summary>
    Private _idPerfilReferenteLog As Integer
    Private _usuarioMasterLogado As Boolean
    ''' <summary>
    ''' Companies to link to NomePerfil. On every save, GravaEmpresasPerfil appends an entry for the
    ''' configuring store to this same list, so a list reused across saves keeps growing.
    ''' </summary>
    Private _empresasPerfil As List(Of GwLicenca.cls_dados_gerais)
    ''' <summary>
    ''' Stock sectors to link to NomePerfil; only each sector's descricao is stored.
    ''' </summary>
    Private _estoquePerfil As List(Of GwOffice.Models.gw_setores_estoque)
    '****************Propriedades privadas
#Region "Propriedades"
    Public Property EstoquePerfil() As List(Of GwOffice.Models.gw_setores_estoque)
        Set(value As List(Of GwOffice.Models.gw_setores_estoque))
            _estoquePerfil = value
        End Set
        Get
            Return _estoquePerfil
        End Get
    End Property
    Public Property EmpresasPerfil() As List(Of GwLicenca.cls_dados_gerais)
        Set(value As List(Of GwLicenca.cls_dados_gerais))
            _empresasPerfil = value
        End Set
        Get
            Return _empresasPerfil
        End Get
    End Property
    Public Property UsuarioMasterlogado() As Boolean
        Set(value As Boolean)
            _usuarioMasterLogado = value
        End Set
        Get
            Return _usuarioMasterLogado
        End Get
    End Property
    Public Property IdPerfilReferenteLog() As Integer
        Set(value As Integer)
            _idPerfilReferenteLog = value
        End Set
        Get
            Return _idPerfilReferenteLog
        End Get
    End Property

    Public Property PerfilEditar() As Boolean
        Set(value As Boolean)
            _perfilEditar = value
        End Set
        Get
            Return _perfilEditar
        End Get
    End Property
    Public Property PerfilExcluir() As Boolean
        Set(value As Boolean)
            _perfilExcluir = value
        End Set
        Get
            Return _perfilExcluir
        End Get
    End Property
    Public Property PerfilGravar() As Boolean
        Set(value As Boolean)
            _perfilGravar = value
        End Set
        Get
            Return _perfilGravar
        End Get
    End Property
    Public Property PerfilVisualizar() As Boolean
        Set(value As Boolean)
            _perfilVisualizar = value
        End Set
        Get
            Return _perfilVisualizar
        End Get
    End Property

    Public Property NomePerfil() As String
        Set(value As String)
            _nomePerfil = value
        End Set
        Get
            Return _nomePerfil
        End Get
    End Property

    Public Property Perfil() As DescricaoPerfilEnum
        Set(value As DescricaoPerfilEnum)
            _perfil = value
        End Set
        Get
            Return _perfil
        End Get
    End Property

    Public Property Excluir() As Boolean
        Set(value As Boolean)
            _excluir = value
        End Set
        Get
            Return _excluir
        End Get
    End Property

    Public Property Editar() As Boolean
        Set(value As Boolean)
            _editar = value
        End Set
        Get
            Return _editar
        End Get
    End Property

    Public Property Visualizar() As Boolean
        Set(value As Boolean)
            _visualizar = value
        End Set
        Get
            Return _visualizar
        End Get
    End Property

    Public Property Grupo() As String
        Set(value As String)
            _grupo = value
        End Set
        Get
            Return _grupo
        End Get
    End Property

    Public Property Gravar() As Boolean
        Set(value As Boolean)
            _gravar = value
        End Set
        Get
            Return _gravar
        End Get
    End Property

    ''' <summary>
    ''' Decides, through ObterEnumPerfil, the enum name that GravarDados(Boolean) stores in
    ''' perfil_enum.
    ''' </summary>
    Public Property PerfilTexto() As String
        Set(value As String)
            _perfilTexto = value
        End Set
        Get
            Return _perfilTexto
        End Get
    End Property

    Public Property PerfilMaster() As Boolean
        Set(value As Boolean)
            _perfilMaster = value
        End Set
        Get
            Return _perfilMaster
        End Get
    End Property

    Public Property IdLoja() As Integer
        Set(value As Integer)
            _idLoja = value
        End Set
        Get
            Return _idLoja
        End Get
    End Property

    Public Property FantasiaLoja() As String
        Set(value As String)
            _fantasiaLoja = value
        End Set
        Get
            Return _fantasiaLoja
        End Get
    End Property

    Public Property RazaoLoja() As String
        Set(value As String)
            _razaoLoja = value
        End Set
        Get
            Return _razaoLoja
        End Get
    End Property
    Public Property CodigoOperador() As Integer
        Set(value As Integer)
            _codigoOperador = value
        End Set
        Get
            Return _codigoOperador
        End Get
    End Property

    Public Property NomeOperador() As String
        Set(value As String)
            _nomeOperador = value
        End Set
        Get
            Return _nomeOperador
        End Get
    End Property

    Public Property DataFinalHistorico() As String
        Set(value As String)
            _dataFinalHistorico = value
        End Set
        Get
            Return _dataFinalHistorico
        End Get
    End Property
    Public Property DataInicioHistorico() As String
        Set(value As String)
            _dataInicioHistorico = value
        End Set
        Get
            Return _dataInicioHistorico
        End Get
    End Property
#End Region
#Region "Métodos"
    ''' <summary>
    ''' Opens the profile form modally after copying the operator, the store id and the screen
    ''' rights into it. The form is kept in form_operadores_perfil and created only when that is
    ''' Nothing, so later calls reuse the same instance. The rights check comes after the form is
    ''' created, so a denied call still leaves an instance behind.
    ''' </summary>
    Public Sub AbreTelaOperadorPerfil()
        Try
            If IsNothing(form_operadores_perfil) Then
                form_operadores_perfil = New frm_operadores_perfil
            End If
            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If
            form_operadores_perfil.cadastro.Operadores.CodigoOperador = _codigoOperador
            form_operadores_perfil.cadastro.Operadores.Nome = _nomeOperador
            ' Nome and NomeCompleto both get the same value, since this class keeps only one
            ' operator name.
            form_operadores_perfil.cadastro.Operadores.NomeCompleto = _nomeOperador
            form_operadores_perfil.cadastro.Operadores.Perfil = _perfil
            form_operadores_perfil.cadastro.Operadores.UsuarioMasterAtivo = _usuarioMasterLogado
            form_operadores_perfil.idLojaCadastro = _idLoja
            form_operadores_perfil.PerfilGravar = _perfilGravar
            form_operadores_perfil.PerfilEditar = _perfilEditar
            form_operadores_perfil.PerfilExcluir = _perfilExcluir
            ' ShowDialog blocks until the form closes, so this method returns only after the user
            ' leaves the screen.
            form_operadores_perfil.ShowDialog()
        Catch ex As Exception
            ' Every error, including the access denial above, reaches the caller as a new plain
            ' Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves one right row of profile NomePerfil for store IdLoja. A row is identified by four
    ''' values, name, group, description and store, among rows not deleted. With editar True it
    ''' updates that row, which must already exist; otherwise it inserts a new row and reads it
    ''' back. In both paths the id of the first matching row ends up in IdPerfilReferenteLog, and
    ''' the row's flags come from Visualizar, Gravar, Editar and Excluir.
    ''' </summary>
    Public Sub GravarDados(Optional editar As Boolean = False)
        Dim query As String
        Dim dtrConsulta As DataTable
        Try
            ' With VB string equality a Nothing field also equals "", so an unset name, profile,
            ' group or description fails these checks.
            If _nomeOperador = "" Then
                Throw New Exception("Nome do operador não informado!")
            End If
            ' Zero and negative ids are refused. The id goes into the SQL quoted, for example
            ' idloja='5'.
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If _nomePerfil = "" Then
                Throw New Exception("Perfil não informado!")
            End If
            If _grupo = "" Then
                Throw New Exception("Grupo da permissão não informado!")
            End If
            If _perfilTexto = "" Then
                Throw New Exception("Descrição da permissão não informada!")
            End If
            ' This lookup runs before the branch. The edit path uses it to require an existing
            ' row, and the insert path overwrites it with the read-back below.
            query = "SELECT id,nome_perfil FROM gw_perfil_novo WHERE nome_perfil='" & TextoSql(_nomePerfil) & "'AND grupo_perfil='" & TextoSql(_grupo) & "' AND descricao_perfil='" & TextoSql(_perfilTexto) & "' AND idloja='" & _idLoja & "' AND registro_excluido=0"
            dtrConsulta = utilitarios.RealizaConecaoMysqlDataTable(query, TipoConexaoBancoDados.Local, "", "evrafen")
            If editar = True Then
                ' Each path first checks the operator's own right. CarregaDadosGrid sets
                ' PerfilGravar to True around its calls, so its inserts pass the check below.
                If _perfilEditar = False Then
                    Throw New Exception("Você não possui permissão para Editar este formulário!")
                End If
                ' Edit requires the row found above. The update repeats the same four-value WHERE,
                ' so it changes every matching active row if there are several.
                If dtrConsulta.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível editar perfil!" & vbNewLine & "Perfil não cadastrado!")
                End If
                '********************************************************Edição no banco de dados*************************************************************
                query = "UPDATE gw_perfil_novo Set idloja='" & _idLoja & "',fantasia='" & TextoSql(_fantasiaLoja) & "',razao='" & TextoSql(_razaoLoja) & "',descricao_perfil='" & TextoSql(_perfilTexto) & "',grupo_perfil='" & TextoSql(_grupo) & "',nome_perfil='" & TextoSql(Strings.UCase(_nomePerfil)) & "',visualizar='" & IIf(_visualizar = True, 1, 0) & "',gravar='" & IIf(_gravar = True, 1, 0) & "',editar='" & IIf(_editar = True, 1, 0) & "',excluir='" & IIf(_excluir = True, 1, 0) & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & TextoSql(_nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',registro_excluido=0,perfil_master='" & IIf(_perfilMaster = True, 1, 0) & "',perfil_enum='" & TextoSql(Me.ObterEnumPerfil.ToString) & "',pendente_exportacao=1 WHERE nome_perfil='" & TextoSql(_nomePerfil) & "'AND grupo_perfil='" & TextoSql(_grupo) & "' AND descricao_perfil='" & TextoSql(_perfilTexto) & "' AND idloja='" & _idLoja & "' AND registro_excluido=0"
                ' The update stamps the operator, the current time and pendente_exportacao=1 so
                ' GerenciadorWebPerfisPendentes picks the change up. nome_perfil is written in
                ' upper case while the WHERE uses the name as given, and each Boolean is written
                ' as '1' or '0' through IIf.
                utilitarios.RealizaConecaoMysqlDataTable(query, TipoConexaoBancoDados.Local, "", "evrafen")
            Else
                If _perfilGravar = False Then
                    Throw New Exception("Você não possui permissão para Gravar este formulário!")
                End If
                ''**************************************Grava tabela GW_PERFIL_NOVO******************************************
                query = "INSERT INTO gw_perfil_novo(idloja,fantasia,razao,descricao_perfil,grupo_perfil,nome_perfil,visualizar,gravar,Editar,excluir,codigo_operador,
                                                           nome_operador, datahora,registro_excluido,perfil_master,perfil_enum)Values('" & _idLoja & "','" & TextoSql(_fantasiaLoja) & "','" & TextoSql(_razaoLoja) & "','" & TextoSql(_perfilTexto) & "','" & TextoSql(_grupo) & "','" & TextoSql(Strings.UCase(_nomePerfil)) & "','" & IIf(_visualizar = True, 1, 0) & "','" & IIf(_gravar = True, 1, 0) & "','" & IIf(_editar = True, 1, 0) & "','" & IIf(_excluir = True, 1, 0) & "','" & _codigoOperador & "','" & TextoSql(_nomeOperador) & "','" & utilitarios.ObterDataHoraPadraoMysql() & "',0,'" & IIf(_perfilMaster = True, 1, 0) & "','" & TextoSql(Me.ObterEnumPerfil.ToString) & "')"
                ' The insert column list has no pendente_exportacao, so a new row does not set the
                ' export flag itself; nome_perfil is stored in upper case here as well.
                utilitarios.RealizaConecaoMysqlDataTable(query, TipoConexaoBancoDados.Local, "", "evrafen")
                ' The row just inserted is read back with the same four-value filter to get its
                ' id. If several rows match, Rows(0) is whichever comes first in the result.
                dtrConsulta = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,nome_perfil FROM gw_perfil_novo WHERE nome_perfil='" & TextoSql(_nomePerfil) & "'AND grupo_perfil='" & TextoSql(_grupo) & "' AND descricao_perfil='" & TextoSql(_perfilTexto) & "' AND idloja='" & _idLoja & "' AND registro_excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            End If
            ' Only the insert path can get here with no rows, since the edit path already threw
            ' when its lookup was empty.
            If dtrConsulta.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível gravar ou editar registro!")
            End If
            _idPerfilReferenteLog = dtrConsulta.Rows(0)("id")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves a batch of right rows built by the caller, then replaces the company and stock links
    ''' of NomePerfil. Each item is matched to a stored row by perfil_enum, nome_perfil and idloja;
    ''' a match gets an UPDATE of its flags and operator, and the rest join one multi-row INSERT.
    ''' The links are then rewritten using this object's IdLoja and NomePerfil, not the items'
    ''' values, so those fields must name the same profile.
    ''' </summary>
    Public Sub GravarDados(Permissoes As List(Of GwOffice.Models.gw_perfil_novo))

        Try

            ' The text keeps ending in "VALUES(" until the first new row is added. That ending is
            ' the marker for both the separator below and the final empty check.
            Dim sqlInsert As String = "INSERT INTO evrafen.gw_perfil_novo(idloja,fantasia,razao,descricao_perfil,grupo_perfil,nome_perfil,visualizar,gravar,editar,excluir,codigo_operador,nome_operador,datahora,perfil_master,perfil_enum)VALUES("
            Dim sqlUpdate As String = ""
            Dim sql As String = ""

            For Each perfil As GwOffice.Models.gw_perfil_novo In Permissoes

                ''Verifica se o registro já existe pra evitar duplicidade
                Dim dtbConsulta As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM evrafen.gw_perfil_novo WHERE registro_excluido=0 AND " &
                                                                             String.Format("perfil_enum='{0}' AND nome_perfil='{1}' AND ", TextoSql(perfil.perfil_enum), TextoSql(perfil.nome_perfil)) &
                                                                             String.Format("idloja={0} LIMIT 0,01;", perfil.idloja), TipoConexaoBancoDados.Local, "", "evrafen")
                ' The lookup only sees rows already stored, so two items with the same key in one
                ' list both miss it and are both inserted. LIMIT 0,01 keeps one id, and the update
                ' targets only that id.
                If dtbConsulta.Rows.Count > 0 Then  ''registro já existe.
                    ' Each update ends in its own semicolon, so updates pile up as a chain of
                    ' statements. datahora uses the server's now() here, unlike
                    ' GravarDados(Boolean), which sends a time string.
                    sqlUpdate &= String.Format("UPDATE evrafen.gw_perfil_novo SET visualizar={0},gravar={1},editar={2},excluir={3},", perfil.visualizar, perfil.gravar, perfil.editar, perfil.excluir) &
                                 String.Format("codigo_operador={0},nome_operador='{1}',datahora=now(),", perfil.codigo_operador, TextoSql(perfil.nome_operador)) &
                                 String.Format("perfil_master={0},pendente_exportacao=1 WHERE id={1};", perfil.perfil_master, dtbConsulta.Rows(0)("id"))
                Else
                    ' Adds the separator before every row but the first. Example: the first new
                    ' row turns the text into VALUES(1,...) and the second appends ,(2,...),
                    ' giving VALUES(1,...),(2,...).
                    If Not sqlInsert.EndsWith("VALUES(") Then sqlInsert &= ",("
                    sqlInsert &= String.Format("{0},'{1}','{2}','{3}','{4}',", perfil.idloja, TextoSql(perfil.fantasia), TextoSql(perfil.razao), TextoSql(perfil.descricao_perfil), TextoSql(perfil.grupo_perfil)) &
                                 String.Format("'{0}',{1},{2},{3},{4},{5},", TextoSql(perfil.nome_perfil), perfil.visualizar, perfil.gravar, perfil.editar, perfil.excluir, perfil.codigo_operador) &
                                 String.Format("'{0}',now(),{1},'{2}')", TextoSql(perfil.nome_operador), perfil.perfil_master, TextoSql(perfil.perfil_enum))
                End If

            Next

            ' With no new rows the INSERT text is dropped entirely; otherwise it gets the
            ' semicolon that separates it from the updates.
            If sqlInsert.EndsWith("VALUES(") Then
                sqlInsert = ""
            Else
                sqlInsert &= ";"
            End If

            ' Inserts come first and all statements go to the server in a single call.
            sql = sqlInsert & sqlUpdate


            ' sql is empty only when the list was empty. An empty list skips the batch but still
            ' clears the links below.
            If sql <> "" Then
                utilitarios.RealizaConecaoMysqlDataTable(sql, TipoConexaoBancoDados.Local, "", "evrafen")
            End If
            ' These soft deletes run on every call and clear every active link of the profile for
            ' this store. The two tables use different store columns: idloja_config for companies
            ' and idloja for stock.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_perfil_empresas set excluido=1,datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & TextoSql(_nomeOperador) & "' where excluido=0 and idloja_config='" & _idLoja & "' and perfil='" & TextoSql(_nomePerfil) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_perfil_estoque set excluido=1,datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & TextoSql(_nomeOperador) & "' where excluido=0 and idloja='" & _idLoja & "' and perfil='" & TextoSql(_nomePerfil) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            ' Runs after the soft deletes, so GravaEmpresasPerfil finds no active link and inserts
            ' a fresh one for each company, and the lookups in GravaEstoquePerfil find the rows
            ' just inserted.
            GravaEmpresasPerfil()
            GravaEstoquePerfil()
        Catch ex As Exception

            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Writes one stock link per entry of EstoquePerfil for NomePerfil and IdLoja: it inserts the
    ''' link, reads back its id, then stamps the operator, time and sector text on that id. Each
    ''' entry is inserted without an existence check. A Nothing or empty list, or an empty
    ''' NomePerfil, writes nothing, which after GravarDados(List) leaves the profile with no active
    ''' stock links.
    ''' </summary>
    Private Sub GravaEstoquePerfil()
        Try
            If Not IsNothing(_estoquePerfil) Then
                If _estoquePerfil.Count > 0 And Not String.IsNullOrEmpty(_nomePerfil) Then
                    For Each estoque As GwOffice.Models.gw_setores_estoque In _estoquePerfil
                        utilitarios.RealizaConecaoMysqlDataTable("insert into gw_perfil_estoque (idloja,perfil,estoque) values " &
                                                                 "('" & _idLoja & "','" & TextoSql(_nomePerfil) & "','" & TextoSql(estoque.descricao) & "')", TipoConexaoBancoDados.Local, "", "evrafen")
                        ' If two entries share a descricao, this lookup returns the same first
                        ' active row for both, so the stamp lands on that row twice.
                        Dim dtbConsulta As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_perfil_estoque where excluido=0 and idloja='" & _idLoja & "' and perfil='" & TextoSql(_nomePerfil) & "' and estoque='" & TextoSql(estoque.descricao) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                        If dtbConsulta.Rows.Count <= 0 Then
                            Throw New Exception("Não foi possível gravar as lojas!")
                        End If
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_perfil_estoque set datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & TextoSql(_nomeOperador) & "',estoque='" & TextoSql(estoque.descricao) & "' where id='" & dtbConsulta.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                    Next
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Links NomePerfil to each company in EmpresasPerfil, keyed by the company's store id, the
    ''' profile name and IdLoja as the configuring store. Before the loop it calls
    ''' AlteraDadosEmpresa with IdLoja and appends an entry carrying licenca.Cliente(0)'s fiscal
    ''' data, so that company is linked too; the append changes the caller's list. A link is
    ''' inserted only when no active one exists, and then fantasia, razao, operator and time are
    ''' stamped on the found or new id.
    ''' </summary>
    Private Sub GravaEmpresasPerfil()
        Try
            If Not IsNothing(_empresasPerfil) Then
                If _empresasPerfil.Count > 0 And Not String.IsNullOrEmpty(_nomePerfil) Then
                    licenca.AlteraDadosEmpresa(IdLoja)
                    _empresasPerfil.Add(New GwLicenca.cls_dados_gerais With {
                                        .DadosFiscais = licenca.Cliente.Item(0).DadosFiscais
                                        })

                    For Each empresa As GwLicenca.cls_dados_gerais In _empresasPerfil
                        Dim dtbConsulta As DataTable
                        dtbConsulta = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_perfil_empresas where excluido=0 and idloja='" & TextoSql(empresa.DadosFiscais.IdLoja) & "' and perfil='" & TextoSql(_nomePerfil) & "' and idloja_config='" & _idLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                        ' With no active link it inserts one and reads it back. If the insert left
                        ' nothing to find, Count stays at zero and the check below throws.
                        If dtbConsulta.Rows.Count = 0 Then
                            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_perfil_empresas (idloja,perfil,idloja_config) values " &
                                                                     "('" & TextoSql(empresa.DadosFiscais.IdLoja) & "','" & TextoSql(_nomePerfil) & "','" & _idLoja & "')", TipoConexaoBancoDados.Local, "", "evrafen")
                            dtbConsulta = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_perfil_empresas where excluido=0 and idloja='" & TextoSql(empresa.DadosFiscais.IdLoja) & "' and perfil='" & TextoSql(_nomePerfil) & "' and idloja_config='" & _idLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                        End If
                        If dtbConsulta.Rows.Count <= 0 Then
                            Throw New Exception("Não foi possível gravar as lojas!")
                        End If
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_perfil_empresas set datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & TextoSql(_nomeOperador) & "',fantasia='" & TextoSql(empresa.DadosFiscais.Fantasia) & "',razao='" & TextoSql(empresa.DadosFiscais.RazaoSocial) & "',idloja_config='" & _idLoja & "' where id='" & dtbConsulta.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                    Next
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Active stock links of NomePerfil in IdLoja. GetSetoresEstoque below lists all active sectors
    ''' of the store, sorted by description.
    ''' </summary>
    Public Function GetEstoquesSelecionados() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_perfil_estoque where excluido=0 and idloja='" & _idLoja & "' and perfil='" & TextoSql(_nomePerfil) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function GetSetoresEstoque() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_setores_estoque where excluido=0 and idloja='" & _idLoja & "' order by descricao asc", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists each profile of IdLoja with the users who have it: one row per profile and user, or a
    ''' single row with SEM USO for a profile no active user has. Example: profile A with two users
    ''' and profile B with none give three rows, two for A and one for B.
    ''' </summary>
    Public Function CarregaListagemPerfilComUsuariosEmUso() As DataTable
        Try
            Dim dtbPerfil As New DataTable
            Dim dtbUsuario As New DataTable
            Dim dtbRetorno As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da empresa inválida!")
            End If
            dtbRetorno.Columns.Add("nome_perfil", GetType(String))
            dtbRetorno.Columns.Add("nome_operador", GetType(String))
            ' Typed as DateTime, so each datahora from the profile query must convert to DateTime
            ' when the row is added.
            dtbRetorno.Columns.Add("datahora", GetType(DateTime))
            dtbRetorno.Columns.Add("nome_operador_uso", GetType(String))
            ' Grouped by name, so each profile appears once however many right rows it has.
            dtbPerfil = utilitarios.RealizaConecaoMysqlDataTable("select nome_perfil,datahora,nome_operador from gw_perfil_novo where registro_excluido=0 And idloja='" & _idLoja & "' group by nome_perfil order by nome_perfil asc", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtbPerfil.Rows.Count > 0 Then
                For c As Integer = 0 To dtbPerfil.Rows.Count - 1
                    ' Users are queried once per profile, matched by the profile name in
                    ' gw_usuarios.perfil.
                    dtbUsuario = utilitarios.RealizaConecaoMysqlDataTable("select nome,sobrenome from gw_usuarios where excluido=0 and idloja='" & _idLoja & "' and perfil='" & TextoSql(dtbPerfil.Rows(c)("nome_perfil")) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                    If dtbUsuario.Rows.Count > 0 Then
                        For u As Integer = 0 To dtbUsuario.Rows.Count - 1
                            ' The user column joins first name and surname with a single space.
                            dtbRetorno.Rows.Add(dtbPerfil.Rows(c)("nome_perfil"), dtbPerfil.Rows(c)("nome_operador"), dtbPerfil.Rows(c)("datahora"), dtbUsuario.Rows(u)("nome") & " " & dtbUsuario.Rows(u)("sobrenome"))
                        Next
                    Else
                        dtbRetorno.Rows.Add(dtbPerfil.Rows(c)("nome_perfil"), dtbPerfil.Rows(c)("nome_operador"), dtbPerfil.Rows(c)("datahora"), "SEM USO")
                    End If
                Next
            End If
            Return dtbRetorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Distinct profile names of the store, sorted, in one column, nome_perfil.
    ''' </summary>
    Public Function PreencheComboPerfil() As DataTable
        Try
            Dim query As String
            Dim dtbretorno As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado!")
            End If
            query = "SELECT nome_perfil FROM gw_perfil_novo WHERE idloja='" & _idLoja & "' AND registro_excluido=0 group by nome_perfil order by nome_perfil asc"
            dtbretorno = utilitarios.RealizaConecaoMysqlDataTable(query, TipoConexaoBancoDados.Local, "", "evrafen")
            Return dtbretorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True for rights that PerfilEmBranco must leave out when the license's first client
    ''' is not RevendaMaster; when it is RevendaMaster, every value returns False. The comparison is
    ''' by enum value, so any other name sharing a listed value is skipped as well. Reading
    ''' Cliente(0) throws if no client is loaded, so callers load the license first.
    ''' </summary>
    Public Function PularPermissao(permissao As DescricaoPerfilEnum) As Boolean
        Try
            If Not licenca.Cliente(0).DadosFiscais.RevendaMaster Then
                If permissao = DescricaoPerfilEnum.CADASTRO_REVENDAS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EMPRESA_TABELA_PRECO Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EMPRESA_TABELA_DE_DESCONTO Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EMPRESA_TEMPLATES_INTEGRACAO Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EMPRESA_EMAIL_INTEGRACAO Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EMPRESA_EMAIL_TEMPLATES_INTEGRACAO Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.GRADE_INTERNACIONAL Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.CLASSIFICACAOFISCAL Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.OUTROS_TIPOS_DE_PIS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.OUTROS_TIPOS_DE_COFINS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EMPRESA_CREDITO_TRIBUTARIO Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.MOVIMENTACAO_DE_COMPRAS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.ESTOQUE_ENTRADA_DE_MERCADORIAS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.ESTOQUE_SALDO_DE_PRODUTOS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.CAIXA_LANCAMENTOS_MOVIMENTACOES Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.CAIXA_LANCAMENTOS_SANGRIAS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.CAIXA_LANCAMENTOS_SUPRIMENTOS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EMPRESA_BAIRROS Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EMPRESA_CIDADES Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.CAIXA_CONTROLE_OPERADORAS_CARTAO Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.SALVAR_ARQUIVO_DIGITAL Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.VISUALIZAR_ARQUIVO_DIGITAL Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.EXCLUIR_ARQUIVO_DIGITAL Then
                    Return True
                End If
                If permissao = DescricaoPerfilEnum.IMPRIMIR_ARQUIVO_DIGITAL Then
                    Return True
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Gives a preset group for a few rights. PerfilEmBranco uses it as the starting group, which
    ''' later name tests may override.
    ''' </summary>
    Private Function TrocaDeGrupoPerfil() As String
        Try
            If _perfil = DescricaoPerfilEnum.VENDAS_SNGPC Then
                Return "Vendas"
            End If
            If _perfil = DescricaoPerfilEnum.VENDAS_TABELA_DE_PRECO Then
                ''mudar grupo senão não será exibido tabela de preço
                Return "Vendas"
            End If
            ''GW_TABELA_DE_LOCALIDADES
            If _perfil = DescricaoPerfilEnum.GW_TABELA_DE_LOCALIDADES Then
                ' This preset is the only thing that puts GW_TABELA_DE_LOCALIDADES in the Gw group
                ' when the GW_ test in PerfilEmBranco does not fire because RevendaAtiva is False.
                Return "Gw"
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Builds the template of all rights: one row per enum value that passes the filters, with its
    ''' description, its group and four flags at 0. Each value starts from TrocaDeGrupoPerfil's
    ''' preset and then runs through the name tests in order; each matching test overwrites the
    ''' group, so the last match wins. Example: a name containing RELATORIO_REL_VENDAS_ first
    ''' matches VENDAS_ and becomes Vendas, then matches RELATORIO_REL_VENDAS and ends as Relatórios
    ''' de Vendas.
    ''' </summary>
    Public Function PerfilEmBranco() As DataTable
        Dim perfilBruto As String()
        Dim grupoPerfilTexto As String
        Dim nomePerfilTexto As String
        Dim dtbPerfil As New DataTable
        Try
            grupoPerfilTexto = ""
            nomePerfilTexto = ""
            perfilBruto = System.Enum.GetNames(GetType(DescricaoPerfilEnum))
            dtbPerfil.Columns.Add("descricao_perfil", GetType(String))
            dtbPerfil.Columns.Add("grupo_perfil", GetType(String))
            dtbPerfil.Columns.Add("visualizar", GetType(Integer))
            dtbPerfil.Columns.Add("gravar", GetType(Integer))
            dtbPerfil.Columns.Add("editar", GetType(Integer))
            dtbPerfil.Columns.Add("excluir", GetType(Integer))
            For Each x In perfilBruto
                If Not System.Enum.TryParse(x, _perfil) Then
                    Continue For
                End If
                ' Names that share a value are one sector: it is listed once, under the name the value gives.
                If x <> _perfil.ToString() Then Continue For
                ' Values rejected by PularPermissao are dropped before any group is worked out.
                If PularPermissao(_perfil) = True Then
                    Continue For
                End If
                ' TrocaDeGrupoPerfil returns Nothing for most values, which is why the fallback
                ' below tests IsNullOrEmpty. Its preset matters where no later test overrides it:
                ' GW_TABELA_DE_LOCALIDADES keeps "Cydarel" even when the GW_ test below is
                ' skipped because RevendaAtiva is False.
                grupoPerfilTexto = TrocaDeGrupoPerfil()
                ''buscando pela descrição do nome do perfil para ver se é backoffice
                If InStr(_perfil.ToString, "BACK_OFFICE", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Back-Office"
                End If
                If InStr(_perfil.ToString, "CADASTRO_", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Cadastros"
                End If
                If InStr(_perfil.ToString, "CONFIGURACOES_", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Configurações"
                End If
                If InStr(_perfil.ToString, "VENDAS_", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Vendas"
                End If
                If InStr(_perfil.ToString, "FINANCEIRO_", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Financeiro"
                End If
                ' Tests with an empty body, like this one, leave the group as it was, so such
                ' names keep the preset or fall back to Outros.
                If InStr(_perfil.ToString, "ASSITENCIA_", CompareMethod.Text) > 0 Then
                End If
                If InStr(_perfil.ToString, "ESTOQUE_", CompareMethod.Text) > 0 Then
                End If
                If InStr(_perfil.ToString, "BILHETEIRO_", CompareMethod.Text) > 0 Then
                    If licenca Is Nothing Then
                        licenca = New GwLicenca.Gw.Licenca
                    End If
                    ' The license is reloaded for every BILHETEIRO_ name. Without the Bilheteiro
                    ' module the name keeps its earlier group, and with no earlier group it lands
                    ' in Outros.
                    licenca.ObterDadosLicenca()
                    ''Se licença tiver módulo bilheteira ativado, então mostrar esse grupo
                    If licenca.Cliente(0).Modulos.Bilheteiro Then
                        grupoPerfilTexto = "Bilheteiro"
                    End If
                End If
                If InStr(_perfil.ToString, "IMPOSTO_", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Impostos"
                End If
                If InStr(_perfil.ToString, "ARQUIVO_DIGITAL", CompareMethod.Text) > 0 Then
                End If
                If InStr(_perfil.ToString, "PORTARIA_", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Portaria"
                End If
                If InStr(_perfil.ToString, "NFE_", CompareMethod.Text) > 0 Then
                End If
                ' GW_ names join Gw only when RevendaAtiva is set; otherwise they keep the preset
                ' or fall back to Outros.
                If InStr(_perfil.ToString, "GW_", CompareMethod.Text) > 0 Then
                    If licenca.Cliente(0).DadosFiscais.RevendaAtiva Then
                        grupoPerfilTexto = "Gw"
                    End If
                End If
                If InStr(_perfil.ToString, "DOCUMENTO_", CompareMethod.Text) > 0 Then
                End If
                If InStr(_perfil.ToString, "ORCAMENTO_", CompareMethod.Text) > 0 Then
                End If
                If InStr(_perfil.ToString, "COMPARAS_", CompareMethod.Text) > 0 Then
                End If
                If InStr(_perfil.ToString, "INFORMACOES_", CompareMethod.Text) > 0 Then
                End If
                If InStr(_perfil.ToString, "RELATORIO_REL_VENDAS", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Relatórios de Vendas"
                End If
                If InStr(_perfil.ToString, "RELATORIO_REL_CADASTROS", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Relatório de Cadastros"
                End If
                If InStr(_perfil.ToString, "RELATORIO_REL_FINANCEIRO", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Relatório de Financeiro"
                End If
                If InStr(_perfil.ToString, "RELATORIO_REL_ESTOQUE", CompareMethod.Text) > 0 Then
                    grupoPerfilTexto = "Relatório de Estoque"
                End If
                If InStr(_perfil.ToString, "RELATORIO_REL_NFE", CompareMethod.Text) > 0 Then
                End If
                If InStr(_perfil.ToString, "RELATORIO_REL_COMPRAS", CompareMethod.Text) > 0 Then
                End If
                ''Caso o grupo não tenha sido definido, então o perfil é de outros
                If String.IsNullOrEmpty(grupoPerfilTexto) Then
                    grupoPerfilTexto = "Outros"
                End If
                ''se o perfil for vazio, então não irá inserir na tabela.
                If grupoPerfilTexto <> "" Then
                    ' The fallback above always sets a group, so the description decides: when
                    ' ObterNomePerfil returns an empty string, the value is not listed.
                    nomePerfilTexto = ObterNomePerfil()
                    If nomePerfilTexto <> "" Then
                        ' Values that name one right (a screen's number beside its report value, the members that guard it on
                        ' several screens) share its text: it is listed once, under the first.
                        If dtbPerfil.Select("descricao_perfil='" & nomePerfilTexto & "'").Length > 0 Then Continue For
                        dtbPerfil.Rows.Add(ObterNomePerfil(), grupoPerfilTexto, 0, 0, 0, 0)
                    End If
                End If
                ' Reset so each value starts clean; TrocaDeGrupoPerfil also overwrites it at the
                ' top of the loop.
                grupoPerfilTexto = ""
            Next
            Return dtbPerfil
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Description text of the current Perfil, looked up through utilitarios. PerfilEmBranco uses
    ''' it as each row's descricao_perfil, the text that gw_perfil_novo rows are matched by.
    ''' </summary>
    Public Function ObterNomePerfil() As String
        Try
            Return utilitarios.GetDescricaoEnum(_perfil)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reverse of ObterNomePerfil: maps PerfilTexto back to its enum value, whose name
    ''' GravarDados(Boolean) stores in perfil_enum.
    ''' </summary>
    Public Function ObterEnumPerfil() As DescricaoPerfilEnum
        Try
            Return utilitarios.GetEnumPelaDescricao(Of DescricaoPerfilEnum)(Me._perfilTexto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Clears the export flag on every pending row of IdLoja at once, not only on rows already
    ''' read, so it belongs after the rows from GerenciadorWebPerfisPendentes have been handled. It
    ''' returns True on success and reports failures as exceptions.
    ''' </summary>
    Public Function GerenciadorWebPerfisEditaPendente() As Boolean
        Try
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado!")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("update gw_perfil_novo set pendente_exportacao=0 where pendente_exportacao=1 and idloja='" & _idLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rows of IdLoja waiting for export, oldest id first. Updates and ExcluirPerfil set the flag;
    ''' the insert in GravarDados(Boolean) does not set it itself.
    ''' </summary>
    Public Function GerenciadorWebPerfisPendentes() As DataTable
        Try
            Dim dtbRetorno As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado!")
            End If
            dtbRetorno = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_perfil_novo where pendente_exportacao=1 and idloja='" & _idLoja & "' order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")
            ' The returned table is named after its source table, whatever name the helper gave
            ' it.
            dtbRetorno.TableName = "gw_perfil_novo"
            Return dtbRetorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Escapes text for a single-quoted MySQL literal by doubling backslashes and apostrophes, so
    ''' a'b\c becomes a''b\\c. Nothing and DBNull give an empty string, so a missing value is
    ''' written as ''.
    ''' </summary>
    Private Shared Function TextoSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return valor.ToString().Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Removes every grid row with the given description. Select returns an array, so removing rows
    ''' while looping over it does not disturb the loop. Only the in-memory table changes.
    ''' </summary>
    Private Sub RemoverPermissaoDaListagem(dtPerfil As DataTable, descricaoPerfil As String)
        Try
            Dim dr As DataRow() = dtPerfil.Select("descricao_perfil='" & descricaoPerfil & "'")
            If dr.Length > 0 Then
                For Each r As DataRow In dr
                    dtPerfil.Rows.Remove(r)
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns the grid for profile NomePerfil in IdLoja and brings the stored rows in line with
    ''' the current rights list. Each right in the template but not stored, matched by description
    ''' and group, is inserted through GravarDados and added to the table. Each stored row whose
    ''' pair is not in the template is deleted from the database for good. Besides the rows it
    ''' returns, the call can change Perfil, PerfilTexto, Grupo, PerfilMaster and
    ''' IdPerfilReferenteLog.
    ''' </summary>
    Public Function CarregaDadosGrid() As DataTable
        Try
            Dim novoPerfil, perfilExistente As DataTable
            Dim existeRegistro As DataRow
            Dim editaPerfil As Boolean
            Dim perfilGravaTemp As Boolean
            Dim dtbRemover As List(Of DataRow)
            Dim rowPerfilExistente As DataRow
            Dim rowPerfilExcluir As DataRow
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado!")
            End If
            novoPerfil = New DataTable
            perfilExistente = New DataTable
            existeRegistro = Nothing
            editaPerfil = False
            ' Saved because the insert loop forces PerfilGravar to True; the Finally below
            ' restores this value after each insert, whether or not it fails.
            perfilGravaTemp = _perfilGravar
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            ' PularPermissao and PerfilEmBranco read Cliente(0), so the license is loaded first
            ' when no client is present.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If
            ''Se ainda não possui a tabela vazia com todas as opções, então irá obter
            novoPerfil = PerfilEmBranco()
            perfilExistente = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_perfil_novo WHERE nome_perfil='" & TextoSql(_nomePerfil) & "' AND idloja='" & _idLoja & "' AND registro_excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            ''Remove permissão de cadastro de revenda da lista de acordo com a licença
            If licenca.Cliente(0).DadosFiscais.RevendaMaster = False Then
                RemoverPermissaoDaListagem(perfilExistente, "Cadastro de Revenda")
                RemoverPermissaoDaListagem(novoPerfil, "Cadastro de Revenda")
                RemoverPermissaoDaListagem(novoPerfil, "Permitir Acesso a Central de Suporte")
            End If
            ' For a new profile the template is returned unsaved; its rows reach the database only
            ' through a later save.
            If perfilExistente.Rows.Count <= 0 Then
                Return novoPerfil
            End If

            _perfilMaster = perfilExistente.Rows(0)("perfil_master")

            For Each perfilNovoExiste As DataRow In novoPerfil.Rows
                ''Verifica se o perfil existe, caso não exista então será criado e mostrado na grid
                existeRegistro = perfilExistente.Select("descricao_perfil='" & perfilNovoExiste("descricao_perfil") & "' and grupo_perfil='" & perfilNovoExiste("grupo_perfil") & "'").FirstOrDefault
                If IsNothing(existeRegistro) Then
                    ' Positional add: the values follow the column order of gw_perfil_novo as
                    ' returned by SELECT *, starting with id 0. The grid row gets the template's
                    ' zero flags and empty fantasia and razao, while the database row gets
                    ' FantasiaLoja, RazaoLoja and the Visualizar, Gravar, Editar and Excluir
                    ' properties.
                    perfilExistente.Rows.Add(0, _idLoja, "", "", perfilNovoExiste("descricao_perfil"), perfilNovoExiste("grupo_perfil"), _nomePerfil, perfilNovoExiste("visualizar"), perfilNovoExiste("gravar"), perfilNovoExiste("editar"), perfilNovoExiste("excluir"))
                    _perfilTexto = perfilNovoExiste("descricao_perfil")
                    _grupo = perfilNovoExiste("grupo_perfil")
                    _perfilGravar = True
                    Try
                        ' editaPerfil is always False here, so this takes the insert path; forcing
                        ' PerfilGravar above lets it pass the operator rights check.
                        GravarDados(editaPerfil)
                    Finally
                        _perfilGravar = perfilGravaTemp
                    End Try
                End If
            Next
            ''Se o perfil existe então precisa verificar se existe no novo perfil, senão irá ser removido da tabela de usuários
            dtbRemover = New List(Of DataRow)
            ' Collects stored rows with no match in the template. They are gathered first because
            ' rows cannot be removed from a table while For Each is walking it.
            For Each perfilAntigoExiste As DataRow In perfilExistente.Rows
                ''Verifica se o perfil existe, caso não exista então precidará ser excluído da tabela de usuários
                rowPerfilExistente = novoPerfil.Select("descricao_perfil='" & perfilAntigoExiste("descricao_perfil") & "' and grupo_perfil='" & perfilAntigoExiste("grupo_perfil") & "'").FirstOrDefault
                If IsNothing(rowPerfilExistente) Then
                    If (Not dtbRemover.Contains(perfilAntigoExiste)) Then
                        dtbRemover.Add(perfilAntigoExiste)
                    End If
                End If
            Next
            ''Removendo os dados do banco de dados 
            For Each rowPerfilExcluir In dtbRemover
                ' This is a physical DELETE by id, unlike the soft delete in ExcluirPerfil, so
                ' these rows never show up in the history. Rows added above have id 0, but they
                ' always match the template and are never removed here.
                utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_perfil_novo WHERE id=" & rowPerfilExcluir("id"), TipoConexaoBancoDados.Local, "", "evrafen")
                perfilExistente.Rows.Remove(rowPerfilExcluir)
            Next
            Return perfilExistente
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes every active row of NomePerfil in IdLoja, but only when no active user has that
    ''' profile; otherwise it throws with the user count. The rows get registro_excluido=1, the
    ''' operator, one shared time stamp and pendente_exportacao=1, which puts them in the history
    ''' and in the export. It returns True with IdPerfilReferenteLog set, or False when the profile
    ''' had no active rows.
    ''' </summary>
    Public Function ExcluirPerfil() As Boolean
        Try
            Dim dtbUsuarios As DataTable
            If IsNumeric(_idLoja) = False Or _idLoja <= 0 Then
                Throw New Exception("Não foi possível excluir o perfil, Id da loja não informado!")
            End If
            If _nomePerfil = "" Then
                Throw New Exception("Não foi possível excluir o perfil, nome de perfil não infomrado!")
            End If
            '************************************************valida se existe usuario utilizando o perfil*************************************************
            dtbUsuarios = utilitarios.RealizaConecaoMysqlDataTable("select count(id) as total from gw_usuarios where excluido=0 and idloja='" & _idLoja & "' and perfil='" & TextoSql(_nomePerfil) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtbUsuarios.Rows.Count > 0 Then
                If IsDBNull(dtbUsuarios.Rows(0)("total")) = False Then
                    If CInt(dtbUsuarios.Rows(0)("total")) > 0 Then
                        Throw New Exception("Existe " & dtbUsuarios.Rows(0)("total") & " usuario(s) com este perfil, exclusão não realizada!")
                    End If
                End If
            End If
            dtbUsuarios = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_perfil_novo WHERE nome_perfil='" & TextoSql(_nomePerfil) & "' AND idloja='" & _idLoja & "' AND registro_excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtbUsuarios.Rows.Count > 0 Then
                ''excluindo todos os registros do perfil
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_perfil_novo SET codigo_operador='" & _codigoOperador & "',nome_operador='" & TextoSql(_nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',registro_excluido=1,pendente_exportacao=1 WHERE nome_perfil='" & TextoSql(_nomePerfil) & "' AND idloja='" & _idLoja & "' AND registro_excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
                ' The id is read before the update with the same filter, so it names one of the
                ' rows just deleted.
                _idPerfilReferenteLog = dtbUsuarios.Rows(0)("id")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Active users with profile NomePerfil in IdLoja, one row per operator code, with all
    ''' gw_usuarios columns plus nome_completo. It returns Nothing, not an empty table, when
    ''' NomePerfil is empty, so callers must test for Nothing.
    ''' </summary>
    Public Function PreencheListaDeUsuarios() As DataTable
        Try
            If IsNumeric(_idLoja) = False Or _idLoja <= 0 Then
                Throw New Exception("Não foi possível obter a lista de usuários, Id da loja não informado!")
            End If
            If _nomePerfil <> "" Then
                Return Me.utilitarios.RealizaConecaoMysqlDataTable("SELECT " & Me.utilitarios.ObterCamposTabela("gw_usuarios", "") & ",concat(nome,' ',sobrenome) as nome_completo FROM gw_usuarios where excluido=0 AND perfil='" & TextoSql(_nomePerfil) & "' AND idloja='" & _idLoja & "' GROUP BY codigo_operador order by id ASC", TipoConexaoBancoDados.Local, "", "evrafen")
            End If
            Return Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Deleted profile rows of IdLoja, newest id first. Grouping by datahora gives one row per time
    ''' stamp: ExcluirPerfil writes one time string to all the rows it deletes, so each deletion
    ''' collapses to one row, and two deletions with the same stamp would share a row.
    ''' </summary>
    Public Function CarregaListaHistorico() As DataTable
        Try
            If IsNumeric(_idLoja) = False Or _idLoja <= 0 Then
                Throw New Exception("Não foi possível carregar histórico, Id da loja não informado!")
            End If
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_perfil_novo WHERE registro_excluido=1 AND idloja='" & _idLoja & "' GROUP BY datahora order by id DESC", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function PesquisaHistorico() As DataTable
        Try
            ' Nothing also counts as empty here. A date string CDate cannot read raises an error,
            ' which the Catch rethrows with its message.
            If _dataInicioHistorico = "" Then
                Throw New Exception("Não foi possivel obter histórico, data inicial não encontrada!")
            End If
            If _dataFinalHistorico = "" Then
                Throw New Exception("Não foi possível obter histórico data final não informada!")
            End If
            ' CDate parses with the current culture. Like CarregaListaHistorico, the results are
            ' limited to the store in IdLoja.
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT codigo_operador,nome_operador,datahora,nome_perfil FROM gw_perfil_novo WHERE registro_excluido=1 AND idloja='" & _idLoja & "' AND datahora>='" & utilitarios.FormataDataHoraMysql(CDate(_dataInicioHistorico)) & "' AND datahora<='" & utilitarios.FormataDataHoraMysql(CDate(_dataFinalHistorico)) & "' GROUP BY datahora order by id DESC", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region

End Class
