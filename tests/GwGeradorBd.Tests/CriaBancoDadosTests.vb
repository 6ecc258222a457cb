' Checks the database built by the shared BancoGerado fixture: tables, procedures, column types,
' indexes, the bi user and the status messages. It also compares the schema with the names the
' programs' own SQL uses. Two tests change the shared state. NovaExecucaoAtualizaSemPerderDados
' drops a column and regenerates evrafen, and LojaGanhaOSeuBanco builds and removes evrafen77;
' each adds its messages to Status. The schema checks rely on every regeneration restoring what
' the first run made.
Imports Xunit

<Collection("BancoGerado")>
Public Class CriaBancoDadosTests

    ''' <summary>
    ''' Needed only for Status and Gera; the static helpers are reached through the class.
    ''' </summary>
    Private ReadOnly _banco As BancoGerado

    Public Sub New(banco As BancoGerado)
        _banco = banco
    End Sub

    <Fact>
    Public Sub CriaOBancoNumServidorVazio()
        Dim tabelas = BancoGerado.Tabelas("evrafen")
        Assert.Contains("gw_vendas", tabelas)
        Assert.Contains("mirevel", tabelas)
        Assert.Contains("gw_troco_extra", tabelas)
        ' Names are upper-cased so the checks do not depend on the case the server reports.
        Dim procedures = BancoGerado.Executa("SELECT ROUTINE_NAME FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA='evrafen' AND ROUTINE_TYPE='PROCEDURE'").
            Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString().ToUpperInvariant()).ToList()
        Assert.Contains("ADD_COLUMN", procedures)
        Assert.Contains("ADD_INDEX", procedures)
        Assert.Contains("ADD_USER", procedures)
        ' Status holds the messages of every run so far, so this passes if any run reported the
        ' text.
        Assert.Contains("Executando modulação...", _banco.Status)
    End Sub

    <Fact>
    Public Sub CadaTabelaDoCodigoExisteDepoisDaGeracao()
        Dim existentes = BancoGerado.Tabelas("evrafen")
        ' Any table named in the programs' SQL that the generator never created is listed in the
        ' failure message.
        Dim faltando = BancoGerado.TabelasDoCodigo().Where(Function(t) Not existentes.Contains(t)).ToList()
        Assert.True(faltando.Count = 0, "Tabelas sem criação: " & String.Join(", ", faltando))
    End Sub

    <Fact>
    Public Sub CadaColunaGravadaPeloCodigoExisteDepoisDaGeracao()
        Dim existentes As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each l As DataRow In BancoGerado.Executa("SELECT CONCAT(TABLE_NAME, '.', COLUMN_NAME) FROM information_schema.COLUMNS WHERE TABLE_SCHEMA='evrafen'").Rows
            existentes.Add(l(0).ToString())
        Next
        Dim pares = BancoGerado.ColunasDoCodigo()
        ' Guards the scan itself: if the regular expressions stopped matching the code, an almost
        ' empty set would pass the check below.
        Assert.True(pares.Count > 500, "poucas colunas lidas do código: " & pares.Count)
        Dim faltando = pares.Where(Function(p) Not existentes.Contains(p)).ToList()
        Assert.True(faltando.Count = 0, "Colunas sem criação: " & String.Join(", ", faltando))
    End Sub

    <Fact>
    Public Sub TiposNumericosCriamColunasEIndices()
        ' gw_config_delivery_km and mirevel give the kind as a number (0 flag, 1 decimal, 2 text, 4 date-time, 6 whole number, 7 index).
        Dim km = BancoGerado.Colunas("evrafen", "gw_config_delivery_km")
        Assert.StartsWith("int", km("idloja"))
        Assert.StartsWith("bigint", km("codigo_operador"))
        Assert.StartsWith("varchar", km("fantasia"))
        Assert.Equal("datetime", km("datahora"))
        ' Flag columns must be exactly int(1), so these use Equal, while the other kinds only fix
        ' the type's prefix.
        Assert.Equal("int(1)", km("excluido"))
        Assert.StartsWith("decimal", km("valor"))
        Assert.Equal("int(1)", BancoGerado.Colunas("evrafen", "mirevel")("nfce_contingencia"))
        ' DISTINCT because STATISTICS has one row per column of a multi-column index.
        Dim indices = BancoGerado.Executa("SELECT DISTINCT INDEX_NAME FROM information_schema.STATISTICS WHERE TABLE_SCHEMA='evrafen' AND TABLE_NAME='gw_config_delivery_km'").
            Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToList()
        Assert.Contains("km_inicio", indices)
        ' The plain column fantasia gets no index of its own, while km_inicio does.
        Assert.DoesNotContain("fantasia", indices)
    End Sub

    <Fact>
    Public Sub ColunasTemOTipoQueOsProgramasLeem()
        ' Text that the sale and fiscal code write and compare as text: no blob (tcBinario indexes), no number.
        For Each par In {"gw_vendas.setor_lancamento", "gw_vendas.integracao_guid", "gw_vendas.ecf_iptt", "gw_vendas.desconto_acrescimo",
                         "gw_produto.ecf_iptt", "gw_caixa_detalha.integracao_guid", "gw_nota_inutilizacao.modelo", "mirevel.base_calculo",
                         "gw_produto.indescala", "gw_nota_produto.indescala", "gw_produto.codigo_departamento", "mirevel_app.merchant_id", "gw_portaria_cadastro.ocorrencia",
                         "gw_checkout_config.modelo", "gw_checkout_config.estoque", "gw_tef_operacao.finalizacao", "gw_tef_operacao.numero_transacao"}
            Dim nome = par.Split("."c)
            ' Colunas throws KeyNotFoundException when the table or the column is missing, which
            ' also fails the test.
            Assert.StartsWith("varchar", BancoGerado.Colunas("evrafen", nome(0))(nome(1)))
        Next
        Dim indices = BancoGerado.Executa("SELECT DISTINCT INDEX_NAME FROM information_schema.STATISTICS WHERE TABLE_SCHEMA='evrafen' AND TABLE_NAME='gw_vendas'").
            Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToList()
        Assert.Contains("kds_pendente", indices)
        ' Flags come back as numbers that the programs compare with 1 (a TINYINT(1) came back as True, and True = 1 is False);
        ' a flag kind of size 2 holds a number (48 columns came back as True).
        BancoGerado.Executa("DELETE FROM evrafen.gw_config_impressor WHERE idloja=@p0", 991)
        ' DEFAULT stores the column's own default, so the 48 read back comes from the schema.
        BancoGerado.Executa("INSERT INTO evrafen.gw_config_impressor (idloja, desativado, impressora_colunas) VALUES (@p0, 1, DEFAULT)", 991)
        Dim impressora = BancoGerado.Executa("SELECT desativado, impressora_colunas FROM evrafen.gw_config_impressor WHERE idloja=@p0", 991).Rows(0)
        ' Equal(Of Object) compares the boxed values, so it passes only for an Integer 1; a
        ' Boolean True or another integer type fails.
        Assert.Equal(Of Object)(1, impressora("desativado"))
        Assert.Equal(Of Object)(48, impressora("impressora_colunas"))
        BancoGerado.Executa("DELETE FROM evrafen.gw_config_impressor WHERE idloja=@p0", 991)
        ' The sales copies (closing, app, integration, log) get the whole sale layout of GwVendasCamposBase.
        Dim acumulado = BancoGerado.Colunas("evrafen", "gw_vendas_acumulado")
        Assert.Equal("varchar(100)", acumulado("setor_lancamento"))
        Assert.Equal("datetime", acumulado("importado_data"))
        ' gw_vendas itself has that layout too (the closing copies its rows into gw_vendas_acumulado; conv is the copy's own).
        Dim vendas = BancoGerado.Colunas("evrafen", "gw_vendas")
        ' id, conv and tempo_entrega are left out; a column missing from gw_vendas or typed
        ' differently is reported, while extra columns in gw_vendas are not checked.
        Dim diferentes = acumulado.Where(Function(c) Not {"id", "conv", "tempo_entrega"}.Contains(c.Key) AndAlso
                                             (Not vendas.ContainsKey(c.Key) OrElse vendas(c.Key) <> c.Value)).Select(Function(c) c.Key & " " & c.Value).ToList()
        Assert.True(diferentes.Count = 0, "gw_vendas difere do layout de venda: " & String.Join(", ", diferentes))
    End Sub

    <Fact>
    Public Sub CriaOUsuarioBiSomenteLeitura()
        ' Exactly one bi account, for any host (%).
        Assert.Equal(1, BancoGerado.Executa("SELECT 1 FROM mysql.user WHERE User='bi' AND Host='%'").Rows.Count)
        Dim grants = String.Join(vbLf, BancoGerado.Executa("SHOW GRANTS FOR 'bi'@'%'").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
        Assert.Contains("GRANT SELECT ON `evrafen`.`gw_vendas` TO", grants)
        Assert.Contains("`evrafen`.`gw_caixa_detalha_acumulado`", grants)
        ' The grant lines are joined, so an INSERT privilege on any object fails this.
        Assert.DoesNotContain("INSERT", grants)
    End Sub

    <Fact>
    Public Sub PosUpdateSemIisNemLicencaTerminaAGeracao()
        ' No IIS here: VerificaIIS keeps its message for the end of the run, and the steps after it still run.
        Assert.Contains("Verificando IIS instalado...", _banco.Status)
        Assert.Contains("Configurando parametros do banco...", _banco.Status)
        ' No licence file may exist in the folder Application.StartupPath gives.
        Assert.False(IO.File.Exists(Windows.Forms.Application.StartupPath & "\Gwlicenca.gws"))
    End Sub

    <Fact>
    Public Sub NovaExecucaoAtualizaSemPerderDados()
        BancoGerado.Executa("INSERT INTO evrafen.gw_troco_extra (idloja, valor, setor) VALUES (@p0, @p1, @p2)", 7, 12.5D, "BAR")
        ' Removing a column makes the schema older than the generator's; the next run has to add
        ' it back as an update without recreating the table.
        BancoGerado.Executa("ALTER TABLE evrafen.gw_troco_extra DROP COLUMN nome_gerente")
        _banco.Gera("")
        Assert.True(BancoGerado.Colunas("evrafen", "gw_troco_extra").ContainsKey("nome_gerente"))
        Dim linhas = BancoGerado.Executa("SELECT valor, setor FROM evrafen.gw_troco_extra WHERE idloja=7")
        Assert.Equal(1, linhas.Rows.Count)
        ' CDec normalizes the driver's numeric type before comparing with 12.5.
        Assert.Equal(12.5D, CDec(linhas.Rows(0)("valor")))
        Assert.Equal("BAR", linhas.Rows(0)("setor").ToString())
    End Sub

    <Fact>
    Public Sub LojaGanhaOSeuBanco()
        ' A leftover evrafen77 from an earlier run is dropped, so the run below creates it from
        ' scratch.
        BancoGerado.Executa("DROP DATABASE IF EXISTS evrafen77")
        ' Store id 77 makes the generator target evrafen77, the schema read next.
        _banco.Gera("77")
        Dim tabelas = BancoGerado.Tabelas("evrafen77")
        Assert.Contains("gw_troco_extra", tabelas)
        Assert.Contains("gw_sat_cupom", tabelas)
        ' Removed afterwards, so later runs find only evrafen.
        BancoGerado.Executa("DROP DATABASE IF EXISTS evrafen77")
    End Sub

End Class
