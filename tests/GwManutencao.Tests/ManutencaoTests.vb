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
End Class
