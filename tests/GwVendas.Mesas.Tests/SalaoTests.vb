Imports GwVendas
Imports Xunit

''' <summary>
''' House-account statement (frm_pendura_extrato), the club search (frm_controle_clube) and the customer block
''' (frm_clientes_bloqueio), driven through the forms' own methods after the licence check (AmbienteMesas). The statement
''' runs to its printed lines; the unblock re-reads the licence file and stops with the code's own message.
''' </summary>
Public Class SalaoTests
    Inherits TestesMesas

    Private ReadOnly cliente As Integer = ambiente.InsereCliente("CARLA", "DIAS", "1985-03-02")

    Public Overrides Sub Dispose()
        ambiente.ExcluiCliente(cliente)
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub Extrato_ImprimeAContaDoCliente()
        Dim cadastro = CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes)
        cadastro.Cliente.CodigoCliente = cliente
        Using debito As New frm_pendura_debito_acerto()
            debito.operacao = OperacaoPedura.DEBITO
            Teclas.Campo(Of GwTextComLinha)(debito, "txtValorNew").txt.Text = "25,00"
            Teclas.Campo(Of GwTextComLinha)(debito, "txtMotivoNew").txt.Text = "consumo no bar"
            Using New RespondeMensagens()
                debito.GravaHistorico()
                Application.DoEvents()
            End Using
        End Using
        cadastro.Cliente.CodigoCliente = cliente
        Using tela As New frm_pendura_extrato()
            tela.NovoFormLoad()
            Dim mensagens As New RespondeMensagens()
            Using mensagens
                tela.ImprimeExtrato()
                Application.DoEvents()
            End Using
            Dim linhas = ambiente.VendasFuncoes.Impressao.Conteudo.Select(Function(l) l.Documento).ToList()
            Assert.True(tela.Enabled)
            Assert.Contains(linhas, Function(l) l.Contains("Saldo Final") AndAlso l.Contains("25,00"))
        End Using
    End Sub

    <Fact>
    Public Sub ExtratoSemCliente_Recusa()
        Dim cadastro = CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes)
        cadastro.Cliente.CodigoCliente = 0
        Using tela As New frm_pendura_extrato()
            tela.NovoFormLoad()
            Using mensagens As New RespondeMensagens()
                tela.ImprimeExtrato()
                Assert.True(mensagens.Disse("Necessário selecionar o cliente!"), mensagens.ToString())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Clube_SemIdentificacao_Recusa()
        Using tela As New frm_controle_clube()
            Using mensagens As New RespondeMensagens()
                AmbienteMesas.Chama(tela, "ProcuraCliente")
                Assert.True(mensagens.Disse("Necessário informar a indentificação!"), mensagens.ToString())
            End Using
            Assert.True(tela.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClienteBloqueado_ListaEDesbloqueioParaNaLicenca()
        ambiente.Consulta("UPDATE gw_clientes SET desativado=1, motivo_desativacao='DEVEDOR' WHERE id=@p0", cliente)
        Using tela As New frm_clientes_bloqueio()
            Dim mensagens As New RespondeMensagens()
            Using mensagens
                tela.NovoFormLoad()
                Dim lista = CType(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlClientes").DataSource, DataTable)
                Assert.Contains(lista.Rows.Cast(Of DataRow)(), Function(r) CInt(r("id")) = cliente)
                Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtCodigo").txt.Text = CStr(cliente)
                tela.BloquearDesbloquearCliente(False)
                Application.DoEvents()
            End Using
            ' The unblock itself (GwCadastro cls_clientes.BloquearDesbloquearCliente) reads the licence file again.
            Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
            Assert.True(tela.Enabled)
            Assert.True(CBool(ambiente.Consulta("SELECT desativado FROM gw_clientes WHERE id=@p0", cliente).Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub DesbloquearClienteLivre_Recusa()
        Using tela As New frm_clientes_bloqueio()
            Using mensagens As New RespondeMensagens()
                Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtCodigo").txt.Text = CStr(cliente)
                tela.BloquearDesbloquearCliente(False)
                Assert.True(mensagens.Disse("Este cliente não está bloqueado, operação cancelada!"), mensagens.ToString())
            End Using
        End Using
    End Sub

    ''' <summary>Makes the screen (novaTela): it reads the licence file as it is made and stops with the code's own message.</summary>
    Private Shared Sub ParaNaLicencaAoAbrir(novaTela As Func(Of Form))
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub()
                                                       Using tela = novaTela()
                                                       End Using
                                                   End Sub)
        Assert.StartsWith(SemLicenca, erro.Message)
    End Sub

    <Fact>
    Public Sub DivisaoComissao_ParaNaLicenca()
        ' The commission-split screen makes its own TorvaBex.Vendas and licence object as it is made: both read the file.
        ParaNaLicencaAoAbrir(Function() New frm_divisao_comissao())
    End Sub

    <Fact>
    Public Sub MapaSalao_ParaNaLicenca()
        ' The floor map makes its own two TorvaBex.Vendas as it is made: they read the licence file.
        ParaNaLicencaAoAbrir(Function() New frm_mapa_salao())
    End Sub
    ''' <summary>
    ''' Blocking asks for the reason in the modal reason dialog (frm_motivo_cancelamento, typed and saved as the operator
    ''' does), then for confirmation; the block itself (cls_clientes.BloquearDesbloquearCliente) reads the licence file again.
    ''' </summary>
    <Fact>
    Public Sub BloquearCliente_MotivoNaJanelaEParaNaLicenca()
        Dim motivoVisto = ""
        Using tela As New frm_clientes_bloqueio()
            Dim mensagens As New RespondeMensagens(DialogResult.Yes)
            Using mensagens
                Using janela As New OperaJanela(Of frm_motivo_cancelamento)(Sub(f)
                                                                                Teclas.Campo(Of Control)(f, "txtMotivo").Text = "Cheque devolvido"
                                                                                f.Gravar()
                                                                            End Sub)
                    Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtCodigo").txt.Text = CStr(cliente)
                    tela.BloquearDesbloquearCliente(True)
                    Application.DoEvents()
                    Assert.True(janela.Executou, mensagens.ToString())
                    Assert.Null(janela.Erro)
                End Using
            End Using
            motivoVisto = CType(AmbienteMesas.Global_("form_motivo_cancelamento"), frm_motivo_cancelamento).motivo
            ' After the confirmation, the block itself stops on the licence file.
            Dim confirmou = mensagens.Textos.FindIndex(Function(t) t.Contains("Você confirma esta operação?"))
            Assert.True(confirmou >= 0, mensagens.ToString())
            Assert.Contains(mensagens.Textos.Skip(confirmou + 1), Function(t) t.Contains(SemLicenca))
            Assert.True(tela.Enabled)
        End Using
        Assert.Equal("Cheque devolvido", motivoVisto)
        Assert.False(CBool(ambiente.Consulta("SELECT desativado FROM gw_clientes WHERE id=@p0", cliente).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub BloquearClienteSemMotivo_Recusa()
        Using tela As New frm_clientes_bloqueio()
            Dim mensagens As New RespondeMensagens(DialogResult.Yes)
            Using mensagens
                Using janela As New OperaJanela(Of frm_motivo_cancelamento)(Sub(f) f.Fechar())
                    Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtCodigo").txt.Text = CStr(cliente)
                    tela.BloquearDesbloquearCliente(True)
                    Assert.True(janela.Executou)
                End Using
            End Using
            Assert.True(mensagens.Disse("Motivo inválido!"), mensagens.ToString())
            Assert.False(mensagens.Disse("Você confirma esta operação?"), mensagens.ToString())
        End Using
    End Sub
End Class
