Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The maintenance tool's jobs, run as its ribbon runs them, with mdlFormularios's objects as Main holds them after the
''' licence check (GwCadastro's registrations and the sale engine, which read the licence file when they are made).
''' </summary>
Public Class ManutencaoTests
    Implements IClassFixture(Of AmbienteVendas)

    Private Const Loja As Integer = 9501
    Private Const OutraLoja As Integer = 9502
    Private ReadOnly ambiente As AmbienteVendas
    Private Shared ReadOnly Modulo As Type = GetType(GwManutencao.frm_manutencao).Assembly.GetType("GwManutencao.mdlFormularios")

    Public Sub New(a As AmbienteVendas)
        ambiente = a
        For Each l In {Loja, OutraLoja}
            ambiente.LimpaLoja(l)
        Next
        Modulo.GetField("cadastro").SetValue(Nothing, AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), Loja))
        Modulo.GetField("vendas").SetValue(Nothing, ambiente.NovaVendas(Loja, 1))
        AmbienteVendas.PreencheLicencas(Modulo.GetField("cadastro").GetValue(Nothing), Loja, 1)
        Dim licenca = CType(Modulo.GetField("licenca").GetValue(Nothing), GwLicenca.Gw.Licenca)
        licenca.Cliente.Clear()
        AmbienteVendas.PreencheLicencas(licenca, Loja, 1)
    End Sub

    Private Shared Function Erros() As String
        Return If(File.Exists(CytaRio.Funcoes.ArquivoLogErros), File.ReadAllText(CytaRio.Funcoes.ArquivoLogErros), "")
    End Function

    ''' <summary>
    ''' The login (GwCadastro's operator login, which Shown opens) cannot open without the licence: the refusal is shown and the
    ''' tool stays locked.
    ''' </summary>
    <Fact>
    Public Sub SemLoginAManutencaoFicaBloqueada()
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim f As New GwManutencao.frm_manutencao
            f.Show()
            Application.DoEvents()
            Assert.False(f.Enabled)
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("GwCadastro.mdl_formularios"))
            f.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub AlteraOIdDaLojaEmTodasAsTabelas()
        ambiente.InsereProduto(Loja, 1, "PRODUTO A", 10D)
        ambiente.InsereOperador(Loja, 21, "JOAO", "LIMA")
        ambiente.InsereProduto(OutraLoja + 1, 1, "PRODUTO DE OUTRA LOJA", 10D)
        Try
            Dim f As New GwManutencao.frm_alteracao_id_loja
            f.Show()
            Teclas.Campo(Of Control)(f, "txtDe").Text = CStr(Loja)
            Teclas.Campo(Of Control)(f, "txtPara").Text = CStr(OutraLoja)
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                f.AlteraIdLojaTb()
            End Using
            f.Close()

            For Each tabela In {"gw_produto", "gw_usuarios"}
                Assert.Equal(0, ambiente.Consulta("SELECT id FROM " & tabela & " WHERE idloja=@p0", Loja).Rows.Count)
                Assert.Equal(1, ambiente.Consulta("SELECT id FROM " & tabela & " WHERE idloja=@p0", OutraLoja).Rows.Count)
            Next
            Assert.Equal(1, ambiente.Consulta("SELECT id FROM gw_produto WHERE idloja=@p0", OutraLoja + 1).Rows.Count)
        Finally
            ambiente.LimpaLoja(OutraLoja + 1)
        End Try
    End Sub

    <Fact>
    Public Sub IdsIguaisNaoAlteramNada()
        ambiente.InsereProduto(Loja, 1, "PRODUTO A", 10D)
        Dim f As New GwManutencao.frm_alteracao_id_loja
        f.Show()
        Teclas.Campo(Of Control)(f, "txtDe").Text = CStr(Loja)
        Teclas.Campo(Of Control)(f, "txtPara").Text = CStr(Loja)
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            f.AlteraIdLojaTb()
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Numeros de ids iguais!"))
        End Using
        f.Close()
        Assert.Equal(1, ambiente.Consulta("SELECT id FROM gw_produto WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>The chart-of-accounts import hands the user its model sheet (an .xlsx with the columns the CSV import reads).</summary>
    <Fact>
    Public Sub ModeloDoPlanoDeContasEGravado()
        Dim arquivo = Application.StartupPath & "\Temp\modeloPlanoContas.xlsx"
        If File.Exists(arquivo) Then File.Delete(arquivo)
        Dim f As New GwManutencao.frm_importacao_plano_contas
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            f.ObterModelo()
        End Using
        f.Dispose()
        Try
            Dim dados = File.ReadAllBytes(arquivo)
            Assert.Equal(AscW("P"c), CInt(dados(0)))
            Using zip As New IO.Compression.ZipArchive(New MemoryStream(dados))
                Dim planilha = New StreamReader(zip.GetEntry("xl/worksheets/sheet1.xml").Open()).ReadToEnd()
                For Each coluna In {"Plano 1", "Plano 2", "Plano 3", "Plano 4"}
                    Assert.Contains(coluna, planilha)
                Next
            End Using
        Finally
            File.Delete(arquivo)
        End Try
    End Sub

    ''' <summary>
    ''' The chart-of-accounts import: showing the screen lists the licence's stores (Licenca.ListagemEmpresas re-reads the
    ''' licence file and refuses without it); behind that, the accounts read from the sheet saved as CSV (two header lines) are
    ''' recorded for the chosen store and sector.
    ''' </summary>
    <Fact>
    Public Sub PlanoDeContasEImportadoDoCsv()
        ambiente.Consulta("DELETE FROM gw_planoreceita WHERE idloja=@p0", Loja)
        Dim csv = Path.Combine(ambiente.Pasta, "plano.csv")
        File.WriteAllText(csv, "Importação do plano de contas" & vbCrLf & "Plano 1;Plano 2;Plano 3;Plano 4" & vbCrLf & "VENDAS;BALCAO;;" & vbCrLf & "VENDAS;DELIVERY;APP;" & vbCrLf, Text.Encoding.Default)
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim f As New GwManutencao.frm_importacao_plano_contas
            f.Show()
            f.FormLoad()
            Application.DoEvents()
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Arquivo de licença não foi encontrado!"))
            Dim cadastro = CType(Modulo.GetField("cadastro").GetValue(Nothing), GwCadastro.Operacoes)
            If cadastro.Produtos.PlanoVersaoAntiga Is Nothing Then cadastro.Produtos.PlanoVersaoAntiga = New GwCadastro.cls_plano_conta
            AmbienteVendas.PreencheLicencas(cadastro.Produtos.PlanoVersaoAntiga, Loja, 1)
            ' What ObterArquivo does with the file the operator picks, and the combos as CarregarInformacoes fills them.
            Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(f, "grdControlImpPlano").DataSource = cadastro.Produtos.PlanoVersaoAntiga.TrataArquivoCSVPlanoContas(csv)
            Dim empresa = Teclas.Campo(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "cboEmpresa")
            empresa.Properties.Items.Add(CLng(Loja))
            empresa.SelectedItem = CLng(Loja)
            Dim setor = Teclas.Campo(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "cboSetorFincanceiro")
            If Not setor.Properties.Items.Contains("RECEITAS") Then setor.Properties.Items.Add("RECEITAS")
            setor.SelectedItem = "RECEITAS"
            f.Importar()
            f.Close()
        End Using
        Dim planos = ambiente.Consulta("SELECT plano1,plano2,plano3 FROM gw_planoreceita WHERE idloja=@p0 AND excluido=0 ORDER BY plano2", Loja)
        Assert.True(planos.Rows.Count = 2, "planos: " & planos.Rows.Count & " " & Erros())
        Assert.Equal("BALCAO", CStr(planos.Rows(0)("plano2")))
        Assert.Equal("APP", CStr(planos.Rows(1)("plano3")))
    End Sub
    ''' <summary>
    ''' A form of the tool as the program makes it after the licence check: its constructor runs on a blank form up to where
    ''' it reads the licence file (refused here); resto does what the rest of its construction gives it.
    ''' </summary>
    Private Shared Function TelaAposLicenca(Of T As Form)(Optional resto As Action(Of T) = Nothing) As T
        Dim tela = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(T)), T)
        Dim erro = Assert.Throws(Of TargetInvocationException)(Sub() GetType(T).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.InnerException.Message)
        If resto IsNot Nothing Then resto(tela)
        Return tela
    End Function

    ''' <summary>
    ''' The product import: the operator that the login confirmed (the day's master operator, as AbreTelaLogin leaves it) is
    ''' handed on as LoginAcesso does; then three rows in the model's columns (the sheet saved as CSV) pass the operator
    ''' checks of GravarProduto and each stops where it reads the licence file again, with the code's own refusal.
    ''' </summary>
    <Fact>
    Public Sub ProdutosImportadosComOOperadorDoLoginAteOArquivoDeLicenca()
        Dim cadastro = CType(Modulo.GetField("cadastro").GetValue(Nothing), GwCadastro.Operacoes)
        cadastro.Operadores.CodigoOperador = 9999
        cadastro.Operadores.NomeCompleto = "USUARIO MASTER"
        CType(Modulo.GetField("form_manutencao").GetValue(Nothing), GwManutencao.frm_manutencao).RepassaOperador()
        Dim csv = Path.Combine(ambiente.Pasta, "produtos.csv")
        Dim linhas = {"Importação de produtos", "Referência;Código;Descrição;Unidade de compra;Fator;Unidade de venda;Preço de compra;Preço de venda",
                      "7891;101;SUCO DE UVA;UN;1;UN;2,50;6,00;;;;;;;;;;;;0;BEBIDAS;SUCOS", "7892;102;AGUA MINERAL;CX;12;UN;12,00;3,00;;;;;;;;;;;;0;BEBIDAS;AGUAS",
                      "7893;103;PAO DE QUEIJO;KG;1;KG;20,00;45,00;;;;;;;;;;;;0;SALGADOS;ASSADOS"}
        File.WriteAllText(csv, String.Join(vbCrLf, linhas) & vbCrLf, Text.Encoding.Default)
        Dim f = TelaAposLicenca(Of GwManutencao.frm_importacao_produtos)()
        f.Show()
        Application.DoEvents()
        Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(f, "grdControlProdutos").DataSource = cadastro.Produtos.TrataArquivoCSV(csv)
        Teclas.Campo(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboEmpresa").EditValue = Loja
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            f.ImportaProdutos()
            Assert.True(mensagens.Disse("Operação concluída com erros!"), mensagens.ToString())
        End Using
        Dim ocorrencia = Teclas.Campo(Of Control)(f, "txtOcorrencia").Text
        f.Close()
        Assert.DoesNotContain("operador", ocorrencia)
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(ocorrencia, "Arquivo de licença não foi encontrado!").Count)
    End Sub

    ''' <summary>The supplier import: a row without a state registration keeps its own (none), not the previous row's.</summary>
    <Fact>
    Public Sub FornecedoresImportadosComSuaPropriaInscricao()
        ambiente.Consulta("DELETE FROM gw_fornecedores WHERE cnpj IN ('11222333000181','44555666000172')")
        Dim csv = Path.Combine(ambiente.Pasta, "fornecedores.csv")
        File.WriteAllText(csv, "Cadastro de fornecedores" & vbCrLf & "Razão;Fantasia;CNPJ;IE" & vbCrLf &
                          "DISTRIBUIDORA UM LTDA;DIST UM;11.222.333/0001-81;86123456" & vbCrLf & "ATACADO DOIS LTDA;;44.555.666/0001-72;" & vbCrLf, Text.Encoding.Default)
        Dim f As New GwManutencao.frm_imp_empresas
        f.Show()
        Application.DoEvents()
        Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(f, "grdControlEmpresa").DataSource = New SyvonexWeb.cls_cadastro_fornecedor().TrataArquivoCSVFornecedores(csv)
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            f.Importa()
            Assert.True(mensagens.Disse("Cadastros concluído com sucesso!"), mensagens.ToString())
        End Using
        f.Close()
        Dim gravados = ambiente.Consulta("SELECT cnpj,ie,indicador_ie FROM gw_fornecedores WHERE cnpj IN ('11222333000181','44555666000172') ORDER BY cnpj")
        Assert.Equal({"86123456", "1", "", "9"}, {gravados.Rows(0)("ie"), gravados.Rows(0)("indicador_ie"), gravados.Rows(1)("ie"), gravados.Rows(1)("indicador_ie")}.Select(Function(v) CStr(v)).ToArray())
    End Sub

    ''' <summary>
    ''' The database copy: a folder holding another database's tables (made here from a database of this server, whose files
    ''' are copied out before it is dropped) is indexed as AbreDiretorioBd does with the folder picked, its tables are listed,
    ''' and the chosen one is imported into evrafen's as it is (ids kept); the table not chosen is left alone.
    ''' </summary>
    <Fact>
    Public Sub PastaDeOutroBancoEImportadaNasTabelasEscolhidas()
        Const origem = "origem_copia_bd"
        Dim nomeBd = "BdTemp" & Loja
        ambiente.Consulta("DELETE FROM gw_grupo WHERE idloja=@p0", Loja)
        Dim id = CLng(ambiente.Consulta("SELECT IFNULL(MAX(id),0)+1 FROM gw_grupo").Rows(0)(0))
        For Each comando In {"DROP DATABASE IF EXISTS " & origem, "DROP DATABASE IF EXISTS " & nomeBd, "CREATE DATABASE " & origem,
                         "CREATE TABLE " & origem & ".gw_grupo LIKE gw_grupo", "CREATE TABLE " & origem & ".gw_produto LIKE gw_produto",
                         "CREATE TABLE " & origem & ".gw_financeiro_contas LIKE gw_financeiro_contas", "CREATE TABLE " & origem & ".gw_compras_entrada LIKE gw_compras_entrada",
                         "INSERT INTO " & origem & ".gw_grupo(id,idloja,grupo,subgrupo,excluido) VALUES(@p1,@p0,'BEBIDAS','SUCOS',0),(@p1+1,@p0,'BEBIDAS','AGUAS',0)",
                         "INSERT INTO " & origem & ".gw_produto(codigo,idloja,descricao) VALUES(1,@p0,'PRODUTO NAO ESCOLHIDO')", "FLUSH TABLES"}
            ambiente.Consulta(comando, Loja, id)
        Next
        Dim pasta = Path.Combine(ambiente.Pasta, "bd_origem")
        Directory.CreateDirectory(pasta)
        For Each arquivo In Directory.GetFiles(Path.Combine(CStr(ambiente.Consulta("SELECT @@datadir").Rows(0)(0)), origem))
            File.Copy(arquivo, Path.Combine(pasta, Path.GetFileName(arquivo)))
        Next
        ambiente.Consulta("DROP DATABASE " & origem)
        Try
            Using mensagens As New RespondeMensagens(DialogResult.OK)
                Dim f As New GwManutencao.frm_copia_bd
                f.Show()
                Application.DoEvents()
                GetType(GwManutencao.frm_copia_bd).GetField("nomeBd", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, nomeBd)
                CType(GetType(GwManutencao.frm_copia_bd).GetField("utilitarios", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), CytaRio.Funcoes).IndexacaoBd(pasta, nomeBd)
                f.CarregaListaTb()
                Dim vista = Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "grdViewTb")
                Dim tabelas = Enumerable.Range(0, vista.RowCount).Select(Function(i) CStr(vista.GetRowCellValue(i, "tabela"))).ToList()
                Assert.Equal({"gw_compras_entrada", "gw_financeiro_contas", "gw_grupo", "gw_produto"}, tabelas.OrderBy(Function(t) t).ToArray())
                vista.SelectRow(tabelas.IndexOf("gw_grupo"))
                f.Importacao()
                Assert.True(mensagens.Disse("Importação concluída com sucesso!"), mensagens.ToString())
                f.Close()
            End Using
            Dim grupos = ambiente.Consulta("SELECT id,subgrupo FROM gw_grupo WHERE idloja=@p0 ORDER BY subgrupo", Loja)
            Assert.Equal({"AGUAS " & (id + 1), "SUCOS " & id}, grupos.Rows.Cast(Of DataRow)().Select(Function(r) r("subgrupo") & " " & r("id")).ToArray())
            Assert.Empty(ambiente.Consulta("SELECT id FROM gw_produto WHERE idloja=@p0", Loja).Rows)
        Finally
            ambiente.Consulta("DROP DATABASE IF EXISTS " & nomeBd)
        End Try
    End Sub

    ''' <summary>
    ''' The closings' resend: the closings found for the store and dates, two of them ticked, are posted to the provider (the
    ''' stand-in, through the provider setting) and marked to be integrated again; the one not ticked stays as it was.
    ''' </summary>
    <Fact>
    Public Sub FechamentosEscolhidosSaoReenviadosEMarcados()
        Using provedor As New ProvedorServidor.ServidorProvedor()
            Dim utilitarios As New CytaRio.Funcoes
            utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", provedor.Url)
            Dim fechamentos = Enumerable.Range(0, 3).Select(Function(i) ambiente.InsereAbertura(Loja, 1, 21, "JOAO", 50D)).ToArray()
            ambiente.Consulta("UPDATE gw_abertura_caixa SET integracao='1' WHERE idloja=@p0", Loja)
            Dim f = TelaAposLicenca(Of GwManutencao.frm_fechamento_reenvio)(
                Sub(t)
                    GetType(GwManutencao.frm_fechamento_reenvio).GetField("vendas", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(t, ambiente.NovaVendas(Loja, 1))
                    GetType(GwManutencao.frm_fechamento_reenvio).GetMethod("InitializeComponent", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, Nothing)
                    t.CriaGrid()
                End Sub)
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                ' Showing the screen lists the licence's stores, which re-reads the licence file and is refused here.
                f.Show()
                Application.DoEvents()
                Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString())
                ' The refusal skips the new search that sets today's dates: the operator starts one (F3).
                f.NovaConsulta()
                Teclas.Campo(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboEmpresa").EditValue = Loja
                f.PesquisaFechamentos()
                Dim vista = Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "grdViewFechamentos")
                Assert.Equal(3, vista.RowCount)
                vista.SelectRow(0)
                vista.SelectRow(2)
                f.ReenviarFechamentos()
                Assert.True(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString() & Erros())
            End Using
            f.Close()
            Dim envio = provedor.Recebidos.Single(Function(r) r.Caminho.EndsWith("/api/SetHabilitaFechamento"))
            Assert.Equal(CLng(Loja), envio.IdLoja)
            Dim marcados = ambiente.Consulta("SELECT numero_fechamento FROM gw_abertura_caixa WHERE idloja=@p0 AND integracao='0' ORDER BY numero_fechamento", Loja)
            Assert.Equal({fechamentos(0), fechamentos(2)}, marcados.Rows.Cast(Of DataRow)().Select(Function(r) CLng(r(0))).ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' The closings' deletion with the backup the user asks for: a till's change row that the deletion removes is in the
    ''' backup taken before it, so it can be restored.
    ''' </summary>
    <Fact>
    Public Sub FechamentoExcluidoTemSeuTrocoNoBackup()
        Dim fechamento = ambiente.InsereAbertura(Loja, 1, 21, "JOAO", 50D)
        ambiente.Consulta("DELETE FROM gw_troco WHERE idloja=@p0", Loja)
        ambiente.Consulta("INSERT INTO gw_troco(idloja,numero_abertura,numero_caixa,troco) VALUES(@p0,@p1,1,25)", Loja, fechamento)
        Dim f = TelaAposLicenca(Of GwManutencao.frm_deletar_fechamento)(
            Sub(t)
                GetType(GwManutencao.frm_deletar_fechamento).GetField("vendas", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(t, ambiente.NovaVendas(Loja, 1))
                GetType(GwManutencao.frm_deletar_fechamento).GetMethod("InitializeComponent", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, Nothing)
                t.CriarGrid()
            End Sub)
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            f.Show()
            f.NovaConsulta()
            Teclas.Campo(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboEmpresa").EditValue = Loja
            f.ConsultarFechamentos()
            Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "grdViewDeletarFechamento").SelectRow(0)
            f.DeletarFechamento()
            Assert.True(mensagens.Disse("Exclusão concluída com sucesso!"), mensagens.ToString() & Erros())
        End Using
        f.Close()
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_troco WHERE idloja=@p0", Loja).Rows.Count)
        Dim backup = Directory.GetFiles(ambiente.Pasta).Where(Function(a) Path.GetFileName(a).StartsWith("C:\EvraFen\Backup\Backup Manual\Backup gw_troco Delete Fechamento") AndAlso a.EndsWith("\gw_troco.xml")).Single()
        Dim copia As New DataTable
        Using arquivo = File.OpenRead(backup)
            copia.ReadXml(arquivo)
        End Using
        Assert.Equal(1, copia.Select("idloja=" & Loja & " AND numero_abertura=" & fechamento).Length)
    End Sub

    ''' <summary>The ribbon's integration button runs the integration to the current version (clients' full names filled).</summary>
    <Fact>
    Public Sub BotaoDeIntegracaoExecutaAIntegracao()
        ambiente.Consulta("DELETE FROM gw_clientes WHERE idloja=@p0", Loja)
        ambiente.Consulta("INSERT INTO gw_clientes(idloja,nome,sobrenome,nome_completo,excluido) VALUES(@p0,'ANA','SOUZA','',0)", Loja)
        Dim f As New GwManutencao.frm_manutencao
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            Teclas.Campo(Of DevExpress.XtraBars.BarButtonItem)(f, "btnIntegracaoVersaoAtual").PerformClick()
            Assert.True(mensagens.Disse("Você confirma a integração para a versão atual?"), mensagens.ToString())
        End Using
        f.Dispose()
        Assert.Equal("ANA SOUZA", CStr(ambiente.Consulta("SELECT nome_completo FROM gw_clientes WHERE idloja=@p0", Loja).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' The delivery fees' bulk edit lists this store's fees: the fee ticked and raised changes this store's customers and
    ''' addresses, not another store's with the same fee.
    ''' </summary>
    <Fact>
    Public Sub TaxaDeEntregaAlteradaSoNaLoja()
        For Each l In {Loja, OutraLoja}
            ambiente.LimpaLoja(l, "gw_clientes", "gw_clientes_endereco")
            ambiente.Consulta("INSERT INTO gw_clientes(idloja,nome,valortaxa,excluido) VALUES(@p0,'ANA',5,0)", l)
            ambiente.Consulta("INSERT INTO gw_clientes_endereco(idloja,codigo_cliente,valor_taxa,excluido) VALUES(@p0,1,5,0)", l)
        Next
        Try
            Dim f As New GwManutencao.frm_alterar_taxa_delivery
            f.Show()
            f.BotoesVisiveis(True)
            Teclas.Campo(Of Control)(f, "txtValor").Text = "1"
            Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "GridViewTaxa").SelectRow(0)
            Using mensagens As New RespondeMensagens(DialogResult.OK)
                f.EditarTaxaGeral()
                Assert.True(mensagens.Disse("Concluído com sucesso!"), mensagens.ToString() & Erros())
            End Using
            f.Close()
            For Each l In {Loja, OutraLoja}
                Dim esperado = If(l = Loja, 6D, 5D)
                Assert.Equal(esperado, CDec(ambiente.Consulta("SELECT valortaxa FROM gw_clientes WHERE idloja=@p0", l).Rows(0)(0)))
                Assert.Equal(esperado, CDec(ambiente.Consulta("SELECT valor_taxa FROM gw_clientes_endereco WHERE idloja=@p0", l).Rows(0)(0)))
            Next
        Finally
            ambiente.LimpaLoja(OutraLoja, "gw_clientes", "gw_clientes_endereco")
        End Try
    End Sub

    ''' <summary>
    ''' A single fee's edit (the row's Editar button) reads the old fee from the row and asks for the new one, prefilled with it.
    ''' </summary>
    <Fact>
    Public Sub TaxaDeEntregaEditadaPelaLinha()
        ambiente.LimpaLoja(Loja, "gw_clientes", "gw_clientes_endereco")
        ambiente.Consulta("INSERT INTO gw_clientes_endereco(idloja,codigo_cliente,referencia,valor_taxa,excluido) VALUES(@p0,1,'',5,0)", Loja)
        Dim f As New GwManutencao.frm_alterar_taxa_delivery
        f.Show()
        Dim pedido As String = Nothing
        Using valor As New Timer With {.Interval = 100}
            AddHandler valor.Tick, Sub()
                                       For Each caixa In Application.OpenForms.Cast(Of Form)().Where(Function(j) j.Modal AndAlso Not j.GetType().Name.Contains("MessageBox")).ToList()
                                           Dim texto = caixa.Controls.OfType(Of TextBox)().FirstOrDefault()
                                           If texto Is Nothing Then Continue For
                                           pedido = texto.Text
                                           texto.Text = "7"
                                           caixa.AcceptButton.PerformClick()
                                       Next
                                   End Sub
            valor.Start()
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                f.EditarTaxa()
                Assert.False(mensagens.Disse("Taxa inválida"), mensagens.ToString())
            End Using
        End Using
        f.Close()
        Assert.Equal(5D, CDec(pedido))
        Assert.Equal(7D, CDec(ambiente.Consulta("SELECT valor_taxa FROM gw_clientes_endereco WHERE idloja=@p0", Loja).Rows(0)(0)))
    End Sub
End Class
