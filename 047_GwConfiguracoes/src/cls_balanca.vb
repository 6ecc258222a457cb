' Loads, edits and saves one register's scale settings together with the label model and check
' digit stored in mirevel. CarregaConfiguracao fills the fields from gw_config_cx and then from
' mirevel, and GravaConfiguracao and GravaConfiguracaoGeral write the same fields back to those
' two tables, so a caller loads, changes properties and then saves. The category methods list, add
' and soft-delete gw_config_balanca rows scoped to the IdLoja and NumeroCaixa of
' LicencaGw.Cliente(0). Each public method rethrows any failure as a plain Exception carrying only
' the original message.
Imports CytaRio
Imports MySql.Data.MySqlClient

''' <summary>
''' Holds one register's scale settings from its gw_config_cx row and the shop-wide label format
''' from mirevel. The category methods work on gw_config_balanca for the licensed shop and
''' register.
''' </summary>
Public Class cls_balanca

    'balanca
    Private _balanca As Boolean
    Private _modelo As String
    Private _portaSerial As String
    ''' <summary>
    ''' Saved by concatenating the Double into a quoted string, so a speed of 9600 is written as
    ''' '9600'.
    ''' </summary>
    Private _velocidade As Double

    'modelo etiqueta
    Private _balancaModeloEtiqueta As String
    Private _balancaDigitoVerificador As Integer

    'balanca automática
    Private _balancaAutomatica As String
    Private _balancaAutomaticaNumero As Long
    Private _balancaCodigoProduto As Long
    Private _balancaDescricaoProduto As String
    ''' <summary>
    ''' Used only by GravaCategoriaBalanca; CarregaConfiguracao does not fill it.
    ''' </summary>
    Private _balancaCategoria As String
    Private _balancaExibirPeso As Boolean
    Private _balancaExibirUnitario As Boolean
    Private _balancaExibirTotal As Boolean
    Private _balancaNumeracaoAutomatica As Boolean
    Private _balancaImprimirComanda As Boolean
    Private _exibirTotaisPedido As Boolean

    Property ExibirTotaisPedido() As Boolean
        Get
            Return _exibirTotaisPedido
        End Get
        Set(ByVal Value As Boolean)
            _exibirTotaisPedido = Value
        End Set
    End Property
    Property BalancaImprimirComanda() As Boolean
        Get
            Return _balancaImprimirComanda
        End Get
        Set(ByVal Value As Boolean)
            _balancaImprimirComanda = Value
        End Set
    End Property
    Property BalancaNumeracaoAutomatica() As Boolean
        Get
            Return _balancaNumeracaoAutomatica
        End Get
        Set(ByVal Value As Boolean)
            _balancaNumeracaoAutomatica = Value
        End Set
    End Property
    Property BalancaExibirTotal() As Boolean
        Get
            Return _balancaExibirTotal
        End Get
        Set(ByVal Value As Boolean)
            _balancaExibirTotal = Value
        End Set
    End Property

    Property BalancaExibirUnitario() As Boolean
        Get
            Return _balancaExibirUnitario
        End Get
        Set(ByVal Value As Boolean)
            _balancaExibirUnitario = Value
        End Set
    End Property
    Property BalancaExibirPeso() As Boolean
        Get
            Return _balancaExibirPeso
        End Get
        Set(ByVal Value As Boolean)
            _balancaExibirPeso = Value
        End Set
    End Property
    Property BalancaCategoria() As String
        Get
            Return _balancaCategoria
        End Get
        Set(ByVal Value As String)
            _balancaCategoria = Value
        End Set
    End Property
    Property BalancaDescricaoProduto() As String
        Get
            Return _balancaDescricaoProduto
        End Get
        Set(ByVal Value As String)
            _balancaDescricaoProduto = Value
        End Set
    End Property
    Property BalancaCodigoProduto() As Long
        Get
            Return _balancaCodigoProduto
        End Get
        Set(ByVal Value As Long)
            _balancaCodigoProduto = Value
        End Set
    End Property
    Property BalancaAutomaticaNumero() As Long
        Get
            Return _balancaAutomaticaNumero
        End Get
        Set(ByVal Value As Long)
            _balancaAutomaticaNumero = Value
        End Set
    End Property
    Property BalancaAutomatica() As String
        Get
            Return _balancaAutomatica
        End Get
        Set(ByVal Value As String)
            _balancaAutomatica = Value
        End Set
    End Property
    Property BalancaDigitoVerificador() As Integer
        Get
            Return _balancaDigitoVerificador
        End Get
        Set(ByVal Value As Integer)
            _balancaDigitoVerificador = Value
        End Set
    End Property
    Property BalancaModeloEtiqueta() As String
        Get
            Return _balancaModeloEtiqueta
        End Get
        Set(ByVal Value As String)
            _balancaModeloEtiqueta = Value
        End Set
    End Property

    ''' <summary>
    ''' Velocidade que é enviada para o dispositivo
    ''' </summary>
    Property Velocidade() As Double
        Get
            Return _velocidade
        End Get
        Set(ByVal Value As Double)
            _velocidade = Value
        End Set
    End Property
    ''' <summary>
    ''' Porta que está as configurações
    ''' </summary>
    Property PortaSerial() As String
        Get
            Return _portaSerial
        End Get
        Set(ByVal Value As String)
            _portaSerial = Value
        End Set
    End Property
    ''' <summary>
    ''' Modelo do dispositivo
    ''' </summary>
    Property Modelo() As String
        Get
            Return _modelo
        End Get
        Set(ByVal Value As String)
            _modelo = Value
        End Set
    End Property

    Property Balanca() As Boolean
        Get
            Return _balanca
        End Get
        Set(ByVal Value As Boolean)
            _balanca = Value
        End Set
    End Property

    ''' <summary>
    ''' Turns Nothing into an empty string so the SQL text never gets a missing value. Otherwise
    ''' MySqlHelper.EscapeString escapes quote and backslash characters so the value can sit inside
    ''' the single-quoted literals built by the methods below.
    ''' </summary>
    Private Shared Function EscapaTexto(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravaCategoriaBalanca()
        Try
            Dim data As DataTable = New DataTable

            ' In Visual Basic, Nothing compares equal to "", so a category that was never set is
            ' rejected here as well.
            If _balancaCategoria = "" Then
                Throw New Exception("Categoria inválida!")
            End If

            ' The field itself is overwritten, so the lookup and the insert use the same cleaned
            ' text, and the caller sees the cleaned value afterwards.
            _balancaCategoria = UtilitariosDll.RemoveAcentuacao(_balancaCategoria, False, True, 100, True, True, False, False, False)

            ' Only rows with excluido=0 are checked, so a category deleted through
            ' ExcluiCategoriaBalanca does not stop the same description from being added again.
            data = UtilitariosDll.RealizaConecaoMysqlDataTable("select * from gw_config_balanca where excluido=0 and idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa & "' and descricao='" & EscapaTexto(_balancaCategoria) & "'", TipoConexaoBancoDados.Belnonex, "", "evrafen")

            If data.Rows.Count <= 0 Then
                ' Only idloja, descricao and numero_caixa are given, so every other column takes
                ' its table default. When the description already exists, nothing is written and
                ' no error is raised.
                UtilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_config_balanca (idloja,descricao,numero_caixa) values ('" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "','" & EscapaTexto(_balancaCategoria) & "','" & LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa & "')", TipoConexaoBancoDados.Belnonex, "", "evrafen")
            End If

        Catch ex As Exception
            ' The new exception keeps only the message, so the original exception type and stack
            ' trace are lost to callers.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes every register field back to the gw_config_cx row with this id. It also stamps the
    ''' current time and the code and name of the logged-in Usuario.
    ''' </summary>
    Public Sub GravaConfiguracao(ByVal idConfigCx As Integer)
        Try
            ' The balanca flag goes through IIf and is stored as '1' or '0'. The balancao_exibir
            ' and related Booleans are concatenated unquoted, so True produces the SQL keyword
            ' TRUE, which MySQL stores as 1. An id that matches no row updates nothing and raises
            ' no error.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set balanca='" & IIf(_balanca, 1, 0) & "',modelo_balanca='" & EscapaTexto(_modelo) & "',porta_serial_balanca='" & EscapaTexto(_portaSerial) & "',velocidade_balanca_cx='" & _velocidade & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',codigo_operador='" & EscapaTexto(CStr(Usuario.Codigo)) & "',nome_operador='" & EscapaTexto(Usuario.NomeCompleto) & "',balancao_automatica='" & EscapaTexto(_balancaAutomatica) & "',balancao_numero='" & _balancaAutomaticaNumero & "',balancao_codigo_produto='" & _balancaCodigoProduto & "',balancao_descricao_produto='" & EscapaTexto(_balancaDescricaoProduto) & "',balancao_exibir_peso=" & _balancaExibirPeso & ",balancao_exibir_unitario=" & _balancaExibirUnitario & ",balancao_exibir_total=" & _balancaExibirTotal & ",balancao_numeracao_automatica=" & _balancaNumeracaoAutomatica & ",balancao_imprimir_comanda=" & _balancaImprimirComanda & " where id='" & idConfigCx & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes only the label model and check digit, to the mirevel row with this id. A caller that
    ''' changed register fields must also call GravaConfiguracao.
    ''' </summary>
    Public Sub GravaConfiguracaoGeral(ByVal idConfig As Integer)
        Try
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set balanca_modelo_etiqueta='" & EscapaTexto(_balancaModeloEtiqueta) & "',balanca_modelo_etiqueta_digito='" & _balancaDigitoVerificador & "' where id='" & idConfig & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub ExcluiCategoriaBalanca(idRegistro As Long)
        Try
            ' Zero and negative ids are rejected before any query runs.
            If idRegistro <= 0 Then
                Throw New Exception("Registro inválido!")
            End If

            ' The row is kept and only marked excluido=1. GetAllCategoriasBalanca and the
            ' duplicate check in GravaCategoriaBalanca skip it from then on. The update filters by
            ' id alone, not by shop or register.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_config_balanca set excluido=1 where id='" & idRegistro & "'", TipoConexaoBancoDados.Belnonex, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Function GetAllCategoriasBalanca() As DataTable
        Try
            ' Returns the live categories of the licensed shop and register, ordered by ascending
            ' id. An empty table means none exist.
            Return UtilitariosDll.RealizaConecaoMysqlDataTable("select * from gw_config_balanca where excluido=0 and idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id asc", TipoConexaoBancoDados.Belnonex, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the gw_config_cx row exists and the fields have been filled. Returns False
    ''' when it does not, leaving every field unchanged and never querying mirevel.
    ''' </summary>
    Public Function CarregaConfiguracao(ByVal idConfigCx As Integer, ByVal idConfiguracao As Integer) As Boolean
        Try
            Dim data As New DataTable

            data = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where id='" & idConfigCx & "'")

            If data.Rows.Count > 0 Then

                ' Each Item value is an Object converted implicitly to the field's type; for
                ' example, a stored 1 becomes True. A value that cannot convert, such as a
                ' database null, throws, and the exception is rethrown with its message only.
                _balancaExibirPeso = data.Rows(0).Item("balancao_exibir_peso")
                _balancaExibirUnitario = data.Rows(0).Item("balancao_exibir_unitario")
                _balancaExibirTotal = data.Rows(0).Item("balancao_exibir_total")
                _balancaNumeracaoAutomatica = data.Rows(0).Item("balancao_numeracao_automatica")
                _balancaImprimirComanda = data.Rows(0).Item("balancao_imprimir_comanda")
                _balancaCodigoProduto = data.Rows(0).Item("balancao_codigo_produto")
                _balancaDescricaoProduto = data.Rows(0).Item("balancao_descricao_produto")
                _balancaAutomatica = data.Rows(0).Item("balancao_automatica")
                _balancaAutomaticaNumero = data.Rows(0).Item("balancao_numero")


                ' This reads back the '1' or '0' that GravaConfiguracao writes for the balanca
                ' flag.
                _balanca = data.Rows(0).Item("balanca")
                _modelo = data.Rows(0).Item("modelo_balanca")
                _portaSerial = data.Rows(0).Item("porta_serial_balanca")
                _velocidade = data.Rows(0).Item("velocidade_balanca_cx")


                ' The shop-wide label format is read only after the register row is found. If the
                ' mirevel row is missing, the label fields keep their previous values and
                ' the method still returns True.
                data = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select balanca_modelo_etiqueta,balanca_modelo_etiqueta_digito from mirevel where id='" & idConfiguracao & "'")

                If data.Rows.Count > 0 Then
                    _balancaModeloEtiqueta = data.Rows(0).Item("balanca_modelo_etiqueta")
                    ' The check digit is converted to Integer, matching the way
                    ' GravaConfiguracaoGeral writes it as a number inside quotes.
                    _balancaDigitoVerificador = data.Rows(0).Item("balanca_modelo_etiqueta_digito")
                End If

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
