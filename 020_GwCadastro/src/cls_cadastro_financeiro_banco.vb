' Reads and updates the bank records of a store. Each public method first calls Inicializar, which
' creates the database helper, configuration and licence objects once per instance and then, on
' every call, points the licence's company data at the given store. GetBanco fills the public
' Dados model from the first matching bank row, and SetSaldo reuses it to confirm the bank exists
' before writing the new balance. Text values placed into queries go through EscaparSql.
Option Compare Text
Imports ACBrLib.Core
Imports MireVel.Configuracao
Imports GwEnum.Model
Imports GwLicenca
Imports CytaRio
Imports CytaRio.Funcoes
Public Class cls_cadastro_financeiro_banco

    Dim utilitarios As CytaRio.Funcoes
    Dim configuracao As MireVel.Configuracao.Funcoes
    Dim licenca As Gw.Licenca

    ''' <summary>
    ''' Replaced by GetBanco on every lookup, so after a miss it holds an empty model rather than
    ''' the previous bank.
    ''' </summary>
    Public Dados As New GwEnum.Model.gw_bancoModel

    Public Sub Inicializar(ByVal idLoja As Int64)

        Try

            'carrega config do BD 
            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
                utilitarios.ObterConfigServidor()
            End If

            ' objeto responsavel pelas configurações do sistema 
            If IsNothing(configuracao) Then
                configuracao = New MireVel.Configuracao.Funcoes
                configuracao.ObterConfiguracao(0)
            End If

            'objeto responsável pela licença de uso
            If IsNothing(licenca) Then
                licenca = New Gw.Licenca
                licenca.ObterDadosLicenca()
            End If

            'atualiza as informações globais com os dados da loja selecionada
            licenca.AlteraDadosEmpresa(idLoja)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Sub SetSaldo (ByVal idloja As Int64, ByVal banco As String ,saldo As Decimal, codigoOperador As Int64,  nomeOperador As String)
        Try
            Inicializar(idloja)

            'valida si o banco escolhido é realmente válido
            If GetBanco(idloja, banco) = False Then
                Throw New Exception("Banco: " & banco & " não encontrado!")
            End If

            ' The balance is formatted with two decimals by FormataMoedaMysql and stored together
            ' with the operator and timestamp; the row is matched by store, institution name and
            ' the non-deleted flag.
            utilitarios.RealizaConecaoMysqlDataTable("Update gw_banco set saldo='" & utilitarios.FormataMoedaMysql(saldo, 2, True) & "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscaparSql(nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & idloja & "' and nome_instituicao='" & EscaparSql(banco) & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    Public Sub SetGravar(ByVal idloja As Int64, banco As GwEnum.Model.gw_bancoModel)
        Try

            Inicializar(idloja)

            Dim dt As DataTable

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    Public Function GetBanco(ByVal idLoja As Int64, ByVal nome As String) As Boolean

        Try

            ' Reused below to hold the JSON text of the query result.
            Dim criterio As String = ""

            Inicializar(idLoja)

            'validações 
            If idLoja <= Nothing Then
                Throw New Exception("Id da loja inválida!")
            End If

            If String.IsNullOrEmpty(nome) Then
                Throw New Exception("Nome do banco inválido!")
            End If

            'seta vazio para inicializar o conteudo
            Dados = New GwEnum.Model.gw_bancoModel

            'consultando para saber se a configuração já está criada 
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_banco where excluido=0 and idloja='" & idLoja & "' and nome_instituicao='" & EscaparSql(nome) & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

            ' The table serializes as a JSON array. It is read back as a list and the first
            ' matching row populates the model.
            If dt.Rows.Count > 0 Then

                'serializando para tentar convercer a string
                criterio = Newtonsoft.Json.JsonConvert.SerializeObject(dt, Newtonsoft.Json.Formatting.Indented)

                'formatando dados para serem deserializados
                Dim lista As List(Of GwEnum.Model.gw_bancoModel) = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of GwEnum.Model.gw_bancoModel))(criterio)

                'populando a variavel de dados 
                Dados = lista(0)

                Return True

            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns an empty list, never Nothing, when the store has no non-deleted banks.
    ''' </summary>
    Public Function GetListagemBancos(ByVal idloja As Int64) As List(Of GwOffice.Models.gw_banco)

        Dim Dados As New List(Of GwOffice.Models.gw_banco)

        Inicializar(idloja)

        Try

            ' The store filter comes from the licence's first client rather than from the idloja
            ' argument, which only reaches Inicializar.
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_banco WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0", TipoConexaoBancoDados.MySQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                Dados = utilitarios.ConvertDataTableToListObject(Of GwOffice.Models.gw_banco)(dt)
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return Dados

    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes for MySQL string literals, e.g. O'Brien becomes
    ''' O''Brien and a\b becomes a\\b; Nothing or an empty string is returned unchanged.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String

        If String.IsNullOrEmpty(valor) Then
            Return valor
        End If

        Return valor.Replace("\", "\\").Replace("'", "''")

    End Function

End Class
