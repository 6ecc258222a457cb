' Reads and writes a store's product groups and subgroups in gw_grupo, together with the ordering,
' colours, app category, weekday schedule and images attached to each subgroup. Every query is a
' SQL string built here and run through the shared utilities object. Callers first fill the
' properties (store id, operator name and code, group, subgroup and whatever field a method needs)
' and then call one method. Write methods typically validate those properties, load license data
' for the register number, look up the active gw_grupo row and update it, then record its id in
' IdGrupoSubgrupoReferenteLog. No DELETE is issued: deletion sets excluido=1, and several writes
' set pendente_exportacao=1, which GerenciadorWebCadastrosPendentes later reads back. Under Option
' Compare Text the = tests are case-insensitive, and a Nothing string equals "", so the "" checks
' also reject unset properties.
Option Compare Text

Public Class cls_cadastro_grupo_subgrupo

    'Util
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' License object owned by this instance. Write methods call ObterDadosLicenca before reading
    ''' Cliente(0).DadosFiscais.NumeroCaixa for the register number. The list overloads use each
    ''' item's own license object instead of this one.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca

    'Propriedades
    Private _idLoja As Integer
    Private _grupo As String
    Private _subgrupo As String
    ''' <summary>
    ''' Operator name and code, written into nome_operador and codigo_operador by the audited
    ''' updates. Most write methods reject an empty name or a code of zero or less.
    ''' </summary>
    Private _nomeCompleto As String
    Private _codigoOperador As Integer
    ''' <summary>
    ''' Row id used directly in WHERE id=... by AtualizaSubGrupo, the image methods,
    ''' RemoverImgemSubgrupo and GravarOrdemTabletMesa. For the tablet-menu methods it is an id in
    ''' gw_cardapio_digital, not in gw_grupo.
    ''' </summary>
    Private _idGrupo As Integer
    ''' <summary>
    ''' Names as they were before a rename. AtualizarGrupo finds rows by _grupoAntigo and
    ''' AtualizaSubGrupo by _subgrupoAntigo, and both then rewrite those rows to the current Grupo
    ''' or Subgrupo.
    ''' </summary>
    Private _grupoAntigo As String
    Private _subgrupoAntigo As String
    ''' <summary>
    ''' Written to gw_grupo.ordem by GravaOrdemSubGrupos and to ordem_app by the single-row
    ''' GravarOrdemCategoriaApp. The list overload of GravarOrdemCategoriaApp reads OrdemApp
    ''' instead.
    ''' </summary>
    Private _ordemSubGrupo As Integer
    ''' <summary>
    ''' Colours are kept as text and stored in fore_color and back_color by GravaOrdemSubGrupos with
    ''' no format check.
    ''' </summary>
    Private _foreColor As String
    Private _backColor As String
    Private _categoriaApp As String
    ''' <summary>
    ''' Weekday flags are kept as 0 or 1 so GravarCategoriaApp can write them straight into the dom
    ''' to sab columns. The Boolean properties below convert to and from this form.
    ''' </summary>
    Private _domingo, _segunda, _terca, _quarta, _quinta, _sexta, _sabado As Integer
    ''' <summary>
    ''' Opening and closing times for each weekday. GravarCategoriaApp passes them as text into the
    ''' hora_inicio_* and hora_final_* columns without parsing them.
    ''' </summary>
    Private _horaInicioDomingo As String
    Private _horaFinalDomingo As String
    Private _horaInicioSegunda As String
    Private _horaFinalSegunda As String
    Private _horaInicioTerca As String
    Private _horaFinalTerca As String
    Private _horaInicioQuarta As String
    Private _horaFinalQuarta As String
    Private _horaInicioQuinta As String
    Private _horaFinalQuinta As String
    Private _horaInicioSexta As String
    Private _horaFinalSexta As String
    Private _horaInicioSabado As String
    Private _horaFinalSabado As String
    ''' <summary>
    ''' Id of the gw_grupo row touched by the last write, left for the caller to read. Methods that
    ''' find no row leave it unchanged. The list overload of GravaOrdemSubGrupos sets it to 1 rather
    ''' than to a row id.
    ''' </summary>
    Private _idGrupoSubgrupoReferenteLog As Integer
    ''' <summary>
    ''' Filled by CarregaGrupoSubGrupoParaSelecao and CarregaGrupoSubgruposQueAparecemNoPdv, each of
    ''' which replaces it with a new list before loading. It is Nothing until one of them runs.
    ''' </summary>
    Private _listaGrupoSubGrupo As List(Of String)
    ''' <summary>
    ''' Set by PesquisaPorGrupoSubGrupoAsync from the found row's numeric id, converted to text.
    ''' </summary>
    Private _categoriaId As String
    ''' <summary>
    ''' Order written to gw_cardapio_digital.ordenacao_submenu by GravarOrdemTabletMesa and to
    ''' gw_grupo.ordem_app by the list overload of GravarOrdemCategoriaApp.
    ''' </summary>
    Private _ordemApp As Integer

    Public Property OrdemApp As Integer
        Get
            Return _ordemApp
        End Get
        Set(ByVal value As Integer)
            _ordemApp = value
        End Set
    End Property

    Public Property CategoriaId() As String
        Get
            Return _categoriaId
        End Get
        Set(value As String)
            _categoriaId = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the list reference itself. A caller holding it keeps the old list after the next
    ''' load method assigns a new one.
    ''' </summary>
    Public Property ListaGrupoSubgrupo As List(Of String)
        Get
            Return _listaGrupoSubGrupo
        End Get
        Set(value As List(Of String))
            _listaGrupoSubGrupo = value
        End Set
    End Property

    Public Property IdGrupoSubgrupoReferenteLog As Integer
        Get
            Return _idGrupoSubgrupoReferenteLog
        End Get
        Set(value As Integer)
            _idGrupoSubgrupoReferenteLog = value
        End Set
    End Property

    Public Property CategoriaApp As String
        Get
            Return _categoriaApp
        End Get
        Set(value As String)
            _categoriaApp = value
        End Set
    End Property

    Property BackColor As String
        Get
            Return _backColor
        End Get
        Set(value As String)
            _backColor = value
        End Set
    End Property

    Property ForeColor As String
        Get
            Return _foreColor
        End Get
        Set(value As String)
            _foreColor = value
        End Set
    End Property

    Public Property OrdemSubGrupo As Integer
        Get
            Return _ordemSubGrupo
        End Get
        Set(value As Integer)
            _ordemSubGrupo = value
        End Set
    End Property


    Public Property SubGrupoAntigo As String
        Get
            Return _subgrupoAntigo
        End Get
        Set(value As String)
            _subgrupoAntigo = value
        End Set
    End Property

    Public Property GrupoAntigo As String
        Get
            Return _grupoAntigo
        End Get
        Set(value As String)
            _grupoAntigo = value
        End Set
    End Property

    Property IdGrupo() As Integer
        Get
            Return _idGrupo
        End Get
        Set(value As Integer)
            _idGrupo = value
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

    Property NomeCompleto As String
        Get
            Return _nomeCompleto
        End Get
        Set(value As String)
            _nomeCompleto = value
        End Set
    End Property

    Public Property Subgrupo As String
        Get
            Return _subgrupo
        End Get
        Set(value As String)
            _subgrupo = value
        End Set
    End Property

    Public Property Grupo As String
        Get
            Return _grupo
        End Get
        Set(value As String)
            _grupo = value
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

    Public Property HoraFinalSabado As String
        Get
            Return _horaFinalSabado
        End Get
        Set(value As String)
            _horaFinalSabado = value
        End Set
    End Property

    Public Property HoraInicioSabado As String
        Get
            Return _horaInicioSabado
        End Get
        Set(value As String)
            _horaInicioSabado = value
        End Set
    End Property

    Public Property HoraFinalSexta As String
        Get
            Return _horaFinalSexta
        End Get
        Set(value As String)
            _horaFinalSexta = value
        End Set
    End Property

    Public Property HoraInicioSexta As String
        Get
            Return _horaInicioSexta
        End Get
        Set(value As String)
            _horaInicioSexta = value
        End Set
    End Property

    Public Property HoraFinalQuinta As String
        Get
            Return _horaFinalQuinta
        End Get
        Set(value As String)
            _horaFinalQuinta = value
        End Set
    End Property

    Public Property HoraInicioQuinta As String
        Get
            Return _horaInicioQuinta
        End Get
        Set(value As String)
            _horaInicioQuinta = value
        End Set
    End Property

    Public Property HoraFinalQuarta As String
        Get
            Return _horaFinalQuarta
        End Get
        Set(value As String)
            _horaFinalQuarta = value
        End Set
    End Property

    Public Property HoraInicioQuarta As String
        Get
            Return _horaInicioQuarta
        End Get
        Set(value As String)
            _horaInicioQuarta = value
        End Set
    End Property

    Public Property HoraFinalTerca As String
        Get
            Return _horaFinalTerca
        End Get
        Set(value As String)
            _horaFinalTerca = value
        End Set
    End Property

    Public Property HoraInicioTerca As String
        Get
            Return _horaInicioTerca
        End Get
        Set(value As String)
            _horaInicioTerca = value
        End Set
    End Property

    Public Property HoraFinalSegunda As String
        Get
            Return _horaFinalSegunda
        End Get
        Set(value As String)
            _horaFinalSegunda = value
        End Set
    End Property

    Public Property HoraInicioSegunda As String
        Get
            Return _horaInicioSegunda
        End Get
        Set(value As String)
            _horaInicioSegunda = value
        End Set
    End Property

    Public Property HoraFinalDomingo As String
        Get
            Return _horaFinalDomingo
        End Get
        Set(value As String)
            _horaFinalDomingo = value
        End Set
    End Property

    Public Property HoraInicioDomingo As String
        Get
            Return _horaInicioDomingo
        End Get
        Set(value As String)
            _horaInicioDomingo = value
        End Set
    End Property


    ''' <summary>
    ''' Any nonzero stored value reads as True, and setting stores 1 or 0. IIf evaluates both
    ''' branches and returns Object, which is converted back to Boolean or Integer on return. The
    ''' same applies to the six weekday properties below.
    ''' </summary>
    Public Property Sabado As Boolean
        Get
            Return IIf(_sabado = 0, False, True)
        End Get
        Set(value As Boolean)
            _sabado = IIf(value = True, 1, 0)
        End Set
    End Property

    Public Property Sexta As Boolean
        Get
            Return IIf(_sexta = 0, False, True)
        End Get
        Set(value As Boolean)
            _sexta = IIf(value = True, 1, 0)
        End Set
    End Property

    Public Property Quinta As Boolean
        Get
            Return IIf(_quinta = 0, False, True)
        End Get
        Set(value As Boolean)
            _quinta = IIf(value = True, 1, 0)
        End Set
    End Property

    Public Property Quarta As Boolean
        Get
            Return IIf(_quarta = 0, False, True)
        End Get
        Set(value As Boolean)
            _quarta = IIf(value = True, 1, 0)
        End Set
    End Property

    Public Property Terca As Boolean
        Get
            Return IIf(_terca = 0, False, True)
        End Get
        Set(value As Boolean)
            _terca = IIf(value = True, 1, 0)
        End Set
    End Property

    Public Property Segunda As Boolean
        Get
            Return IIf(_segunda = 0, False, True)
        End Get
        Set(value As Boolean)
            _segunda = IIf(value = True, 1, 0)
        End Set
    End Property

    Public Property Domingo As Boolean
        Get
            Return IIf(_domingo = 0, False, True)
        End Get
        Set(value As Boolean)
            _domingo = IIf(value = True, 1, 0)
        End Set
    End Property

    ''' <summary>
    ''' Makes a text value fit inside a single-quoted MySQL literal by doubling backslashes and
    ''' single quotes; for example, a'b\c becomes a''b\\c. Nothing is returned as Nothing, and
    ''' concatenating Nothing into a VB string yields an empty literal ''. Only text goes through
    ''' it; numbers are concatenated directly.
    ''' </summary>
    Private Shared Function EscaparSql(valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function


    ''' <summary>
    ''' Upserts the active gw_grupo row for Grupo plus Subgrupo in the store. It finds the row, or
    ''' inserts a bare one and reads it back to get its id. It then stamps the names, operator,
    ''' register number, current date, excluido=0 and pendente_exportacao=1 on that id.
    ''' </summary>
    Public Sub Gravar(Optional idloja As Integer = 0)
        Try
            ' The default of 0 keeps the store id already set on the instance, which is how
            ' AtualizarGrupo and AtualizaSubGrupo call it.
            If idloja > 0 Then _idLoja = idloja
            Dim tblGrupo As New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _nomeCompleto = "" Then Throw New Exception("Nome do operador logado não informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não foi informado!")
            ' The license must load here because the UPDATE below reads Cliente(0) for the
            ' register number.
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter dados do Grupo e Subgrupo!")
            If _grupo = "" Then Throw New Exception("Grupo não foi informado!")
            If _subgrupo = "" Then Throw New Exception("SubGrupo não foi informado!")

            ' Both this lookup and the re-read match store, group, subgroup and excluido=0. A
            ' soft-deleted row with the same names is therefore not reused, and a fresh row is
            ' inserted instead.
            tblGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE grupo='" & EscaparSql(_grupo) & "' AND idloja='" & _idLoja & "' And subgrupo='" & EscaparSql(_subgrupo) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblGrupo.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_grupo(idloja,grupo,subgrupo,excluido)VALUES('" & _idLoja & "','" & EscaparSql(_grupo) & "','" & EscaparSql(_subgrupo) & "',0)", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' The row is re-read to obtain its generated id. If this still returns no row,
                ' Rows(0) below throws and the catch reports that message.
                tblGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE grupo='" & EscaparSql(_grupo) & "' AND idloja='" & _idLoja & "' And subgrupo='" & EscaparSql(_subgrupo) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If

            ' Runs for both new and existing rows, so an existing match still gets fresh audit
            ' data and is flagged for GerenciadorWebCadastrosPendentes. When duplicates exist,
            ' only the id in the first returned row is updated.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET grupo='" & EscaparSql(_grupo) & "',subgrupo='" & EscaparSql(_subgrupo) & "',nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',numero_cx='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',datahora='" & utilitarios.ObterDataAtualPadraoMysql & "',excluido=0,pendente_exportacao=1 WHERE id='" & tblGrupo.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            _idGrupoSubgrupoReferenteLog = CInt(tblGrupo.Rows(0)("id"))
        Catch ex As Exception
            ' Rethrows only the message as a plain Exception, so callers lose the original
            ' exception type and stack trace. The other methods that use Throw New
            ' Exception(ex.Message) behave the same way.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Renames a group from GrupoAntigo to Grupo in both gw_grupo and gw_produto, so products stay
    ''' attached to the renamed group. In gw_grupo every active subgroup row of the old group
    ''' changes at once. When no active row has the old name it falls back to Gravar, which creates
    ''' or refreshes the Grupo plus Subgrupo row and therefore also needs Subgrupo set.
    ''' </summary>
    Public Sub AtualizarGrupo()
        Try
            Dim tblGrupos As New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _nomeCompleto = "" Then Throw New Exception("Nome do operador logado não encontrado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador não informadO!")
            If _grupo = "" Then Throw New Exception("Grupo não informado!")
            If _grupoAntigo = "" Then Throw New Exception("Grupo anterior não informado!")
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter dados da licença!")
            ' Only the existence of a matching row matters here; the ids are not read.
            tblGrupos = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE grupo='" & EscaparSql(_grupoAntigo) & "' AND idloja='" & _idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblGrupos.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET grupo='" & EscaparSql(_grupo) & "',nome_operador='" & EscaparSql(_nomeCompleto) & "', codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_cx='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' WHERE idloja='" & _idLoja & "' AND grupo='" & EscaparSql(_grupoAntigo) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                ' Gravar repeats the license load and the validations, including the subgroup
                ' check that this method skips.
                Call Gravar()
            End If
            ' The product rename runs in both branches, so products carrying the old group name
            ' are moved even when the group row had to be created.
            tblGrupos = utilitarios.RealizaConecaoMysqlDataTable("SELECT grupo FROM gw_produto WHERE grupo='" & EscaparSql(_grupoAntigo) & "' AND idloja='" & _idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblGrupos.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET grupo='" & EscaparSql(_grupo) & "',nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' WHERE grupo='" & EscaparSql(_grupoAntigo) & "' AND idloja='" & _idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Renames one subgroup from SubGrupoAntigo to Subgrupo inside Grupo. The existence check uses
    ''' group plus old subgroup, but the UPDATE targets the row whose id equals IdGrupo, so the
    ''' caller must set IdGrupo to that row's id. The log id is taken from the lookup, and missing
    ''' rows fall back to Gravar, as in AtualizarGrupo.
    ''' </summary>
    Public Sub AtualizaSubGrupo()
        Try
            Dim tblSubGrupo As New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _nomeCompleto = "" Then Throw New Exception("Nome do operador logado não encontrado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador não informadO!")
            If _subgrupo = "" Then Throw New Exception("Subgrupo não informado!")
            If _subgrupoAntigo = "" Then Throw New Exception("Subgrupo anterior não informado!")
            If IsNothing(_grupo) Or _grupo = "" Then Throw New Exception("Grupo não informado!")
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter dados da licença!")
            tblSubGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE grupo='" & EscaparSql(_grupo) & "' AND idloja='" & _idLoja & "' And subgrupo='" & EscaparSql(_subgrupoAntigo) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblSubGrupo.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET subgrupo='" & EscaparSql(_subgrupo) & "',nome_operador='" & EscaparSql(_nomeCompleto) & "', codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_cx='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' WHERE idloja='" & _idLoja & "' AND id='" & _idGrupo & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                _idGrupoSubgrupoReferenteLog = CInt(tblSubGrupo.Rows(0)("id"))
            Else
                Call Gravar()
            End If
            ' The product update filters by old subgroup name and store only, not by group.
            ' Products with that subgroup name under any group of the store are renamed too; for
            ' example, renaming Sucos under Bebidas also renames Sucos products filed under
            ' another group.
            tblSubGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT subgrupo FROM gw_produto WHERE subgrupo='" & EscaparSql(_subgrupoAntigo) & "' AND idloja='" & _idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblSubGrupo.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET subgrupo='" & EscaparSql(_subgrupo) & "',nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' WHERE subgrupo='" & EscaparSql(_subgrupoAntigo) & "' AND idloja='" & _idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the active row for Grupo plus Subgrupo by setting excluido=1, together with
    ''' audit data and pendente_exportacao=1. The row then drops out of excluido=0 queries but still
    ''' reaches the export query. Linked products are not touched; VerificaProdutoVinculado reports
    ''' whether any exist.
    ''' </summary>
    Public Sub Excluir()
        Try
            Dim tblRegistroExistente As New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _grupo = "" Then Throw New Exception("Grupo não informado!")
            If _nomeCompleto = "" Then Throw New Exception("Nome do operador logado não informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador não informado!")
            If _subgrupo = "" Then Throw New Exception("Subgrupo não informado!")
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possivel obter dados da licença!")
            ' The SELECT only proves the row exists and supplies the log id. The UPDATE matches by
            ' names, so active duplicates with the same names are all deleted together.
            tblRegistroExistente = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE grupo='" & EscaparSql(_grupo) & "' AND idloja='" & _idLoja & "' And subgrupo='" & EscaparSql(_subgrupo) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblRegistroExistente.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET excluido=1,nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_cx='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',pendente_exportacao=1 WHERE grupo='" & EscaparSql(_grupo) & "' AND subgrupo='" & EscaparSql(_subgrupo) & "' AND idloja='" & _idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                _idGrupoSubgrupoReferenteLog = CInt(tblRegistroExistente.Rows(0)("id"))
            Else
                ' A missing row is an error here, unlike the order methods, which skip it
                ' silently.
                Throw New Exception("Não foi possível excluir registro! Id não encontrado.")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the position and colours of one subgroup row, found by Grupo plus Subgrupo. If no
    ''' active row matches, nothing is written and no error is raised.
    ''' </summary>
    Public Sub GravaOrdemSubGrupos()
        Try
            Dim tblRegistroExistente As New DataTable
            If _grupo = "" Then Throw New Exception("Grupo não informado!")
            If _subgrupo = "" Then Throw New Exception("Subgrupo não informado!")
            If _nomeCompleto = "" Then Throw New Exception("Nome do Operador logado não informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não informado!")
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possivel obter dados da licença!")
            tblRegistroExistente = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE grupo='" & EscaparSql(_grupo) & "' AND subgrupo='" & EscaparSql(_subgrupo) & "' AND idloja='" & _idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblRegistroExistente.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET ordem='" & _ordemSubGrupo & "',nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_cx='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',fore_color='" & EscaparSql(_foreColor) & "',back_color='" & EscaparSql(_backColor) & "' WHERE id='" & tblRegistroExistente.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                _idGrupoSubgrupoReferenteLog = CInt(tblRegistroExistente.Rows(0)("id"))
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves positions and colours for many subgroups in one round trip. Each item adds one UPDATE
    ''' ending in ';', and the joined text is sent once after the loop. Operator data comes from
    ''' this instance, while group, subgroup, store, order, colours and license come from each item.
    ''' An invalid item throws while the text is built, before any statement is sent, and an empty
    ''' list sends nothing.
    ''' </summary>
    Public Sub GravaOrdemSubGrupos(listaGrupos As List(Of cls_cadastro_grupo_subgrupo))
        Try
            Dim tblRegistroExistente As New DataTable
            Dim sql As String = ""
            If _nomeCompleto = "" Then Throw New Exception("Nome do Operador logado não informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não informado!")

            For Each grupos As cls_cadastro_grupo_subgrupo In listaGrupos
                If grupos.Grupo = "" Then Throw New Exception("Grupo não informado!")
                If grupos.Subgrupo = "" Then Throw New Exception("Subgrupo não informado!")
                If grupos.IdLoja <= 0 Then Throw New Exception("Id da loja não informado!")
                ' The result of the load is not checked before Cliente(0) is read on the next
                ' line.
                grupos.licenca.ObterDadosLicenca()
                ' datahora uses MySQL now(), the server's clock, and idloja is written as a bare
                ' number. Names that match no row update zero rows without an error.
                sql &= "UPDATE gw_grupo SET ordem='" & grupos.OrdemSubGrupo & "',nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',datahora=now(),numero_cx='" & grupos.licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',fore_color='" & EscaparSql(grupos.ForeColor) & "',back_color='" & EscaparSql(grupos.BackColor) & "' WHERE grupo='" & EscaparSql(grupos.Grupo) & "' AND subgrupo='" & EscaparSql(grupos.Subgrupo) & "' AND idloja=" & grupos.IdLoja & " AND excluido=0;"
                ' Set to 1 for every item, so afterwards it only signals that the list had at
                ' least one item, not which row changed.
                _idGrupoSubgrupoReferenteLog = 1
            Next

            If sql <> "" Then utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes OrdemSubGrupo into ordem_app on every active row of the store whose
    ''' categoria_ecommerce equals CategoriaApp, so subgroups sharing one category get the same
    ''' position. Nothing happens when the category has no active rows.
    ''' </summary>
    Public Sub GravarOrdemCategoriaApp()
        Try
            Dim tblRegistroExistente As New DataTable
            If _nomeCompleto = "" Then Throw New Exception("Nome do Operador logado não informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não informado!")
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _categoriaApp = "" Then Throw New Exception("Categoria ecommerce não informada!")
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possivel obter dados da licença!")
            tblRegistroExistente = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE categoria_ecommerce='" & EscaparSql(_categoriaApp) & "' AND excluido=0 AND idloja='" & _idLoja & "' ", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblRegistroExistente.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET ordem_app='" & _ordemSubGrupo & "',nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',numero_cx='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' WHERE idloja='" & _idLoja & "' AND categoria_ecommerce='" & EscaparSql(_categoriaApp) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                _idGrupoSubgrupoReferenteLog = CInt(tblRegistroExistente.Rows(0)("id"))
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores OrdemApp as ordenacao_submenu on the gw_cardapio_digital row whose id is IdGrupo.
    ''' Unlike the gw_grupo writes, it checks no operator or license, writes no audit columns and
    ''' does not filter on excluido.
    ''' </summary>
    Public Sub GravarOrdemTabletMesa()
        Try

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _idGrupo <= 0 Then Throw New Exception("sub~menu não informado!")

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital SET ordenacao_submenu='" & _ordemApp & "' WHERE id='" & _idGrupo & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Works like the single version for many categories, but the order comes from each item's
    ''' OrdemApp and the updates are batched into one ';'-separated text sent after the loop. Each
    ''' item still costs one SELECT during the loop, and items whose category has no active row add
    ''' no UPDATE. The log id ends as the id of the last matched item.
    ''' </summary>
    Public Sub GravarOrdemCategoriaApp(listaCategorias As List(Of cls_cadastro_grupo_subgrupo))
        Try
            Dim tblRegistroExistente As New DataTable
            Dim sql As String = ""
            Dim data As String
            If _nomeCompleto = "" Then Throw New Exception("Nome do Operador logado não informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não informado!")
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            ' Taken once so every row in the batch gets the same datahora.
            data = utilitarios.ObterDataHoraPadraoMysql
            For Each categorias As cls_cadastro_grupo_subgrupo In listaCategorias
                If categorias.IdLoja <= 0 Then Throw New Exception("Id da loja não informado!")
                If categorias.CategoriaApp = "" Then Throw New Exception("Categoria ecommerce não informada!")
                categorias.licenca.ObterDadosLicenca()
                tblRegistroExistente = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE categoria_ecommerce='" & EscaparSql(categorias.CategoriaApp) & "' AND excluido=0 AND idloja='" & categorias.IdLoja & "' ", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                If tblRegistroExistente.Rows.Count > 0 Then
                    sql &= "UPDATE gw_grupo SET ordem_app='" & categorias.OrdemApp & "',nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',numero_cx='" & categorias.licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',datahora='" & data & "' WHERE idloja='" & categorias.IdLoja & "' AND categoria_ecommerce='" & EscaparSql(categorias.CategoriaApp) & "' AND excluido=0;"
                    _idGrupoSubgrupoReferenteLog = CInt(tblRegistroExistente.Rows(0)("id"))
                End If
            Next
            If sql <> "" Then utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the app category, the seven weekday flags and the fourteen opening and closing times
    ''' to the row for Grupo plus Subgrupo, with audit fields and pendente_exportacao=1. Operator
    ''' name and code are not validated here, so they are written as given. If no active row
    ''' matches, Rows(0) throws and the caller receives that message.
    ''' </summary>
    Public Sub GravarCategoriaApp()
        Try
            Dim tblRegistroExistente As New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _grupo = "" Then Throw New Exception("Grupo não informado!")
            If _subgrupo = "" Then Throw New Exception("Subgrupo não informado!")
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possivel obter dados da categoria!")
            tblRegistroExistente = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE idloja='" & _idLoja & "' AND excluido=0  AND grupo='" & EscaparSql(_grupo) & "' AND subgrupo='" & EscaparSql(_subgrupo) & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' Flags are written as the 0/1 integers held in the private fields. Each time string
            ' is escaped and stored as text, and an unset time becomes ''.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET nome_operador='" & EscaparSql(_nomeCompleto) & "',codigo_operador='" & _codigoOperador & "',numero_cx='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',categoria_ecommerce='" & EscaparSql(_categoriaApp) & "',dom='" & _domingo & "',seg='" & _segunda & "',ter='" & _terca & "',qua='" & _quarta & "',qui='" & _quinta & "',sex='" & _sexta & "',sab='" & _sabado & "',hora_inicio_dom='" & EscaparSql(_horaInicioDomingo) & "',hora_final_dom='" & EscaparSql(_horaFinalDomingo) & "',hora_inicio_seg='" & EscaparSql(_horaInicioSegunda) & "',hora_final_seg='" & EscaparSql(_horaFinalSegunda) & "',hora_inicio_ter='" & EscaparSql(_horaInicioTerca) & "',hora_final_ter='" & EscaparSql(_horaFinalTerca) & "',hora_inicio_qua='" & EscaparSql(_horaInicioQuarta) & "',hora_final_qua='" & EscaparSql(_horaFinalQuarta) & "',hora_inicio_qui='" & EscaparSql(_horaInicioQuinta) & "',hora_final_qui='" & EscaparSql(_horaFinalQuinta) & "',hora_inicio_sex='" & EscaparSql(_horaInicioSexta) & "',hora_final_sex='" & EscaparSql(_horaFinalSexta) & "',hora_inicio_sab='" & EscaparSql(_horaInicioSabado) & "',hora_final_sab='" & EscaparSql(_horaFinalSabado) & "',pendente_exportacao=1 WHERE id='" & tblRegistroExistente.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            _idGrupoSubgrupoReferenteLog = CInt(tblRegistroExistente.Rows(0)("id"))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sets ecommerce_subgrupo_principal to the given name on every active gw_grupo row of the
    ''' store taken from the license, not from IdLoja, and flags them all for export. The license is
    ''' loaded only when it holds no clients yet, and that load happens before the argument check.
    ''' </summary>
    Public Sub GravaCardapioDigital(subGrupoCardapio As String)
        Try
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            If subGrupoCardapio = "" Then Throw New Exception("SubGrupo inválido!")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_grupo set ecommerce_subgrupo_principal='" & EscaparSql(subGrupoCardapio) & "',pendente_exportacao=1 where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the active row matching Grupo, Subgrupo and IdLoja and copies store, group and
    ''' subgroup back from it, so the properties take the stored values. Nothing changes when no row
    ''' matches. Throw ex keeps the exception type but restarts its stack trace here.
    ''' </summary>
    Public Sub CarregarvariaveisGrupoSubgrupo()
        Try
            Dim dtTabela As New DataTable
            dtTabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_grupo WHERE grupo='" & EscaparSql(_grupo) & "' AND subgrupo='" & EscaparSql(_subgrupo) & "' AND idloja=" & _idLoja & " AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtTabela.Rows.Count > 0 Then
                _idLoja = dtTabela.Rows(0)("idloja")
                _grupo = dtTabela.Rows(0)("grupo")
                _subgrupo = dtTabela.Rows(0)("subgrupo")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Copies the image to a local temp file, uploads it to imagens\subgrupo\&lt;store&gt;\ on the
    ''' server and, on success, stores the relative path in imagem_subgrupo of row IdGrupo. A False
    ''' upload result leaves the row unchanged and raises nothing. The checks run before the Try, so
    ''' their ArgumentException reaches the caller as is and the Finally does not run for them.
    ''' </summary>
    Public Sub InserirImagemSubgrupo(caminhoFisicoImagem As String)
        If _idLoja <= 0 Then Throw New ArgumentException("Id da loja não informado!")
        If _idGrupo <= 0 Then Throw New ArgumentException("Id do grupo não informado!")
        If String.IsNullOrEmpty(caminhoFisicoImagem) Then Throw New ArgumentException("É nessesário informar o caminho do arquivo! Arquivo é obrigatório.")
        ' The extension is whatever follows the last dot. For example, C:\fotos\suco.png gives
        ' png, and with store 12 and IdGrupo 3 the file becomes 123.png.
        Dim ArrayArquivo As String() = caminhoFisicoImagem.Split(".")
        Dim nomeArquivo As String = _idLoja & _idGrupo & "." & ArrayArquivo(ArrayArquivo.Length - 1)
        ' The temp folder is fixed and must already exist for FileCopy to succeed.
        Dim caminhoTemp As String = "C:\\EvraFen\\TempImg\\" & nomeArquivo
        Try
            FileCopy(caminhoFisicoImagem, caminhoTemp)
            ' The stored path repeats the server folder with doubled backslashes, which MySQL
            ' reads as single ones unless NO_BACKSLASH_ESCAPES is set.
            If utilitarios.SalvaArquivoParaServidor("imagens\subgrupo\" & _idLoja & "\", caminhoTemp) = True Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET imagem_subgrupo='\\imagens\\subgrupo\\" & _idLoja & "\\" & EscaparSql(nomeArquivo) & "' WHERE id=" & _idGrupo, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If
        Catch ex As Exception
            ' Throw keeps the original exception and stack trace.
            Throw
        Finally
            ' Removes the temp copy whether the upload succeeded or not. File.Delete raises
            ' nothing when the file is absent, for example after a failed copy.
            System.IO.File.Delete(caminhoTemp)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as InserirImagemSubgrupo but for gw_cardapio_digital. The file is
    ''' named from Subgrupo and store id, uploaded to imagens/cardapiodigital/SubMenu/, and
    ''' img_submenu of row IdGrupo receives a download path. Here a False upload result raises an
    ''' error, and the validations sit inside the Try.
    ''' </summary>
    Public Sub InserirImagemTabletMesa(caminhoFisico As String)
        ' Starts empty so the Finally deletes a file only after a temp path was built.
        Dim caminhoTemp As String = ""
        Try
            If _idLoja <= 0 Then Throw New ArgumentException("Id da loja não informado!")

            If _idGrupo <= 0 Then Throw New ArgumentException("Id do grupo não informado!")

            If String.IsNullOrEmpty(caminhoFisico) Then Throw New ArgumentException("É nessesário informar o caminho do arquivo! Arquivo é obrigatório.")
            Dim ArrayArquivo As String() = caminhoFisico.Split(".")
            ' For example, Subgrupo Bebidas, store 7 and foto.jpg give Bebidas7.jpg. Every store
            ' uploads into the same server folder.
            Dim nomeArquivo As String = _subgrupo & _idLoja & "." & ArrayArquivo(ArrayArquivo.Length - 1)
            caminhoTemp = "C:\\EvraFen\\TempImg\\" & nomeArquivo


            FileCopy(caminhoFisico, caminhoTemp)

            If utilitarios.SalvaArquivoParaServidor("imagens/cardapiodigital/SubMenu/", caminhoTemp) = True Then
                ' The stored value is a relative URL to the download endpoint, with the file
                ' passed as a query argument, not a file path.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital SET img_submenu='/GwApiPdv/api/util/download/?arquivo=imagens/cardapiodigital/SubMenu/" & EscaparSql(nomeArquivo) & "' WHERE id='" & _idGrupo & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                Throw New Exception("Não foi possível salvar imagem no SUBMENU !")
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If caminhoTemp <> "" Then System.IO.File.Delete(caminhoTemp)
        End Try
    End Sub


    ''' <summary>
    ''' Clears the image reference of row IdGrupo: gw_cardapio_digital.img_submenu when TabletMesa
    ''' is True, otherwise gw_grupo.imagem_subgrupo. Only the database value is emptied; this method
    ''' touches no file.
    ''' </summary>
    Public Sub RemoverImgemSubgrupo(Optional TabletMesa As Boolean = False)
        Try
            If _idGrupo <= 0 Then Throw New ArgumentException("Id do grupo/subgrupo não informado!")
            If TabletMesa Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital SET img_submenu='' WHERE id=" & _idGrupo, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET imagem_subgrupo='' WHERE id=" & _idGrupo, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns every gw_grupo row of the given store with pendente_exportacao=1, with no excluido
    ''' filter. Rows deleted by Excluir, which also sets the flag, are therefore included. The flag
    ''' is not reset here.
    ''' </summary>
    Public Function GerenciadorWebCadastrosPendentes(idLojaEnvio As Long) As DataTable
        Try
            Dim dttabela As New DataTable
            dttabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_grupo where pendente_exportacao=1 and idloja='" & idLojaEnvio & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' Named after its source table, so the DataTable carries that name wherever it is
            ' passed or serialized.
            dttabela.TableName = "gw_grupo"
            Return dttabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the store's active gw_grupo rows, ordered by subgroup name or by ordem depending on
    ''' ordenacao. Any other enum value adds no ORDER BY and leaves the order to MySQL. With
    ''' somenteVendas, only rows whose subgroup name appears on an active product with producao=0
    ''' and nao_visualizar=0 are kept. Group is not compared, so a product in another group with the
    ''' same subgroup name also qualifies.
    ''' </summary>
    Public Function CarregaGridGrupoSubgrupo(Optional ordenacao As GwEnum.Enuns.OrdenacaoCadastrosGerais = GwEnum.Enuns.OrdenacaoCadastrosGerais.ComandaASC, Optional somenteVendas As Boolean = False) As DataTable
        Try
            Dim tblGrupo As New DataTable
            Dim orderBy_AND_where As String = ""
            'Validando campos obrigatórios
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            'Alterando forma de apresentar
            Select Case ordenacao
                Case GwEnum.Enuns.OrdenacaoCadastrosGerais.NomeASC
                    orderBy_AND_where = " ORDER BY subgrupo ASC"
                Case GwEnum.Enuns.OrdenacaoCadastrosGerais.NomeDESC
                    orderBy_AND_where = " ORDER BY subgrupo desc"
                Case GwEnum.Enuns.OrdenacaoCadastrosGerais.ComandaASC
                    orderBy_AND_where = " ORDER BY ordem ASC"
            End Select

            'Executando Consulta
            If somenteVendas = True Then
                tblGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_grupo WHERE idloja='" & _idLoja & "' AND excluido=0 AND subgrupo IN (SELECT subgrupo FROM gw_produto where idloja='" & _idLoja & "' AND excluido=0 AND producao=0 AND nao_visualizar=0) " & orderBy_AND_where, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                tblGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_grupo WHERE idloja='" & _idLoja & "' AND excluido=0" & orderBy_AND_where, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If

            Return tblGrupo

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns, typed as Object, the store's active rows that have a category, ordered by
    ''' ordem_app. Rows with a NULL category are left out too, because NULL&lt;&gt;'' is not true in
    ''' SQL.
    ''' </summary>
    Public Function CarregaGrupoSubGrupoCategoriraecommerce()
        Try
            Dim tblGrupo As DataTable

            'Validando campos obrigatórios
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            'Executando Consulta

            tblGrupo = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_grupo WHERE idloja='" & _idLoja & "' AND excluido=0 AND categoria_ecommerce<>'' ORDER BY ordem_app ASC", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

            Return tblGrupo
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns group and subgroup pairs from gw_produto_fast for the given store and cardapio
    ''' value. It uses its arguments, not the instance properties, and validates neither. Throw ex
    ''' keeps the exception type but resets the stack trace.
    ''' </summary>
    Public Function CarregarProdutoFast(idLojaCadastro As Integer, setorCardapio As String) As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT grupo,subgrupo FROM gw_produto_fast WHERE excluido=0 AND idloja='" & idLojaCadastro & "' AND cardapio='" & EscaparSql(setorCardapio) & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns True when at least one active product of the store carries this Grupo and Subgrupo.
    ''' LIMIT 0,1 makes MySQL return at most one id, which is enough for an existence test.
    ''' </summary>
    Public Function VerificaProdutoVinculado() As Boolean
        Try
            Dim tblProduto As New DataTable
            If _subgrupo = "" Then Throw New Exception("Subgrupo não informado!")
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _grupo = "" Then Throw New Exception("Grupo não informado!")
            tblProduto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE subgrupo='" & EscaparSql(_subgrupo) & "' AND idloja='" & _idLoja & "' AND grupo='" & EscaparSql(_grupo) & "' AND excluido=0 LIMIT 0,1", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If tblProduto.Rows.Count <= 0 Then Return False
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns distinct group names of the store's active rows, through GROUP BY grupo.
    ''' </summary>
    Public Function CarregaComboGrupoEcommerce() As DataTable
        Try
            Dim subgruposMenu As DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            subgruposMenu = utilitarios.RealizaConecaoMysqlDataTable("SELECT grupo FROM gw_grupo WHERE idloja='" & _idLoja & "' AND excluido=0 GROUP BY grupo", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Return subgruposMenu
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the subgroups within Grupo with their categories, one row per active gw_grupo row.
    ''' </summary>
    Public Function CarregaComboSubgrupoEcommerce() As DataTable
        Try
            Dim subgruposMenu As DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _grupo = "" Then Throw New Exception("Grupo não informado!")
            subgruposMenu = utilitarios.RealizaConecaoMysqlDataTable("SELECT subgrupo,categoria_ecommerce FROM gw_grupo WHERE idloja='" & _idLoja & "' AND excluido=0 AND grupo='" & EscaparSql(_grupo) & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Return subgruposMenu
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the store's active tablet submenus from gw_cardapio_digital by ordenacao_submenu. It
    ''' aliases submenu and img_submenu to subgrupo and imagem_subgrupo, the column names the
    ''' gw_grupo queries return.
    ''' </summary>
    Public Function CarregarTabletMesa(setorCardapio As String) As DataTable
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            ' setorCardapio is reused as the filter text. A value becomes an AND setor_cardapio
            ' clause, and Nothing or empty drops the filter so every sector is listed.
            setorCardapio = IIf(Not String.IsNullOrEmpty(setorCardapio), " AND setor_cardapio='" & EscaparSql(setorCardapio) & "'", "")
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT id, submenu as subgrupo, ordenacao_submenu, img_submenu as imagem_subgrupo FROM gw_cardapio_digital WHERE idloja='" & _idLoja & "' AND excluido=0 " & setorCardapio & " order by ordenacao_submenu", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Without a sector it returns one row per distinct non-empty category of the store, ordered by
    ''' ordenacao. With a sector it reads that sector's submenus from gw_cardapio_digital instead,
    ''' in the same column shape as CarregarTabletMesa plus back_color and fore_color.
    ''' </summary>
    Public Function CarregaCategoriaEcommerce(Optional ordenacao As GwEnum.Enuns.OrdenacaoCadastrosGerais = GwEnum.Enuns.OrdenacaoCadastrosGerais.CodigoASC, Optional setorCardapio As String = "") As DataTable
        Try
            Dim tblCategoriaCommerce As DataTable
            'Validando campos obrigatórios
            Dim orderBy_AND_where As String = ""
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            'Alterando forma de apresentar
            Select Case ordenacao
                Case GwEnum.Enuns.OrdenacaoCadastrosGerais.NomeASC
                    orderBy_AND_where = " ORDER BY categoria_ecommerce ASC"
                Case GwEnum.Enuns.OrdenacaoCadastrosGerais.NomeDESC
                    orderBy_AND_where = " ORDER BY categoria_ecommerce DESC"
                Case GwEnum.Enuns.OrdenacaoCadastrosGerais.CodigoASC
                    orderBy_AND_where = " ORDER BY ordem_app ASC"
            End Select

            'Executando Consulta
            If String.IsNullOrEmpty(setorCardapio) Then
                ' GROUP BY categoria_ecommerce collapses subgroups that share a category, so id
                ' and imagem_subgrupo come from one of that category's rows.
                tblCategoriaCommerce = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,categoria_ecommerce,imagem_subgrupo FROM gw_grupo WHERE idloja='" & _idLoja & "' AND categoria_ecommerce<>'' AND excluido=0 GROUP BY categoria_ecommerce" & orderBy_AND_where, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                Dim tblMenus As New DataTable
                ' Rows are always ordered by ordenacao_submenu. The Replace calls strip the column
                ' part of the chosen clause so only its direction is appended. For example,
                ' NomeDESC gives ' ORDER BY categoria_ecommerce DESC', which is reduced to '
                ' DESC', so the query ends 'order by ordenacao_submenu   DESC'. String.Replace is
                ' case-sensitive, and the clauses above use the same capitals.
                Dim sql As String = "SELECT id, submenu as subgrupo, ordenacao_submenu, img_submenu as imagem_subgrupo FROM gw_cardapio_digital WHERE idloja='" & _idLoja & "' AND excluido=0 AND setor_cardapio='" & EscaparSql(setorCardapio) & "' order by ordenacao_submenu " & orderBy_AND_where.Replace("ORDER BY categoria_ecommerce", "").Replace("ORDER BY ordem_app", "")
                tblMenus = utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' Colour columns are added so this table has the colour columns that gw_grupo rows
                ' have. New columns start as DBNull, so the loop fills them with empty strings.
                tblMenus.Columns.Add("back_color")
                tblMenus.Columns.Add("fore_color")
                If tblMenus.Rows.Count > 0 Then
                    For i As Integer = 0 To tblMenus.Rows.Count - 1
                        tblMenus.Rows(i)("back_color") = ""
                        tblMenus.Rows(i)("fore_color") = ""
                    Next
                End If

                Return tblMenus
            End If

            Return tblCategoriaCommerce

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns, typed as Object, the active row for CategoriaApp plus Subgrupo in the store. GROUP
    ''' BY categoria_ecommerce limits the result to one row per category.
    ''' </summary>
    Public Function SelecaoSubGrupo()
        Try
            Dim tblSubgrupos As DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _categoriaApp = "" Then Throw New Exception("Categoria do App não informada!")
            If _subgrupo = "" Then Throw New Exception("Subgrupo não informado!")
            tblSubgrupos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_grupo WHERE idloja='" & _idLoja & "' AND categoria_ecommerce='" & EscaparSql(_categoriaApp) & "' AND excluido=0 AND subgrupo='" & EscaparSql(_subgrupo) & "' GROUP BY categoria_ecommerce", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Return tblSubgrupos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads names for selection lists and fills ListaGrupoSubgrupo with the same values it
    ''' returns. With FiltrarSubGrupo it lists subgroups, limited to Grupo when
    ''' FiltrarSubgrupoPorGrupo is True (the default), and repeated names stay repeated because
    ''' there is no GROUP BY. Otherwise it lists distinct groups and ignores
    ''' FiltrarSubgrupoPorGrupo.
    ''' </summary>
    Public Function CarregaGrupoSubGrupoParaSelecao(Optional FiltrarSubGrupo As Boolean = False, Optional FiltrarSubgrupoPorGrupo As Boolean = True) As DataTable
        Try
            Dim dtTabela As New DataTable
            Dim sql As String = ""

            ' The list is reset before validation, so a failed call leaves an empty list rather
            ' than the previous results.
            _listaGrupoSubGrupo = New List(Of String)

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            If FiltrarSubGrupo Then
                If FiltrarSubgrupoPorGrupo Then
                    If _grupo = "" Then Throw New Exception("Grupo não informado!")
                    sql = " AND grupo ='" & EscaparSql(_grupo) & "'"
                End If
                dtTabela = utilitarios.RealizaConecaoMysqlDataTable("Select subgrupo FROM gw_grupo WHERE idloja='" & _idLoja & "'" & sql & " AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' Rows.Count - 1 is -1 for an empty result, so the loop body never runs.
                Dim qtdeLinha As Integer = dtTabela.Rows.Count - 1
                For i As Integer = 0 To qtdeLinha
                    _listaGrupoSubGrupo.Add(dtTabela.Rows(i)("subgrupo"))
                Next
            Else
                dtTabela = utilitarios.RealizaConecaoMysqlDataTable("Select grupo FROM gw_grupo WHERE idloja='" & _idLoja & "' AND excluido=0 GROUP BY grupo", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                Dim qtdeLinha As Integer = dtTabela.Rows.Count - 1
                For i As Integer = 0 To qtdeLinha
                    _listaGrupoSubGrupo.Add(dtTabela.Rows(i)("grupo"))
                Next
            End If
            Return dtTabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Works like CarregaGrupoSubGrupoParaSelecao but reads gw_produto, so only groups or subgroups
    ''' that have active, non-disabled products appear. Products with nao_visualizar=1 are excluded
    ''' unless exibirProdutoEstoque is True. Here FiltrarSubgrupoPorGrupo defaults to False and
    ''' chooses between the distinct subgroups of Grupo and the distinct groups.
    ''' </summary>
    Public Function CarregaGrupoSubgruposQueAparecemNoPdv(Optional FiltrarSubgrupoPorGrupo As Boolean = False, Optional exibirProdutoEstoque As Boolean = False) As DataTable
        Try
            Dim dtTabela As New DataTable
            ' The filter fragment is spliced into both queries below. IIf builds both strings but
            ' keeps only one.
            Dim filtroEstoque As String = IIf(exibirProdutoEstoque = True, "", " AND nao_visualizar=0 ")

            _listaGrupoSubGrupo = New List(Of String)

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            If FiltrarSubgrupoPorGrupo Then
                If _grupo = "" Then Throw New Exception("Grupo não informado!")
                dtTabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT subgrupo FROM gw_produto WHERE idloja='" & _idLoja & "' AND excluido=0 AND desativado=0 " & filtroEstoque & " AND grupo='" & EscaparSql(_grupo) & "' GROUP BY subgrupo", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                dtTabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT grupo FROM gw_produto WHERE idloja='" & _idLoja & "' AND excluido=0 AND desativado=0 " & filtroEstoque & " GROUP BY grupo", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If

            ' Tests the same flag again so the column read matches the query that ran; the grupo
            ' query has no subgrupo column.
            If FiltrarSubgrupoPorGrupo Then
                Dim qtdeLinha As Integer = dtTabela.Rows.Count - 1
                For i As Integer = 0 To qtdeLinha
                    _listaGrupoSubGrupo.Add(dtTabela.Rows(i)("subgrupo"))
                Next
            Else
                Dim qtdeLinha As Integer = dtTabela.Rows.Count - 1
                For i As Integer = 0 To qtdeLinha
                    _listaGrupoSubGrupo.Add(dtTabela.Rows(i)("grupo"))
                Next
            End If
            Return dtTabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Takes product rows, finds the distinct subgroup names among them and returns the store's
    ''' active gw_grupo rows for those subgroups. It runs one query per name, each ordered by ordem,
    ''' and joins the results in the order the names first appear in dtProdutos. The store comes
    ''' from IdLoja, not from the product rows, and group names are not matched.
    ''' </summary>
    Public Function AppCarregaSubgrupos(dtProdutos As DataTable) As DataTable
        Try
            Dim retorno As DataTable
            Dim dtTemp As New DataTable
            Dim dtRetorno As New DataTable
            ' Group By on an anonymous type with a Key member groups rows by subgroup value. A
            ' DBNull subgroup becomes Nothing, which EscaparSql passes through and the
            ' concatenation turns into ''.
            Dim subgrupos = From row In dtProdutos.AsEnumerable() Group By resultado = New With {Key .subgrupo = row.Field(Of String)("subgrupo")} Into Group
            For Each itemGrupo In subgrupos
                dtTemp = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_grupo where excluido=0 and idloja='" & _idLoja & "' and subgrupo='" & EscaparSql(itemGrupo.resultado.subgrupo) & "' order by ordem asc", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' Clone copies the first result's columns without rows, and Merge then appends
                ' each result's rows. If dtProdutos has no rows, the returned table has no columns
                ' at all.
                If dtRetorno.Columns.Count = 0 Then dtRetorno = dtTemp.Clone
                dtRetorno.Merge(dtTemp)
            Next
            retorno = dtRetorno
            Return retorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the active row for the given group and subgroup in the license's store. When found,
    ''' it loads Grupo, Subgrupo, CategoriaApp and CategoriaId from it and returns True; otherwise
    ''' it returns False and leaves the properties unchanged. The license is loaded only if it has
    ''' no clients yet.
    ''' </summary>
    Public Async Function PesquisaPorGrupoSubGrupoAsync(grupoPesquisa As String, subGrupoPesquisa As String) As Task(Of Boolean)
        Try
            Dim tblGrupo As New DataTable
            If licenca.Cliente.Count <= 0 Then Await licenca.ObterDadosLicencaAsync
            tblGrupo = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_grupo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and grupo='" & EscaparSql(grupoPesquisa) & "' and subgrupo='" & EscaparSql(subGrupoPesquisa) & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "")
            If tblGrupo.Rows.Count > 0 Then
                _subgrupo = subGrupoPesquisa
                _grupo = grupoPesquisa
                ' CategoriaApp falls back to the subgroup name when the stored category is empty
                ' or NULL, since ToString of DBNull is ''. For example, subgroup Pizzas with no
                ' category gives CategoriaApp Pizzas.
                _categoriaApp = IIf(tblGrupo.Rows(0)("categoria_ecommerce").ToString() <> "", tblGrupo.Rows(0)("categoria_ecommerce"), subGrupoPesquisa)
                ' The numeric id is converted implicitly to the String field.
                _categoriaId = tblGrupo.Rows(0)("id")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
