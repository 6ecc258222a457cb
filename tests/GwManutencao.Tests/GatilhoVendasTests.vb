' Turns the gw_vendas trigger on and off through the maintenance form, then checks the database
' directly: the trigger count from information_schema and one sale's pending flag around an
' update. Switching off sits in Finally, and the checks after it show an update no longer sets the
' flag.
Imports Xunit

''' <summary>
''' The maintenance tool's triggers on/off (its two ribbon buttons call frm_manutencao.SetTrigger, which goes through
''' Funcoes.AddTrigger on gw_vendas): on, an updated sale is marked pending export; off, the trigger is gone.
''' </summary>
Public Class GatilhoVendasTests
    Implements IClassFixture(Of AmbienteVendas)

    Private Const Loja As Integer = 9511
    Private ReadOnly ambiente As AmbienteVendas

    Public Sub New(a As AmbienteVendas)
        ambiente = a
        ambiente.LimpaLoja(Loja)
    End Sub

    Private Function Gatilhos() As Integer
        Return ambiente.Consulta("SELECT TRIGGER_NAME FROM information_schema.TRIGGERS WHERE TRIGGER_SCHEMA='evrafen' AND EVENT_OBJECT_TABLE='gw_vendas'").Rows.Count
    End Function

    Private Function Pendente() As Integer
        ' Reads only the first row, so it relies on this test inserting a single sale for the
        ' store.
        Return CInt(ambiente.Consulta("SELECT pendente_exportacao FROM gw_vendas WHERE idloja=@p0", Loja).Rows(0)(0))
    End Function

    <Fact>
    Public Sub GatilhoLigadoMarcaAVendaAlteradaEDesligadoSai()
        ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_pedido, numero_item) VALUES (@p0, 1, 1)", Loja)
        Dim f As New GwManutencao.frm_manutencao
        Try
            Using mensagens As New RespondeMensagens(DialogResult.OK)
                f.SetTrigger(True)
                Assert.True(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString())
            End Using
            Assert.Equal(1, Gatilhos())
            ' The sale was inserted before the trigger existed, so the 1 read after the update
            ' comes from the trigger.
            Assert.Equal(0, Pendente())
            ambiente.Consulta("UPDATE gw_vendas SET numero_item=2 WHERE idloja=@p0", Loja)
            Assert.Equal(1, Pendente())
        Finally
            ' Kept in Finally so that a failed assertion above still removes the trigger from the
            ' shared schema.
            Using mensagens As New RespondeMensagens(DialogResult.OK)
                f.SetTrigger(False)
                Assert.True(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString())
            End Using
            f.Dispose()
        End Try
        Assert.Equal(0, Gatilhos())
        ' The flag is reset first, so a 0 after the next update shows that nothing fired.
        ambiente.Consulta("UPDATE gw_vendas SET pendente_exportacao=0 WHERE idloja=@p0", Loja)
        ambiente.Consulta("UPDATE gw_vendas SET numero_item=3 WHERE idloja=@p0", Loja)
        Assert.Equal(0, Pendente())
    End Sub

End Class
