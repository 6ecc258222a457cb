' Saves, loads, soft-deletes and lists printer configurations in the MySQL table mirevel_boqueta,
' with each instance mirroring one row through its private fields and the matching properties. The
' store id, company names and operator stamp come from LicencaGw.Cliente(0) and Usuario, not from
' the instance, so saving and deleting first call LicencaGw.ObterDadosLicenca. Saving finds the
' row id from the module and printing location, then writes every field in one UPDATE; loading
' needs Id set first and fills all fields from that row. Every query is built as text with
' String.Format, and the four public methods rethrow any failure as a plain Exception that carries
' only the original message.
Imports MySql.Data.MySqlClient

''' <summary>
''' One row of mirevel_boqueta per store, module and printing location, holding the main,
''' contingency and copy printers. Deletion sets excluido=1, and every read filters on excluido=0.
''' </summary>
Public Class cls_configuracao_impressora_boqueta
    Private _id As Long
    ''' <summary>
    ''' Together with the store id from the license, these two values identify a configuration row
    ''' when Id is not yet known. They are the module and local_impressao columns.
    ''' </summary>
    Private _modulos, _locaisDeimpressao As String
    Private _desativarBoqueta As Boolean
    ''' <summary>
    ''' Main printer settings, stored in the *_master columns. The port value is written to and read
    ''' from the ip_master column.
    ''' </summary>
    Private _boquetaTipoComunicacao, _boquetaModeloImpressora, _boquetaPortaImpressora As String
    Private _boquetaBip As Boolean
    ''' <summary>
    ''' Spacing for the main printer, stored in the integer column espaco_master.
    ''' </summary>
    Private _boquetaEspacamento As Integer
    ''' <summary>
    ''' Flags whether the contingency printer is used. It is written as 1 or 0 to the contingencia
    ''' column.
    ''' </summary>
    Private _contingencia As Boolean
    Private _contingenciaTipoComunicacao, _contingenciaModeloImpressora, _contingenciaPortaImpressora As String
    Private _contingenciaBip As Boolean
    Private _contingenciaEspacamento As Integer
    ''' <summary>
    ''' Flags whether a copy is printed. It is written as 1 or 0 to the copia column, and the
    ''' _copia* fields below hold that printer's settings.
    ''' </summary>
    Private _copia As Boolean
    Private _copiaTipoComunicacao, _copiaModeloImpressora, _copiaPortaImpressora As String
    Private _copiaBip As Boolean
    Private _copiaEspacamento As Integer
    ''' <summary>
    ''' Printer column count, stored in impressora_colunas. The UPDATE writes it as a quoted
    ''' literal.
    ''' </summary>
    Private _colunas As Integer

    Public Property Colunas() As Integer
        Get
            Return _colunas
        End Get
        Set(value As Integer)
            _colunas = value
        End Set
    End Property
    Public Property CopiaEspacamento() As Integer
        Get
            Return _CopiaEspacamento
        End Get
        Set(value As Integer)
            _CopiaEspacamento = value
        End Set
    End Property
    Public Property CopiaBip() As Boolean
        Get
            Return _CopiaBip
        End Get
        Set(value As Boolean)
            _CopiaBip = value
        End Set
    End Property
    Public Property CopiaPortaImpressora() As String
        Get
            Return _CopiaPortaImpressora
        End Get
        Set(value As String)
            _CopiaPortaImpressora = value
        End Set
    End Property
    Public Property CopiaModeloImpressora() As String
        Get
            Return _CopiaModeloImpressora
        End Get
        Set(value As String)
            _CopiaModeloImpressora = value
        End Set
    End Property
    Public Property CopiaTipoComunicacao() As String
        Get
            Return _CopiaTipoComunicacao
        End Get
        Set(value As String)
            _CopiaTipoComunicacao = value
        End Set
    End Property
    Public Property Copia() As Boolean
        Get
            Return _Copia
        End Get
        Set(value As Boolean)
            _Copia = value
        End Set
    End Property
    Public Property ContingenciaEspacamento() As Integer
        Get
            Return _ContingenciaEspacamento
        End Get
        Set(value As Integer)
            _ContingenciaEspacamento = value
        End Set
    End Property
    Public Property ContingenciaBip() As Boolean
        Get
            Return _ContingenciaBip
        End Get
        Set(value As Boolean)
            _ContingenciaBip = value
        End Set
    End Property
    Public Property ContingenciaPortaImpressora() As String
        Get
            Return _ContingenciaPortaImpressora
        End Get
        Set(value As String)
            _ContingenciaPortaImpressora = value
        End Set
    End Property
    Public Property ContingenciaModeloImpressora() As String
        Get
            Return _ContingenciaModeloImpressora
        End Get
        Set(value As String)
            _ContingenciaModeloImpressora = value
        End Set
    End Property
    Public Property ContingenciaTipoComunicacao() As String
        Get
            Return _ContingenciaTipoComunicacao
        End Get
        Set(value As String)
            _ContingenciaTipoComunicacao = value
        End Set
    End Property
    Public Property Contingencia() As Boolean
        Get
            Return _Contingencia
        End Get
        Set(value As Boolean)
            _Contingencia = value
        End Set
    End Property
    Public Property BoquetaEspacamento() As Integer
        Get
            Return _boquetaEspacamento
        End Get
        Set(value As Integer)
            _boquetaEspacamento = value
        End Set
    End Property
    Public Property BoquetaBip() As Boolean
        Get
            Return _BoquetaBip
        End Get
        Set(value As Boolean)
            _BoquetaBip = value
        End Set
    End Property
    Public Property BoquetaPortaImpressora() As String
        Get
            Return _BoquetaPortaImpressora
        End Get
        Set(value As String)
            _BoquetaPortaImpressora = value
        End Set
    End Property
    Public Property BoquetaModeloImpressora() As String
        Get
            Return _BoquetaModeloImpressora
        End Get
        Set(value As String)
            _BoquetaModeloImpressora = value
        End Set
    End Property
    Public Property BoquetaTipoComunicacao() As String
        Get
            Return _BoquetaTipoComunicacao
        End Get
        Set(value As String)
            _BoquetaTipoComunicacao = value
        End Set
    End Property
    Public Property DesativarBoqueta() As Boolean
        Get
            Return _DesativarBoqueta
        End Get
        Set(value As Boolean)
            _DesativarBoqueta = value
        End Set
    End Property
    Public Property LocaisDeImpressao() As String
        Get
            Return _locaisDeimpressao
        End Get
        Set(value As String)
            _locaisDeimpressao = value
        End Set
    End Property
    Public Property Modulos() As String
        Get
            Return _Modulos
        End Get
        Set(value As String)
            _Modulos = value
        End Set
    End Property
    ''' <summary>
    ''' A value of zero or less means the row id is not known. GravarconfiguracaoBoquetaPorId then
    ''' resolves or creates the row and stores its id here, and CarregarConfiguracoesBoquetaPorId
    ''' refuses to run.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return _id
        End Get
        Set(value As Long)
            _id = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for Nothing, so an unset text field is saved as '' instead of
    ''' failing on ToString. Any other value is turned to text and passed through
    ''' MySqlHelper.EscapeString, so quotes inside it cannot end the single-quoted literals the
    ''' queries build.
    ''' </summary>
    Private Shared Function EscaparSql(valor As Object) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor.ToString())
    End Function

    ''' <summary>
    ''' Upsert keyed on Id, or on store, module and location when Id is zero or less. It finishes
    ''' with one UPDATE that rewrites every column and also stamps the operator, the time and the
    ''' company names.
    ''' </summary>
    Public Sub GravarconfiguracaoBoquetaPorId()
        Try
            ' The store id and company names used below come from LicencaGw.Cliente(0), so the
            ' license data has to be loaded before any query is built.
            If Not LicencaGw.ObterDadosLicenca() Then
                Throw New Exception("Erro na gravação das configurações!" & vbNewLine &
                                    "Não foi possível obter dados da licença!")
            End If
            Dim dt As New DataTable
            ' The lookup runs only without a known id. When Id is already positive, dt stays
            ' empty, both row checks below are skipped, and the row is updated directly by that
            ' id.
            If _id <= 0 Then
                dt = UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("SELECT * FROM mirevel_boqueta WHERE excluido=0 AND modulo='{0}' AND idloja={1} and local_impressao='{2}'",
                                                                                EscaparSql(_modulos),
                                                                                LicencaGw.Cliente(0).DadosFiscais.IdLoja,
                                                                                EscaparSql(_locaisDeimpressao)),
                                                                                CytaRio.TipoConexaoBancoDados.ConexaoSIM,
                                                                                "",
                                                                                "evrafen")
            End If
            If dt.Rows.Count > 0 Then
                ' Adopts an existing active row for the same store, module and location. For
                ' example, with Id 0 and a matching row whose id is 7, Id becomes 7, no insert
                ' runs, and row 7 is updated.
                _id = CLng(dt.Rows(0)("id"))
            End If
            If _id <= 0 Then
                ' Inserts a minimal row holding only the key and audit columns. The UPDATE below
                ' fills in every printer setting, so both statements must run for the row to be
                ' complete.
                UtilitariosDll.RealizaConecaoMysqlDataTable("INSERT INTO mirevel_boqueta(idloja,codigo_operador,nome_operador,fantasia,razao,datahora,modulo,local_impressao)" &
                                                            String.Format("VALUES({0},{1},'{2}','{3}',
                                                            '{4}','{5}','{6}','{7}')", LicencaGw.Cliente(0).DadosFiscais.IdLoja,
                                                                                      Usuario.Codigo,
                                                                                      EscaparSql(Usuario.NomeCompleto),
                                                                                      EscaparSql(LicencaGw.Cliente(0).DadosFiscais.Fantasia),
                                                                                      EscaparSql(LicencaGw.Cliente(0).DadosFiscais.RazaoSocial),
                                                                                      UtilitariosDll.FormataDataHoraMysql(Date.Now),
                                                                                      EscaparSql(_modulos), EscaparSql(_locaisDeimpressao)),
                                                            CytaRio.TipoConexaoBancoDados.ConexaoSIM,
                                                            "",
                                                            "evrafen")
                ' Re-reads by the same key to learn the id of the row just inserted, for example
                ' 12, because the insert helper's result is not used here.
                dt = UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("SELECT * FROM mirevel_boqueta WHERE excluido=0 AND modulo='{0}' AND idloja={1} and local_impressao='{2}'",
                                       EscaparSql(_modulos),
                                       LicencaGw.Cliente(0).DadosFiscais.IdLoja,
                                       EscaparSql(_locaisDeimpressao)),
                                       CytaRio.TipoConexaoBancoDados.ConexaoSIM,
                                       "",
                                       "evrafen")
            End If
            If dt.Rows.Count > 0 Then
                _id = CLng(dt.Rows(0)("id"))
            End If
            ' The WHERE clause filters on id alone, so a positive Id supplied by the caller is
            ' updated whatever its store or excluido value. Booleans become 1 or 0 through IIf,
            ' and numbers are put into the text unquoted except the column count.
            UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("UPDATE mirevel_boqueta SET local_impressao='{0}',desativado={1},tipo_comunicacao_master='{2}'
                                                          ,modelo_master='{3}',ip_master='{4}',bip_master={5},espaco_master={6}
                                                          ,contingencia={7},tipo_comunicacao_contingencia='{8}',modelo_contingencia='{9}'
                                                          ,ip_contingencia='{10}',bip_contingencia={11},espaco_contingencia={12},copia={13}
                                                          ,tipo_comunicacao_copia='{14}',modelo_copia='{15}',ip_copia='{16}',bip_copia={17}
                                                          ,espaco_copia={18},codigo_operador={19},nome_operador='{20}',datahora='{21}'
                                                          ,fantasia='{22}',razao='{23}',modulo='{24}'
                                                          ,impressora_colunas='{25}' WHERE id={26}",
                                                           EscaparSql(_locaisDeimpressao),
                                                           IIf(_desativarBoqueta, 1, 0),
                                                           EscaparSql(_boquetaTipoComunicacao),
                                                           EscaparSql(_boquetaModeloImpressora),
                                                           EscaparSql(_boquetaPortaImpressora),
                                                           IIf(_boquetaBip, 1, 0),
                                                           _boquetaEspacamento,
                                                           IIf(_contingencia, 1, 0),
                                                           EscaparSql(_contingenciaTipoComunicacao),
                                                           EscaparSql(_contingenciaModeloImpressora),
                                                           EscaparSql(_contingenciaPortaImpressora),
                                                           IIf(_contingenciaBip, 1, 0),
                                                           _contingenciaEspacamento,
                                                           IIf(_copia, 1, 0),
                                                           EscaparSql(_copiaTipoComunicacao),
                                                           EscaparSql(_copiaModeloImpressora),
                                                           EscaparSql(_copiaPortaImpressora),
                                                           IIf(_copiaBip, 1, 0),
                                                           _copiaEspacamento,
                                                           Usuario.Codigo,
                                                           EscaparSql(Usuario.NomeCompleto),
                                                           UtilitariosDll.FormataDataHoraMysql(Date.Now),
                                                           EscaparSql(LicencaGw.Cliente(0).DadosFiscais.Fantasia),
                                                           EscaparSql(LicencaGw.Cliente(0).DadosFiscais.RazaoSocial),
                                                           EscaparSql(_modulos),
                                                           _colunas,
                                                           _id),
                                                 CytaRio.TipoConexaoBancoDados.ConexaoSIM,
                                                            "",
                                                            "evrafen")

        Catch ex As Exception
            ' Only the message is kept, so callers see a plain Exception whatever the original
            ' exception type was.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills every field from the active row whose id is in Id. That value must be set beforehand,
    ''' for example from an item returned by ObterConfiguracoesCadastradas.
    ''' </summary>
    Public Sub CarregarConfiguracoesBoquetaPorId()
        Try
            If _id <= 0 Then
                Throw New Exception("Id do registro não informado!")
            End If
            Dim dt As New DataTable
            dt = UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("SELECT * FROM mirevel_boqueta WHERE excluido=0 AND id={0}",
                                                                           _id),
                                                                           CytaRio.TipoConexaoBancoDados.ConexaoSIM,
                                                                           "",
                                                                           "evrafen")
            ' Zero rows means the id does not exist or the row has been soft-deleted.
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível obter dados da configuração selecionada." & vbNewLine &
                                    "O id do registro informado não retornou dados!")
            End If
            If dt.Rows.Count > 1 Then
                Throw New Exception("O id da configuração informado retornou mais de um registro!")
            End If
            ' CInt and CStr throw on a DBNull value, so a NULL in any column read here makes the
            ' whole load fail through the catch below.
            _colunas = CInt(dt.Rows(0)("impressora_colunas"))
            _id = CLng(dt.Rows(0)("id"))
            _modulos = CStr(dt.Rows(0)("modulo"))
            _locaisDeimpressao = CStr(dt.Rows(0)("local_impressao"))
            ' Only a stored value of exactly 1 turns this on. A stored 2, for example, loads as
            ' False, while the bip flags below use CBool and treat any nonzero value as True.
            _desativarBoqueta = CBool(IIf(dt.Rows(0)("desativado") = 1, True, False))
            _boquetaTipoComunicacao = CStr(dt.Rows(0)("tipo_comunicacao_master"))
            _boquetaModeloImpressora = CStr(dt.Rows(0)("modelo_master"))
            _boquetaPortaImpressora = CStr(dt.Rows(0)("ip_master"))
            _boquetaBip = CBool(dt.Rows(0)("bip_master"))
            _boquetaEspacamento = CInt(dt.Rows(0)("espaco_master"))
            _contingencia = CBool(IIf(dt.Rows(0)("contingencia") = 1, True, False))
            _contingenciaTipoComunicacao = CStr(dt.Rows(0)("tipo_comunicacao_contingencia"))
            _contingenciaModeloImpressora = CStr(dt.Rows(0)("modelo_contingencia"))
            _contingenciaPortaImpressora = CStr(dt.Rows(0)("ip_contingencia"))
            _contingenciaBip = CBool(dt.Rows(0)("bip_contingencia"))
            _contingenciaEspacamento = CInt(dt.Rows(0)("espaco_contingencia"))
            _copia = CBool(IIf(dt.Rows(0)("copia") = 1, True, False))
            _copiaTipoComunicacao = CStr(dt.Rows(0)("tipo_comunicacao_copia"))
            _copiaModeloImpressora = CStr(dt.Rows(0)("modelo_copia"))
            _copiaPortaImpressora = CStr(dt.Rows(0)("ip_copia"))
            _copiaBip = CBool(dt.Rows(0)("bip_copia"))
            _copiaEspacamento = CInt(dt.Rows(0)("espaco_copia"))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft delete that marks the row excluido=1 and records the operator and time. The WHERE
    ''' clause also needs the license's store id and excluido=0, so the row is left as it was if it
    ''' belongs to another store or was already deleted.
    ''' </summary>
    Public Sub ExcluirConfiguracaoPorId()
        Try
            ' The store id in the WHERE clause comes from the license, so the license has to be
            ' loaded first.
            If Not LicencaGw.ObterDadosLicenca() Then
                Throw New Exception("Não foi possivel obter dados da licença!")
            End If
            If _id <= 0 Then
                Throw New Exception("Id não informado para a exclusão do registro!")
            End If
            ' The helper's result is not checked, so an UPDATE that matches no row still returns
            ' without error.
            UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("UPDATE mirevel_boqueta SET excluido=1,codigo_operador={0},nome_operador='{1}'
,datahora='{2}' WHERE idloja={3} AND excluido=0 AND id={4}",
Usuario.Codigo, EscaparSql(Usuario.NomeCompleto),
UtilitariosDll.FormataDataHoraMysql(Date.Now),
LicencaGw.Cliente(0).DadosFiscais.IdLoja,
_id),
CytaRio.TipoConexaoBancoDados.ConexaoSIM,
"",
"evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one new instance per active row of the license's store, in the order MySQL returns
    ''' them. It returns an empty list when there are none. It does not call
    ''' LicencaGw.ObterDadosLicenca, so the license data must already be loaded by an earlier call.
    ''' </summary>
    Public Function ObterConfiguracoesCadastradas() As List(Of cls_configuracao_impressora_boqueta)
        Try
            Dim dt As New DataTable, list As New List(Of cls_configuracao_impressora_boqueta)
            dt = UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("SELECT * FROM mirevel_boqueta WHERE idloja={0} AND excluido=0",
                                                                           LicencaGw.Cliente(0).DadosFiscais.IdLoja),
                                                                           CytaRio.TipoConexaoBancoDados.ConexaoSIM,
                                                                            "",
                                                                           "evrafen")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    list.Add(New cls_configuracao_impressora_boqueta With {
                             .Id = CLng(dt.Rows(i)("id")),
                             .Modulos = CStr(dt.Rows(i)("modulo")),
                             .LocaisDeImpressao = CStr(dt.Rows(i)("local_impressao")),
                             .DesativarBoqueta = CBool(dt.Rows(i)("desativado")),
                             .BoquetaTipoComunicacao = CStr(dt.Rows(i)("tipo_comunicacao_master")),
                             .BoquetaModeloImpressora = CStr(dt.Rows(i)("modelo_master")),
                             .BoquetaPortaImpressora = CStr(dt.Rows(i)("ip_master")),
                             .BoquetaBip = CBool(dt.Rows(i)("bip_master")),
                             .BoquetaEspacamento = CInt(dt.Rows(i)("espaco_master")),
                             .Contingencia = CBool(dt.Rows(i)("contingencia")),
                             .ContingenciaTipoComunicacao = CStr(dt.Rows(i)("tipo_comunicacao_contingencia")),
                             .ContingenciaModeloImpressora = CStr(dt.Rows(i)("modelo_contingencia")),
                             .ContingenciaPortaImpressora = CStr(dt.Rows(i)("ip_contingencia")),
                             .ContingenciaBip = CBool(dt.Rows(i)("bip_contingencia")),
                             .ContingenciaEspacamento = CInt(dt.Rows(i)("espaco_contingencia")),
                             .Copia = CBool(dt.Rows(i)("copia")),
                             .CopiaTipoComunicacao = CStr(dt.Rows(i)("tipo_comunicacao_copia")),
                             .CopiaModeloImpressora = CStr(dt.Rows(i)("modelo_copia")),
                             .CopiaPortaImpressora = CStr(dt.Rows(i)("ip_copia")),
                             .CopiaBip = CBool(dt.Rows(i)("bip_copia")),
                             .CopiaEspacamento = CInt(dt.Rows(i)("espaco_copia"))
                    })
                Next
            End If
            ' The list is never Nothing. With no rows it is returned empty rather than raising an
            ' error.
            Return list
        Catch ex As Exception
            ' Conversion errors from any row, such as a NULL column, end the whole call, and no
            ' partial list is returned.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
