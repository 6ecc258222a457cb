Imports System.Reflection

''' <summary>
''' The panels' set-up: the shared working folder, Gwconfig.ini and schema (tests/Comum/Ambiente.vb), and the objects that
''' the panel programs hold after their licence check, made as tests/TorvaBex.Tests/AmbienteVendas.vb (linked) makes them:
''' no licence file is written.
''' </summary>
Public NotInheritable Class AmbientePainel
    Inherits Ambiente

    Public Sub New()
        MyBase.New("GwPainel.Tests")
    End Sub

    ''' <summary>A finished counter order of the store with its ticket number, as the sale leaves it (ready or not yet).</summary>
    Public Sub InserePedidoBalcao(loja As Integer, numeroPedido As Long, senha As Integer, pronto As Boolean)
        Consulta("INSERT INTO gw_vendas(idloja,numero_pedido,senha_pedido,modulo,baixa,pedido_finalizado,excluido,painel_pronto,painel_novo,datahora_pedido,painel_datahora) " &
                 "VALUES(@p0,@p1,@p2,'BALCAO',1,1,0,@p3,@p3,NOW(),NOW())", loja, numeroPedido, senha.ToString(), If(pronto, 1, 0))
    End Sub

    ''' <summary>
    ''' The sales engine as a panel holds it after its licence check, its settings as the store's till row gives them
    ''' (store area, not the kitchen).
    ''' </summary>
    Public Shared Function NovaVendas(loja As Integer) As TorvaBex.Vendas
        Dim vendas = CType(AmbienteVendas.AposLicenca(GetType(TorvaBex.Vendas), loja), TorvaBex.Vendas)
        AmbienteVendas.PreencheLicencas(vendas, loja, 1)
        CType(GetType(TorvaBex.Vendas).GetField("configuracao", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(vendas), MireVel.Configuracao.Funcoes).Caixa.PainelAreaControle = GwEnum.Enuns.PainelAreaControle.Loja
        Return vendas
    End Function

    ''' <summary>Runs the message loop until pronto holds or segundos pass (the forms' timers tick inside it).</summary>
    Public Shared Function Aguarda(pronto As Func(Of Boolean), segundos As Integer) As Boolean
        Dim limite = DateTime.Now.AddSeconds(segundos)
        While Not pronto() AndAlso DateTime.Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Return pronto()
    End Function
End Class
