Imports System.Reflection
Imports GwVendas
Imports Xunit

''' <summary>
''' The counter keyboard screen (frm_mesa_cartao_balcao_teclado) after items are posted, store 9800, till 3: the keys and footer
''' buttons the counter operator uses on the cart (cancel the last item, delete the chosen one, change its quantity, the
''' product search, discount, edit of a posted pizza).
''' </summary>
Public Class TecladoOperacoesTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9800
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        AmbienteGwVendas.InsereDireito(ambiente, Loja, "CAIXA", GwOffice.EnumGw.DescricaoPerfilEnum.ConcederDescontoComercial)
        InsereProdutos("BEBIDAS", 1, (501, "SUCO DE LARANJA", 8.5D))
        InsereProdutos("PRATOS", 2, (502, "PICANHA NA CHAPA", 80D))
    End Sub

    ''' <summary>The counter keyboard screen as the program reaches it, with the items (code, quantity) posted by typing.</summary>
    Private Function AbreComItens(mensagens As RespondeMensagens, ParamArray itens As Integer()) As frm_mesa_cartao_balcao_teclado
        Dim tela = AmbienteEspeciais.AbreTeclado(ambiente, Loja, NumeroCaixa, "BalcãoTeclado", mensagens)
        For i = 0 To itens.Length - 1 Step 2
            AmbienteEspeciais.Digita(tela.txtCodigoProduto, itens(i).ToString)
            AmbienteEspeciais.Tecla(tela.txtCodigoProduto, Keys.Enter)
            AmbienteEspeciais.Digita(tela.txtQtd, itens(i + 1).ToString)
            AmbienteEspeciais.Tecla(tela.txtQtd, Keys.Enter)
        Next
        Assert.True(AmbienteEspeciais.Itens(ambiente, Loja).Rows.Count = itens.Length \ 2, "itens não lançados: " & mensagens.ToString)
        Return tela
    End Function

    Private Function Excluidos() As DataTable
        Return ambiente.Consulta("SELECT codigo_produto, motivo_exclusao FROM gw_vendas WHERE idloja=@p0 AND excluido=1", Loja)
    End Function

    ''' <summary>The keypad's minus cancels the last item posted on the counter (the cart lists the newest first; no question asked): 502 is deleted, 501 stays.</summary>
    <Fact>
    Public Sub Balcao_MenosCancelaOUltimoItem()
        Using mensagens As New RespondeMensagens(DialogResult.Yes), vigia As New Vigia(60)
            Dim tela = AbreComItens(mensagens, 501, 2, 502, 1)
            Assert.Equal(2, tela.grdViewProdutos.RowCount)
            AmbienteEspeciais.Tecla(tela, Keys.Subtract)

            Dim excluidos = Me.Excluidos()
            Assert.True(excluidos.Rows.Count = 1, "excluídos: " & excluidos.Rows.Count & " " & mensagens.ToString & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
            Assert.Equal(502, CInt(excluidos.Rows(0)("codigo_produto")))
            Assert.Equal(1, AmbienteEspeciais.Itens(ambiente, Loja).Rows.Count)
            Assert.Equal(1, tela.grdViewProdutos.RowCount)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>The item codigo chosen in the cart and the delete button pressed.</summary>
    Private Shared Sub ExcluiOEscolhido(tela As frm_mesa_cartao_balcao_teclado, codigo As Integer)
        Dim linha = Enumerable.Range(0, tela.grdViewProdutos.RowCount).First(Function(i) CInt(tela.grdViewProdutos.GetRowCellValue(i, "codigo_produto")) = codigo)
        tela.grdViewProdutos.ClearSelection()
        tela.grdViewProdutos.FocusedRowHandle = linha
        tela.grdViewProdutos.SelectRow(linha)
        tela.btnDeletarProduto.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The delete button asks "Confirma a exclusão deste(s) produto(s)"; No keeps the item, Yes deletes the chosen one.</summary>
    <Fact>
    Public Sub Balcao_ExcluirPerguntaEExcluiOEscolhido()
        Using mensagens As New RespondeMensagens(DialogResult.No), vigia As New Vigia(60)
            Dim tela = AbreComItens(mensagens, 501, 1, 502, 1)
            ExcluiOEscolhido(tela, 502)
            Assert.True(mensagens.Disse("Confirma a exclusão deste(s) produto(s)"), mensagens.ToString)
            Assert.Equal(0, Excluidos().Rows.Count)
        End Using
        Using mensagens As New RespondeMensagens(DialogResult.Yes), vigia As New Vigia(60)
            Dim tela = mdl_formularios.form_mesa_cartao_balcao_teclado
            ExcluiOEscolhido(tela, 502)
            Dim excluidos = Me.Excluidos()
            Assert.True(excluidos.Rows.Count = 1, "excluídos: " & excluidos.Rows.Count & " " & mensagens.ToString)
            Assert.Equal(502, CInt(excluidos.Rows(0)("codigo_produto")))
            Assert.Equal(1, tela.grdViewProdutos.RowCount)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' The change-quantity button opens the engine's quantity keypad (frm_alteracao_quantidade_inteiro) for the chosen item; the
    ''' keypad re-reads the licence file as it is shown (its change log names the till from it): the code's licence message, the
    ''' item's quantity unchanged.
    ''' </summary>
    <Fact>
    Public Sub Balcao_AlterarQuantidadeRelêALicenca()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AbreComItens(mensagens, 501, 1)
            mensagens.Textos.Clear()
            tela.grdViewProdutos.FocusedRowHandle = 0
            tela.grdViewProdutos.SelectRow(0)
            Using quantidade As New OperaJanela(Of TorvaBex.frm_alteracao_quantidade_inteiro)(Sub(f) f.Fechar(0))
                tela.btnAlterarQuantidade.PerformClick()
                Application.DoEvents()
            End Using
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString)
            Dim itens = AmbienteEspeciais.Itens(ambiente, Loja)
            Assert.Equal(1.0, CDbl(itens.Rows(0)("quantidade")))
            Assert.Equal(8.5, CDbl(itens.Rows(0)("total")), 2)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>F12 opens the product search; a name typed there lists the product, and the one chosen goes to the code field with its description, ready for the quantity.</summary>
    <Fact>
    Public Sub Balcao_F12PesquisaOProduto()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AbreComItens(mensagens)
            Using pesquisa As New OperaJanela(Of frm_pesquisa_produtos)(
                Sub(f)
                    f.gwTxtPesquisa.txt.Text = "PICANHA"
                    f.RealizaPesquisaProduto()
                    f.tvProdutos.FocusedRowHandle = 0
                    f.ConfirmaProduto()
                End Sub)
                AmbienteEspeciais.Tecla(tela, Keys.F12)
                Assert.True(pesquisa.Executou, "a pesquisa não abriu: " & mensagens.ToString)
                If pesquisa.Erro IsNot Nothing Then Throw pesquisa.Erro
            End Using
            Assert.Equal("502", tela.txtCodigoProduto.Text)
            Assert.Equal("Picanha Na Chapa", tela.lblDescricaoProduto.Text)
            AmbienteEspeciais.Tecla(tela.txtQtd, Keys.Enter)
            Assert.Equal(80.0, CDbl(AmbienteEspeciais.Itens(ambiente, Loja).Rows(0)("total")), 2)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' F4 (discount) on the counter: the operator's right is checked, then the engine's discount (Vendas.AbreDesconto) re-reads
    ''' the licence file before it totals the items: the code's licence message, no discount written.
    ''' </summary>
    <Fact>
    Public Sub Balcao_F4DescontoRelêALicenca()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AbreComItens(mensagens, 502, 1)
            mensagens.Textos.Clear()
            tela.grdViewProdutos.FocusedRowHandle = 0
            tela.grdViewProdutos.SelectRow(0)
            AmbienteEspeciais.Tecla(tela, Keys.F4)
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
            Assert.Equal(0.0, CDbl(ambiente.Consulta("SELECT desconto FROM gw_vendas WHERE idloja=@p0", Loja).Rows(0)(0)), 2)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' Editing a posted pizza on the keyboard screen (F11 / edit button, EditaProdutoEspecial): the screen first asks the engine whether the pizza is
    ''' still open (Vendas.VerificaSeProdutoLancadoJaFoiFinalizado), which re-reads the licence file: the refusal is logged, no
    ''' builder opens and the pizza's rows stay as posted.
    ''' </summary>
    <Fact>
    Public Sub Balcao_F11EditaPizzaRelêALicenca()
        InserePizzas()
        Using mensagens As New RespondeMensagens(DialogResult.Yes), vigia As New Vigia(60)
            Dim tela = AbreComItens(mensagens)
            LancaPizzaPeloCodigo(tela)
            Dim antes = AmbienteEspeciais.Itens(ambiente, Loja)
            Assert.True(antes.Rows.Count = 2, "pizza não lançada: " & mensagens.ToString)
            Dim linha = Enumerable.Range(0, tela.grdViewProdutos.RowCount).First(Function(i) CDbl(tela.grdViewProdutos.GetRowCellValue(i, "principal_id")) > 0)
            tela.grdViewProdutos.FocusedRowHandle = linha
            Assert.True(CDbl(tela.grdViewProdutos.GetFocusedDataRow()("principal_id")) > 0)
            mensagens.Textos.Clear()
            Using edicao As New OperaJanela(Of frm_pizza_lancamento_touch)(Sub(f) f.Hide())
                ' The routine that the F11 key and the edit button call (the key itself is ignored here after the builder's dialog).
                tela.EditaProdutoEspecial()
                Application.DoEvents()
                Assert.False(edicao.Executou, "a montagem abriu")
            End Using
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), "F11: " & mensagens.ToString)
            Assert.Equal(45.0, AmbienteEspeciais.Itens(ambiente, Loja).Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), 2)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
