' Reads and maintains monthly IGPM rows in gw_financeiro_igpm and renumbers a store's revenue plan
' table. Each data method first calls Inicializar, which creates the helper, configuration and
' license objects once and keeps them in fields for later calls. Queries are built as SQL text and
' run through utilitarios.RealizaConecaoMysqlDataTable on the default connection, with operator
' names and plan text passed through EscaparSql first. Deletion is soft: rows get excluido=1, and
' the IGPM reads and the renumbering only look at rows with excluido=0.
Imports GwLicenca.Gw
Imports CytaRio
Imports CytaRio.Enumeradores

Public Class cls_financeiro_config_dre

    Public PlanoConta As New cls_cadastro_financeiro_plano_conta
    Public Comissao As New CadastroFinanceiroComissao
    Public Banco As New cls_cadastro_financeiro_banco

    Dim utilitarios As CytaRio.Funcoes
    Private configuracao As MireVel.Configuracao.Funcoes
    Private licenca As GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Returns the accumulated index for one month and year, or throws if no active row exists; if
    ''' several match, the first row returned wins.
    ''' </summary>
    Public Function GetIIgpmAcumulado(mes As Integer, ano As Integer) As Decimal

        Try

            Inicializar()

            Dim table As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select acumulado from gw_financeiro_igpm where excluido=0 " &
                                                                              "and mes='" & mes & "' and ano='" & ano & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

            If table.Rows.Count = 0 Then

                Throw New Exception("igpm nao encontrado mes: " & mes & " ano: " & ano)

            End If

            Return table.Rows(0)("acumulado")

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Soft-deletes every active row for the month and year, stamping operator and time; a later
    ''' SetIgpm then inserts a fresh row instead of reviving this one.
    ''' </summary>
    Public Sub DelIgpm(mes As Integer, ano As Integer, codigoOperador As Integer, nomeOperador As String)

        Try

            Inicializar()

            utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_igpm set excluido=1,datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscaparSql(nomeOperador) & "' where mes='" & mes & "' and ano='" & ano & "' and excluido=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Sorting by month first and year descending groups the same month of different years
    ''' together, newest year first.
    ''' </summary>
    Public Function GetListegamIgpm() As DataTable

        Try

            Inicializar()

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_financeiro_igpm where excluido=0 order by mes asc,ano desc", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")


        Catch ex As Exception

            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Upsert: find the active row, insert a bare one if missing, then write the values. idLoja is
    ''' used only on insert, so an existing row keeps its store.
    ''' </summary>
    Public Sub SetIgpm(idLoja As Integer, mes As Integer, ano As Integer, valor As Decimal, acumulado As Decimal, codigoOperador As Integer, nomeOperador As String)

        Try

            Inicializar()

            Dim table As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_financeiro_igpm where mes='" & mes & "' and ano='" & ano & "' and excluido=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

            If table.Rows.Count = 0 Then

                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_financeiro_igpm (mes,ano,idloja) values ('" & mes & "','" & ano & "','" & idLoja & "')", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

                ' Re-reading is how the new row's id is obtained before the update below.
                table = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_financeiro_igpm where mes='" & mes & "' and ano='" & ano & "' and excluido=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

                If table.Rows.Count = 0 Then

                    Throw New Exception("erro ao gravar o registro!")

                End If

            End If

            ' Only the first matching id is updated; both amounts are formatted to two decimals by
            ' FormataMoedaMysql.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_igpm set valor='" + utilitarios.FormataMoedaMysql(valor, 2, True) + "',acumulado='" + utilitarios.FormataMoedaMysql(acumulado, 2, True) + "',codigo_operador='" & codigoOperador & "',nome_operador='" + EscaparSql(nomeOperador) + "',datahora='" + utilitarios.ObterDataHoraPadraoMysql + "' where id='" & table.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")


        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' The field is assigned before its load call runs, so if a load throws, later calls see a
    ''' non-null field and skip that load.
    ''' </summary>
    Public Sub Inicializar()

        Try

            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
                utilitarios.ObterConfigServidor()
            End If

            If IsNothing(configuracao) Then
                configuracao = New MireVel.Configuracao.Funcoes
                configuracao.ObterConfiguracao(0L)
            End If

            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    Public Sub ModulacaoPlanoConta(idloja As Long)

        Dim table As DataTable
        Dim tableVerif As DataTable

        Try

            Dim codigo As Integer = 1
            Dim tabela As String = "gw_planoreceita"

            Inicializar()

            ' Switches the license to the store's company before the plan table is touched.
            licenca.AlteraDadosEmpresa(CInt(idloja))

            ' One row per distinct plano1; each group gets the next codigo in the order MySQL
            ' returns the groups, starting at 1.
            table = utilitarios.RealizaConecaoMysqlDataTable("select * from " & tabela & " where excluido=0 and idloja='" & idloja & "' group by plano1", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

            If table.Rows.Count > 0 Then

                For i As Long = 0 To table.Rows.Count - 1

                    utilitarios.RealizaConecaoMysqlDataTable("update " & tabela & " set codigo='" & codigo & "' where idloja='" & idloja & "' and excluido=0 and plano1='" & EscaparSql(table.Rows(i)("plano1")) & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

                    codigo += 1

                Next

                codigo += 1

                ' Read after the first pass, so every row of a plano1 already carries that group's
                ' codigo, whichever row the grouping returns.
                table = utilitarios.RealizaConecaoMysqlDataTable("select * from " & tabela & " where excluido=0 and idloja='" & idloja & "' group by plano1,plano2", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

                For i As Long = 0 To table.Rows.Count - 1

                    ' Copies the plano1 code into plano for every row of the pair; for example, if
                    ' "Vendas" got codigo 1, all (Vendas, X) rows get plano=1.
                    utilitarios.RealizaConecaoMysqlDataTable("update " & tabela & " set plano='" & table.Rows(i)("codigo") & "' where idloja='" & idloja & "' and excluido=0 and plano1='" & EscaparSql(table.Rows(i)("plano1")) & "' and plano2='" & EscaparSql(table.Rows(i)("plano2")) & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

                Next

            End If


        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Nothing or DBNull becomes an empty string. Backslashes are doubled before quotes, so a'b
    ''' becomes a''b and c:\x becomes c:\\x.
    ''' </summary>
    Private Function EscaparSql(valor As Object) As String

        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If

        Return CStr(valor).Replace("\", "\\").Replace("'", "''")

    End Function

End Class
