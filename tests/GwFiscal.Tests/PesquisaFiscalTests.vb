Imports System.Reflection
Imports Xunit

''' <summary>
''' The fiscal search (048 frm_pequisa_fiscal), as AbrePesquisaFiscal opens it for a store: the receipts of the till's
''' detail (gw_caixa_detalha_acumulado) of the chosen emitter within the period. Store 9821.
''' </summary>
Public Class PesquisaFiscalTests
    Implements IDisposable

    Private Const Loja As Integer = 9821
    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Consulta("DELETE FROM gw_caixa_detalha_acumulado WHERE idloja=@p0", Loja)
        ambiente.Dispose()
    End Sub

    Private Sub Cupom(numeroPedido As Integer, emissor As String, dias As Integer)
        ambiente.Consulta("INSERT INTO gw_caixa_detalha_acumulado (idloja, numero_pedido, emissor, emissor_chave, valor, data_base, nome_operador) " &
                          "VALUES (@p0, @p1, @p2, @p3, 10, DATE_ADD(CURDATE(), INTERVAL @p4 DAY), 'OPERADOR')", Loja, numeroPedido, emissor, "CHAVE-" & numeroPedido, dias)
    End Sub

    <Fact>
    Public Sub PesquisaDoDia_ListaOsCuponsDoEmissorEscolhido()
        ambiente.Consulta("DELETE FROM gw_caixa_detalha_acumulado WHERE idloja=@p0", Loja)
        Cupom(1, "SAT", 0)
        Cupom(2, "NFCE", 0)
        Cupom(3, "SAT", -3)

        Using mensagens As New RespondeMensagens(), tela = TelaAposLicenca()
            tela.NovoFormLoad()
            tela.Pesquisa()
            Assert.Equal({1L}, Pedidos(tela))

            Controle(Of DevExpress.XtraEditors.ComboBoxEdit)(tela, "cboDoc").Text = "NFCE"
            tela.Pesquisa()
            Assert.Equal({2L}, Pedidos(tela))
            Assert.Empty(mensagens.Textos)
        End Using
    End Sub

    ''' <summary>
    ''' The form as AbrePesquisaFiscal builds it: its constructor runs (designer, store, operator, settings) up to the licence
    ''' file, which it refuses here; the rest of the constructor follows with the licence object as the program holds it after
    ''' the check.
    ''' </summary>
    Private Function TelaAposLicenca() As GwFiscal.frm_pequisa_fiscal
        Dim tipo = GetType(GwFiscal.frm_pequisa_fiscal)
        Dim tela = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(tipo), GwFiscal.frm_pequisa_fiscal)
        Dim erro = Assert.Throws(Of TargetInvocationException)(Sub() tipo.GetConstructor({GetType(Long), GetType(Long), GetType(String)}).Invoke(tela, New Object() {CLng(Loja), 1L, "OPERADOR"}))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.InnerException.Message)
        Dim emissor = ambiente.NovoEmissor()
        tipo.GetField("licenca", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(tela, AmbienteFiscal.Campo(emissor, "licenca").GetValue(emissor))
        tipo.GetField("fiscal", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(tela, emissor)
        tela.CriaGrid()
        Return tela
    End Function

    Private Shared Function Controle(Of T)(tela As Object, nome As String) As T
        Return CType(tela.GetType().GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(tela), T)
    End Function

    Private Shared Function Pedidos(tela As GwFiscal.frm_pequisa_fiscal) As Long()
        Dim dados = CType(Controle(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlDoc").DataSource, DataTable)
        Assert.NotNull(dados)
        Return dados.Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("numero_pedido"))).ToArray()
    End Function
End Class
