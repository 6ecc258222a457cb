' Sets up the ticket panel's shared licence and settings for one store, inserts two counter orders
' into gw_balcao_temp, then has the form pick its version as LoadSistema does and fill its grids.
' The constructor and Dispose both delete this store's rows, so each run starts and ends with
' none. The version goes into the form before CarregaPedidos, in the same order as the other panel
' test.
Imports System.Reflection
Imports Xunit

''' <summary>
''' The ticket panel run from a folder without the new version's service (GwServer\GwApiPdv): LoadSistema reads the
''' version first (before its licence check), as the old one, and the panel then shows the old version's counter orders
''' (gw_balcao_temp).
''' </summary>
Public Class PainelVersaoAntigaTests
    Implements IDisposable

    ''' <summary>
    ''' Store number that scopes every insert and delete in this class.
    ''' </summary>
    Private Const Loja As Integer = 98112
    Private ReadOnly _ambiente As New AmbientePainel

    Public Sub New()
        _ambiente.Consulta("DELETE FROM gw_balcao_temp WHERE idloja=@p0", Loja)
        GwPainelSenha.mdl_inicio.licenca.Cliente.Clear()
        GwPainelSenha.mdl_inicio.licenca.Cliente.Add(AmbientePainel.DadosLicenca(Loja))
        With GwPainelSenha.mdl_inicio.configuracao.Caixa
            .painelModulo = GwEnum.Enuns.PainelSenha.BALCAO
            .PainelControle = GwEnum.Enuns.PainelControle.NUMERO_PEDIDO
            .PainelAreaControle = GwEnum.Enuns.PainelAreaControle.Loja
        End With
        GwPainelSenha.mdl_inicio.vendas = AmbientePainel.NovaVendas(Loja)
    End Sub

    <Fact>
    Public Sub PastaSemGwApiPdv_MostraOsPedidosDaVersaoAntiga()
        ' Order 9811201 (Pronto=0) should reach the preparing grid as ticket 21, and 9811202
        ' (Pronto=1) the ready grid as ticket 22.
        For Each pedido In {New With {.Numero = 9811201, .Senha = "21", .Pronto = 0}, New With {.Numero = 9811202, .Senha = "22", .Pronto = 1}}
            _ambiente.Consulta("INSERT INTO gw_balcao_temp(idloja,numero_pedido,senha,modulo,baixa,excluido,painel_pronto,painel_novo,datahora,painel_datahora) " &
                               "VALUES(@p0,@p1,@p2,'BALCAO',1,0,@p3,0,NOW(),NOW())", Loja, pedido.Numero, pedido.Senha, pedido.Pronto)
        Next
        ' Precondition: the test only covers the old-version path when no GwServer\GwApiPdv folder
        ' exists under the startup path.
        Assert.False(IO.Directory.Exists(Application.StartupPath & "\GwServer\GwApiPdv"))
        Using mensagens As New RespondeMensagens(), painel As New GwPainelSenha.frm_gerenciador
            Dim utilitarios = CType(GetType(GwPainelSenha.frm_gerenciador).GetField("utilitarios", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(painel), CytaRio.Funcoes)
            ' The form's own private utilitarios object picks the version, which reflection then
            ' writes into the private versaoSistema field.
            GetType(GwPainelSenha.frm_gerenciador).GetField("versaoSistema", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(painel, utilitarios.VerificaVersaoNovaAntiga())
            painel.CarregaPedidos()
            painel.PreencheDadosGrid()
            Assert.Equal({"21"}, Senhas(painel, "grdControlPreparando"))
            Assert.Equal({"22"}, Senhas(painel, "grdControlPronto"))
            Assert.Empty(mensagens.Textos)
        End Using
    End Sub

    ''' <summary>
    ''' Unlike the other panel test's helper, rows are not sorted; each grid here holds a single
    ''' row.
    ''' </summary>
    Private Shared Function Senhas(painel As Form, grid As String) As String()
        Return CType(CType(painel.Controls.Find(grid, True).Single(), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("numero_controle").ToString()).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _ambiente.Consulta("DELETE FROM gw_balcao_temp WHERE idloja=@p0", Loja)
        _ambiente.Dispose()
    End Sub
End Class
