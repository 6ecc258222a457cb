' Reads and selects discount or surcharge price tables stored in gw_produto_tabela for a store.
' Inicializar lazily creates the shared Funcoes and license helpers, and each data method calls it
' first; AbreSelecaoTabela only shows a selection dialog. GetDados copies one table's row into the
' properties and converts its text columns to enum values. GravaSelecaoTabela writes a chosen
' title to the mirevel row of the store. Option Compare Text makes the Select Case text matches in
' GetDados case-insensitive, and errors are rethrown with Throw, keeping the original exception.
Option Compare Text

Imports CytaRio
Imports GwEnum
Imports GwLicenca
Public Class cls_tabela_preco_pdv_orcamento

    Private utilitarios As Funcoes
    Private licenca As Gw.Licenca


    Private _codigo_operador As Long
    Private _nome_operador As String
    Private _datahora As DateTime
    Private _titulo As String
    Private _acrescimo_desconto As Enuns.AcrescimoDesconto
    Private _fator As Enuns.FatorFinanceiro
    Private _valor As Decimal
    Private _numero_tabela As Integer
    ''' <summary>
    ''' Sales point a table applies to, read from the ponto_venda column; GetListagem filters on the
    ''' same ORCAMENTO and PDV text.
    ''' </summary>
    Private _ponto_venda As Enuns.TabelaDescontoAcrescimo


    Public Property Ponto_venda() As Enuns.TabelaDescontoAcrescimo
        Get
            Return _ponto_venda
        End Get
        Set(ByVal value As Enuns.TabelaDescontoAcrescimo)
            _ponto_venda = value
        End Set
    End Property

    Public Property Numero_tabela() As Integer
        Get
            Return _numero_tabela
        End Get
        Set(ByVal value As Integer)
            _numero_tabela = value
        End Set
    End Property

    Public Property Valor() As Decimal
        Get
            Return _valor
        End Get
        Set(ByVal value As Decimal)
            _valor = value
        End Set
    End Property

    Public Property Fator() As Enuns.FatorFinanceiro
        Get
            Return _fator
        End Get
        Set(ByVal value As Enuns.FatorFinanceiro)
            _fator = value
        End Set
    End Property

    Public Property Acrescimo_desconto() As Enuns.AcrescimoDesconto
        Get
            Return _acrescimo_desconto
        End Get
        Set(ByVal value As Enuns.AcrescimoDesconto)
            _acrescimo_desconto = value
        End Set
    End Property

    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property

    Public Property Datahora() As DateTime
        Get
            Return _datahora
        End Get
        Set(ByVal value As DateTime)
            _datahora = value
        End Set
    End Property

    Public Property Nome_operador() As String
        Get
            Return _nome_operador
        End Get
        Set(ByVal value As String)
            _nome_operador = value
        End Set
    End Property

    Public Property Codigo_operador() As Long
        Get
            Return _codigo_operador
        End Get
        Set(ByVal value As Long)
            _codigo_operador = value
        End Set
    End Property

    ''' <summary>
    ''' Método para escapar valores de texto usados nos comandos SQL
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        ' Doubles backslashes and single quotes; a title such as it's is sent as it''s.
        If String.IsNullOrEmpty(valor) Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''''' <summary>
    ''''' mETODO PARA INICIALIZAR O OBJETO PRA PODER SER USADO
    ''''' </summary>
    Public Sub Inicializar(ByVal idLoja As Long)


        Try

            'verificar se é a primeira vez que está chamando o método de instância
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
                ' Server configuration is loaded only when the helper is first created, whereas
                ' the license data and store switch below are refreshed on every call.
                utilitarios.ObterConfigServidor()
            End If

            If IsNothing(licenca) Then

                licenca = New Gw.Licenca

            End If

            ' Checked after the helpers exist, so a zero or negative id leaves them created but
            ' skips both license calls.
            If idLoja <= 0 Then Throw New Exception("Id da loja inválido!")

            licenca.ObterDadosLicenca()

            licenca.AlteraDadosEmpresa(idLoja)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Public Function AbreSelecaoTabela(ByVal idLoja As Long) As String

        Try


            ' The dialog's titulo is read before Using disposes the form, so the returned text is
            ' taken while the form still exists.
            Using frm As New frm_tabela_precos(idLoja)
                frm.ShowDialog()
                Return frm.titulo
            End Using


        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Sub GravaSelecaoTabela(ByVal idLoja As Long, ByVal titulo As String, ByVal modulo As CytaRio.ModuloVendaEnum)

        Try

            Inicializar(idLoja)

            ' Only the pdv case writes anything; orcamento, delivery and other modules return
            ' without changing the database.
            Select Case modulo
                Case CytaRio.ModuloVendaEnum.orcamento


                Case CytaRio.ModuloVendaEnum.pdv

                    utilitarios.RealizaConecaoMysqlDataTable("update mirevel set delivery_tabela_preco_nome='" & EscaparSql(titulo) & "' where idloja='" & idLoja & "'", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")


                Case CytaRio.ModuloVendaEnum.delivery

                Case Else

            End Select




        Catch ex As Exception
            Throw
        End Try

    End Sub

    Public Function GetListagem(ByVal idLoja As Long, ByVal setor As Enuns.TabelaDescontoAcrescimo)

        Try

            Dim appender As String = ""

            Inicializar(idLoja)

            Select Case setor
                Case Enuns.TabelaDescontoAcrescimo.orcamento
                    appender = " and ponto_venda='ORCAMENTO'"
                Case Enuns.TabelaDescontoAcrescimo.pdv
                    appender = " and ponto_venda='PDV'"
                Case Enuns.TabelaDescontoAcrescimo.todos
                    appender = ""
            End Select

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_tabela where excluido=0 and idloja='" & idLoja & "'" & appender & " order by titulo asc", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Function GetDados(ByVal titulo As String, ByVal idLoja As Long) As Boolean

        Try

            Inicializar(idLoja)

            ' Checked after Inicializar, so an invalid store id is reported before an empty title.
            If String.IsNullOrEmpty(titulo) Then Throw New Exception("Título inválido!")

            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_tabela where excluido=0 and idloja='" & idLoja & "' and titulo='" & EscaparSql(titulo) & "' order by titulo asc", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            ' Only the first matching row is copied; with no active table of this title the method
            ' returns False and leaves the properties untouched.
            If dt.Rows.Count > 0 Then

                _codigo_operador = dt.Rows(0)("codigo_operador")
                _nome_operador = dt.Rows(0)("nome_operador")
                _datahora = dt.Rows(0)("datahora")
                _titulo = dt.Rows(0)("titulo")

                ' Text not listed here leaves the field holding its previous value, so properties
                ' can carry over from an earlier GetDados call on the same object.
                Select Case dt.Rows(0)("acrescimo_desconto")
                    Case "ACRESCIMO"
                        _acrescimo_desconto = Enuns.AcrescimoDesconto.acrescimo
                    Case "DESCONTO"
                        _acrescimo_desconto = Enuns.AcrescimoDesconto.desconto
                End Select

                ' The symbol and the word form map to the same enum value; with Option Compare
                ' Text, porcentagem in lower case also matches.
                Select Case dt.Rows(0)("fator")
                    Case "%", "PORCENTAGEM"
                        _fator = Enuns.FatorFinanceiro.porcentagem
                    Case "R$", "REAL"
                        _fator = Enuns.FatorFinanceiro.real
                End Select

                _valor = dt.Rows(0)("valor")

                _numero_tabela = dt.Rows(0)("numero_tabela")

                Select Case dt.Rows(0)("ponto_venda")
                    Case "ORCAMENTO"
                        _ponto_venda = Enuns.TabelaDescontoAcrescimo.orcamento
                    Case "PDV"
                        _ponto_venda = Enuns.TabelaDescontoAcrescimo.pdv
                End Select

                Return True


            Else

                Return False

            End If


        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
