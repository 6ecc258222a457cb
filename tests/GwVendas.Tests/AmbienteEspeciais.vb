Imports System.Reflection
Imports DevExpress.XtraEditors
Imports GwVendas
Imports Xunit

''' <summary>
''' The counter sale screen reached as the program reaches it (module tile, fiscal check, open till), the products that the
''' pizza, combo and burger forms read (gw_produto flags and groups, gw_produto_pizza_subgrupo, gw_combo, gw_produto_selecao_app,
''' gw_produto_adicionais_ecommerce, as the product registration saves them) and a touch on a tile.
''' </summary>
Public NotInheritable Class AmbienteEspeciais

    ''' <summary>The store's settings, till without fiscal emitter, operator 7 (ANA SOUZA) and an open till.</summary>
    Public Shared Sub PreparaLoja(ambiente As AmbienteVendas, loja As Integer, numeroCaixa As Integer)
        AmbienteGwVendas.LimpaLoja(ambiente, loja)
        For Each tabela In {"gw_produto_pizza_subgrupo", "gw_combo", "gw_produto_selecao_app", "gw_produto_adicionais_ecommerce", "gw_estoque_unidade"}
            ambiente.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", loja)
        Next
        ambiente.CadastraConfiguracao(loja, numeroCaixa)
        AmbienteGwVendas.CadastraCaixaSemEmissor(ambiente, loja, numeroCaixa)
        ambiente.InsereOperador(loja, 7, "ANA", "SOUZA")
        AmbienteGwVendas.InsereDireito(ambiente, loja, "CAIXA", GwOffice.EnumGw.DescricaoPerfilEnum.CAIXA_ABERTURA)
    End Sub

    Public Shared Sub Limpa(ambiente As AmbienteVendas, loja As Integer)
        AmbienteGwVendas.DescartaFormularios()
        AmbienteGwVendas.LimpaLoja(ambiente, loja)
        For Each tabela In {"gw_produto_pizza_subgrupo", "gw_combo", "gw_produto_selecao_app", "gw_produto_adicionais_ecommerce", "gw_estoque_unidade"}
            ambiente.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", loja)
        Next
    End Sub

    ''' <summary>A product's special flags and groups, as the product screen saves them.</summary>
    Public Shared Sub Especial(ambiente As AmbienteVendas, loja As Integer, codigo As Integer, Optional pizza As Boolean = False, Optional combo As Boolean = False,
                               Optional hamburguer As Boolean = False, Optional montagem As String = "", Optional obrigatorio As String = "", Optional adicional As String = "")
        ambiente.Consulta("UPDATE gw_produto SET pizza=@p2, combo=@p3, montagem=@p4, montagem_titulo=@p5, grupo_obrigatorio=@p6, grupo_adicional=@p7 WHERE idloja=@p0 AND codigo=@p1",
                          loja, codigo, If(pizza, "1", "0"), If(combo, "1", "0"), If(hamburguer, "1", "0"), montagem, obrigatorio, adicional)
    End Sub

    ''' <summary>Sold by fractions (the unit FR takes a fractional quantity): a pizza's flavours are parts of one pizza.</summary>
    Public Shared Sub Fracionado(ambiente As AmbienteVendas, loja As Integer, ParamArray codigos As Integer())
        If ambiente.Consulta("SELECT id FROM gw_estoque_unidade WHERE idloja=@p0 AND unidade='FR'", loja).Rows.Count = 0 Then
            ambiente.Consulta("INSERT INTO gw_estoque_unidade(idloja, unidade, descricao, tipo_qtd, aceita_fracao, excluido, codigo_operador, numero_caixa, pendente_exportacao) VALUES(@p0, 'FR', 'FRACAO', '1', 1, 0, 7, 0, 0)", loja)
        End If
        For Each codigo In codigos
            ambiente.Consulta("UPDATE gw_produto SET und_venda='FR' WHERE idloja=@p0 AND codigo=@p1", loja, codigo)
        Next
    End Sub

    ''' <summary>A flavour of a pizza assembly group (its title and the most flavours a pizza of it takes).</summary>
    Public Shared Sub SaborPizza(ambiente As AmbienteVendas, loja As Integer, titulo As String, codigo As Integer, ordem As Integer, qtdMaxima As Integer)
        ambiente.Consulta("INSERT INTO gw_produto_pizza_subgrupo(idloja, titulo, codigo_produto, ordem_item, ordem_titulo, qtd_maxima, excluido, codigo_operador, pendente_exportacao) VALUES(@p0, @p1, @p2, @p3, 0, @p4, 0, 7, 0)",
                          loja, titulo, codigo, ordem, qtdMaxima)
    End Sub

    ''' <summary>A required choice: the product codigo under title titulo of the required-items group grupo.</summary>
    Public Shared Sub Obrigatorio(ambiente As AmbienteVendas, loja As Integer, grupo As String, titulo As String, codigo As Integer, ordem As Integer)
        ambiente.Consulta("INSERT INTO gw_produto_selecao_app(idloja, grupo, titulo, codigo_sub, ordem_item, ordem_titulo, excluido, codigo_operador, pendente_exportacao) VALUES(@p0, @p1, @p2, @p3, @p4, 0, 0, 7, 0)",
                          loja, grupo, titulo, CStr(codigo), ordem)
    End Sub

    ''' <summary>An add-on of the add-on group grupo (qtdMaxima: the most add-ons an item takes, 0 no limit).</summary>
    Public Shared Sub Adicional(ambiente As AmbienteVendas, loja As Integer, grupo As String, codigo As Integer, ordem As Integer, Optional qtdMaxima As Integer = 0)
        ambiente.Consulta("INSERT INTO gw_produto_adicionais_ecommerce(idloja, grupo, codigo_produto_adicional, ordem_app, ordem_titulo, qtd_maxima, excluido, codigo_operador, pendente_exportacao) VALUES(@p0, @p1, @p2, @p3, 0, @p4, 0, 7, 0)",
                          loja, grupo, CStr(codigo), ordem, qtdMaxima)
    End Sub

    ''' <summary>An item of a combo category (titulo: the combo's assembly group; qtd: how many of the category the combo takes).</summary>
    Public Shared Sub ItemCombo(ambiente As AmbienteVendas, loja As Integer, titulo As String, categoria As String, ordenacao As Integer, codigo As Integer, ordem As Integer, qtd As Decimal)
        ambiente.Consulta("INSERT INTO gw_combo(idloja, titulo, nome_categoria, ordenacao, codigo_master, ordem_item, qtd, subgrupo, excluido, codigo_operador, numero_caixa, pendente_exportacao) VALUES(@p0, @p1, @p2, @p3, @p4, @p5, @p6, '', 0, 7, 0, 0)",
                          loja, titulo, categoria, ordenacao, codigo, ordem, qtd)
    End Sub

    ''' <summary>The preset notes of a product (its note group, gw_cadobs rows of that title), as the notes screen saves them.</summary>
    Public Shared Sub Observacoes(ambiente As AmbienteVendas, loja As Integer, grupo As String, codigo As Integer, ParamArray textos As String())
        ambiente.Consulta("UPDATE gw_produto SET grupo_observacao=@p2, observacao='1' WHERE idloja=@p0 AND codigo=@p1", loja, codigo, grupo)
        For i = 0 To textos.Length - 1
            If ambiente.Consulta("SELECT id FROM gw_cadobs WHERE idloja=@p0 AND titulo=@p1 AND obs=@p2", loja, grupo, textos(i)).Rows.Count = 0 Then
                ambiente.Consulta("INSERT INTO gw_cadobs(idloja, titulo, obs, ordem, excluido, codigo_operador, numero_caixa, pendente_exportacao) VALUES(@p0, @p1, @p2, @p3, 0, 7, 0, 0)", loja, grupo, textos(i), i + 1)
            End If
        Next
    End Sub

    ''' <summary>The counter touch screen as the program reaches it: logged in, counter tile, fiscal check, open till, screen shown.</summary>
    Public Shared Function AbreBalcaoTouch(ambiente As AmbienteVendas, loja As Integer, numeroCaixa As Integer, mensagens As RespondeMensagens) As frm_mesa_cartao_balcao_touch
        ambiente.InsereAbertura(loja, numeroCaixa, 7, "ANA SOUZA", 0D)
        AmbienteGwVendas.CarregaSistema(ambiente, loja, numeroCaixa)
        AmbienteGwVendas.EntraComo(ambiente, 7)
        AmbienteGwVendas.EscolheModulo("BalcãoTouch")
        AmbienteGwVendas.Espera(Function() mdl_formularios.form_mesa_cartao_balcao_touch IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_touch.Visible)
        AmbienteGwVendas.Espera(Function() False, 300)
        Assert.True(mdl_formularios.form_mesa_cartao_balcao_touch IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_touch.Visible,
                    "sem tela: " & mensagens.ToString & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
        Return mdl_formularios.form_mesa_cartao_balcao_touch
    End Function

    ''' <summary>
    ''' The counter touch screen (AbreBalcaoTouch) with the sub-group's and the product's tiles tapped; passos run on the form (T)
    ''' that the product opens while it is open (descricao names it in the failure).
    ''' </summary>
    Public Shared Function MontaNoBalcao(Of T As Form)(ambiente As AmbienteVendas, loja As Integer, numeroCaixa As Integer, mensagens As RespondeMensagens,
                                                       subGrupo As String, produto As String, descricao As String, passos As Action(Of T)) As frm_mesa_cartao_balcao_touch
        Dim tela = AbreBalcaoTouch(ambiente, loja, numeroCaixa, mensagens)
        Dim tiles = mdl_formularios.form_touch_sub_prod_obs
        Using janela As New OperaJanela(Of T)(passos)
            Toca(tiles.tcSubGrupos, subGrupo)
            Toca(tiles.tcProdutos, produto)
            Assert.True(janela.Executou, "o formulário " & descricao & " não abriu: " & mensagens.ToString)
            If janela.Erro IsNot Nothing Then Throw janela.Erro
        End Using
        Return tela
    End Function

    ''' <summary>The required page's choice of product codigo (menu: the special form's tabs), as tapping its row does.</summary>
    Public Shared Sub EscolheObrigatorio(menu As TileControl, codigo As Double)
        Toca(menu, "OBRIGATÓRIO")
        Dim obrig = mdl_formularios.form_pizza_obrigatorio_touch
        ' Its Shown came while its page was hidden (Mono makes the handle of a hidden child form), and that handler loads only a
        ' visible form: the load it runs is run here, as the page shows it.
        If obrig.grdControlProdutos.DataSource Is Nothing Then obrig.NovoFormLoad()
        For i = 0 To obrig.grdViewProdutos.RowCount - 1
            Dim linha = obrig.grdViewProdutos.GetDataRow(i)
            If linha IsNot Nothing AndAlso CDbl(linha("codigo")) = codigo Then obrig.grdViewProdutos.FocusedRowHandle = i
        Next
        obrig.GravaItemLancado()
    End Sub

    ''' <summary>The keyboard screen of the module's tile ("BalcãoTeclado", "MesaTeclado"), as the program reaches it.</summary>
    Public Shared Function AbreTeclado(ambiente As AmbienteVendas, loja As Integer, numeroCaixa As Integer, modulo As String, mensagens As RespondeMensagens) As frm_mesa_cartao_balcao_teclado
        ambiente.InsereAbertura(loja, numeroCaixa, 7, "ANA SOUZA", 0D)
        AmbienteGwVendas.CarregaSistema(ambiente, loja, numeroCaixa)
        AmbienteGwVendas.EntraComo(ambiente, 7)
        AmbienteGwVendas.EscolheModulo(modulo)
        AmbienteGwVendas.Espera(Function() mdl_formularios.form_mesa_cartao_balcao_teclado IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_teclado.Visible)
        AmbienteGwVendas.Espera(Function() False, 300)
        Assert.True(mdl_formularios.form_mesa_cartao_balcao_teclado IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_teclado.Visible,
                    "sem tela: " & mensagens.ToString & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
        Return mdl_formularios.form_mesa_cartao_balcao_teclado
    End Function

    ''' <summary>The operator types texto in the field: its text, then the key's release (the field's KeyUp handler).</summary>
    Public Shared Sub Digita(campo As Control, texto As String)
        campo.Text = texto
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {New KeyEventArgs(Keys.A)})
        Application.DoEvents()
    End Sub

    ''' <summary>A key pressed on a control (its KeyDown handlers; on the form, the screen's function keys).</summary>
    Public Shared Sub Tecla(alvo As Control, tecla As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(alvo, {New KeyEventArgs(tecla)})
        Application.DoEvents()
    End Sub

    ''' <summary>The texts of a tile control's tiles.</summary>
    Public Shared Function Tiles(controle As TileControl) As List(Of String)
        Return controle.Groups.Cast(Of TileGroup).SelectMany(Function(g) g.Items.Cast(Of TileItem)).Select(Function(i) i.Text).ToList()
    End Function

    ''' <summary>Touches the tile whose text starts with texto, as the operator's touch does (the tile raises its ItemClick).</summary>
    Public Shared Sub Toca(controle As TileControl, texto As String)
        Dim itens = controle.Groups.Cast(Of TileGroup).SelectMany(Function(g) g.Items.Cast(Of TileItem)).ToList()
        Dim item = itens.FirstOrDefault(Function(i) i.Text.StartsWith(texto, StringComparison.OrdinalIgnoreCase))
        Assert.True(item IsNot Nothing, "sem o tile " & texto & " em " & controle.Name & ": " & String.Join(" / ", itens.Select(Function(i) i.Text)) & " grupos=" & controle.Groups.Count & " dtsub=" & If(mdl_formularios.cadastro.Produtos.DtSubGrupoPorOrdem Is Nothing, -1, mdl_formularios.cadastro.Produtos.DtSubGrupoPorOrdem.Rows.Count) & " " & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
        GetType(TileItem).GetMethod("OnItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {New TileItemEventArgs With {.Item = item}})
        Application.DoEvents()
    End Sub

    ''' <summary>The store's sale rows (not deleted), in the order they were written.</summary>
    Public Shared Function Itens(ambiente As AmbienteVendas, loja As Integer) As DataTable
        Return ambiente.Consulta("SELECT id, codigo_produto, descricao_produto, quantidade, quantidade_texto, valor_unitario, acrescimo, total, modulo, tipo_produto, principal_id, montagem_id, obrigatorio_id, adicionais_id, observacao_pedido, titulo_especial FROM gw_vendas WHERE idloja=@p0 AND excluido=0 ORDER BY id", loja)
    End Function
End Class

''' <summary>
''' A test class on a store of its own for the counter's special items (AmbienteEspeciais.PreparaLoja before each test),
''' its forms discarded and its rows cleared after each.
''' </summary>
Public MustInherit Class TestesEspeciais
    Implements IDisposable

    Protected ReadOnly ambiente As New AmbienteVendas()
    Private ReadOnly loja As Integer

    Protected Sub New(loja As Integer, numeroCaixa As Integer)
        Me.loja = loja
        AmbienteEspeciais.PreparaLoja(ambiente, loja, numeroCaixa)
    End Sub

    ''' <summary>The products (code, description, price) and the kitchen sub-group they are sold in.</summary>
    Protected Sub InsereProdutos(subGrupo As String, ordem As Integer, ParamArray produtos As (Codigo As Integer, Descricao As String, Preco As Decimal)())
        For Each produto In produtos
            ambiente.InsereProduto(loja, produto.Codigo, produto.Descricao, produto.Preco)
        Next
        AmbienteGwVendas.InsereSubGrupo(ambiente, loja, subGrupo, ordem, "COZINHA", produtos.Select(Function(p) p.Codigo).ToArray())
    End Sub

    ''' <summary>Calabresa (40,00) and Mussarela (50,00), the flavours of PIZZA GRANDE (at most 2), sold by halves, third sub-group.</summary>
    Protected Sub InserePizzas()
        InsereProdutos("PIZZAS", 3, (701, "PIZZA CALABRESA", 40D), (702, "PIZZA MUSSARELA", 50D))
        For Each codigo In {701, 702}
            AmbienteEspeciais.Especial(ambiente, loja, codigo, pizza:=True, montagem:="PIZZA GRANDE")
            AmbienteEspeciais.SaborPizza(ambiente, loja, "PIZZA GRANDE", codigo, codigo - 700, 2)
        Next
        AmbienteEspeciais.Fracionado(ambiente, loja, 701, 702)
    End Sub

    ''' <summary>
    ''' Pizza 701 typed on the keyboard counter (code, Enter, Enter): the builder opens, Mussarela is tapped as the second flavour
    ''' and the pizza finished. Returns whether the builder opened.
    ''' </summary>
    Protected Shared Function LancaPizzaPeloCodigo(tela As frm_mesa_cartao_balcao_teclado) As Boolean
        Using pizza As New OperaJanela(Of frm_pizza_lancamento_touch)(
            Sub(f)
                AmbienteEspeciais.Toca(mdl_formularios.form_pizza_montagem_touch.tcProdutos, "PIZZA MUSSARELA")
                f.FinalizaPedido(True)
            End Sub)
            AmbienteEspeciais.Digita(tela.txtCodigoProduto, "701")
            AmbienteEspeciais.Tecla(tela.txtCodigoProduto, Keys.Enter)
            AmbienteEspeciais.Tecla(tela.txtQtd, Keys.Enter)
            If pizza.Erro IsNot Nothing Then Throw pizza.Erro
            Return pizza.Executou
        End Using
    End Function

    ''' <summary>The store's sale rows, which must be quantos (else what the boxes said is shown).</summary>
    Protected Function Lancados(quantos As Integer, mensagens As RespondeMensagens) As DataTable
        Dim itens = AmbienteEspeciais.Itens(ambiente, loja)
        Assert.True(itens.Rows.Count = quantos, "itens: " & itens.Rows.Count & " " & mensagens.ToString)
        Return itens
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        AmbienteEspeciais.Limpa(ambiente, loja)
        ambiente.Dispose()
    End Sub
End Class
