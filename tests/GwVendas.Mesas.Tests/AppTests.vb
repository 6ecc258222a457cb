Imports GwVendas
Imports Xunit

''' <summary>
''' Self-service and the apps (menu): switching the table self-service on and off (frm_auto_atendimento_ativa, the store's
''' settings row), the authenticated app devices (frm_controle_licenca_app), the app notifications (frm_notificacao_app),
''' the self-service validation code (frm_gerar_codigo_validacao) and the POS terminals (frm_controle_de_pos). The app
''' licence screen and the validation code read the licence file again: on this PC they stop with the code's own message;
''' the device list behind the licence screen is driven through the form's own methods.
''' </summary>
Public Class AppTests
    Inherits TestesMesas

    Private Function AutoAtendimentoLigado() As Boolean
        Return CBool(ambiente.Consulta("SELECT auto_atendimento_mesa FROM mirevel WHERE idloja=@p0", AmbienteMesas.Loja).Rows(0)(0))
    End Function

    <Fact>
    Public Sub AutoAtendimento_IniciaEPara()
        ambiente.Consulta("UPDATE mirevel SET auto_atendimento_mesa=0 WHERE idloja=@p0", AmbienteMesas.Loja)
        Using tela As New frm_auto_atendimento_ativa()
            Dim status = Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblStatus")
            tela.NovoFormload()
            Assert.Equal("PARADO", status.Text)
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                tela.Gravar()
                Assert.True(mensagens.Disse("Você deseja realmente INICIAR o auto atendimento?"), mensagens.ToString())
                Assert.True(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString() & ambiente.LogErros())
            End Using
            Assert.True(AutoAtendimentoLigado())
            Dim linha = ambiente.Consulta("SELECT codigo_operador, nome_operador FROM mirevel WHERE idloja=@p0", AmbienteMesas.Loja).Rows(0)
            Assert.Equal(AmbienteMesas.Operador, CInt(linha("codigo_operador")))

            ' Opened again, the screen reads the new state and the same button stops it.
            tela.NovoFormload()
            Assert.Equal("FUNCIONANDO", status.Text)
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                tela.Gravar()
                Assert.True(mensagens.Disse("Você deseja realmente PARAR o auto atendimento?"), mensagens.ToString())
            End Using
            Assert.False(AutoAtendimentoLigado())
        End Using
    End Sub

    <Fact>
    Public Sub AutoAtendimento_NaoConfirmado_NaoMuda()
        ambiente.Consulta("UPDATE mirevel SET auto_atendimento_mesa=0 WHERE idloja=@p0", AmbienteMesas.Loja)
        Using tela As New frm_auto_atendimento_ativa()
            tela.NovoFormload()
            Using New RespondeMensagens(DialogResult.No)
                tela.Gravar()
            End Using
        End Using
        Assert.False(AutoAtendimentoLigado())
    End Sub

    <Fact>
    Public Sub LicencaApp_ReleALicencaEListaEExcluiOsAparelhos()
        ambiente.Consulta("INSERT INTO gw_android_aut(idloja,numero_caixa,pc,identificacao,tipo,operador,datahora) VALUES(@p0,@p1,7,'AA:BB:CC:00:00:07','COMANDA','ANA',NOW())",
                          AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa)
        Dim mensagens As New RespondeMensagens(DialogResult.Yes)
        Using mensagens
            Using tela As New frm_controle_licenca_app()
                tela.NovoFormLoad()
                Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
                mensagens.Textos.Clear()
                ' Behind the licence read, the list of authenticated devices and their removal.
                tela.CarregaListagemLicenca()
                Dim ativas = Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(tela, "grdViewLicenca")
                Assert.Equal(1, ativas.RowCount)
                Assert.Equal("7", CStr(ativas.GetRowCellValue(0, "pc")))
                tela.ExcluirLicenca()
                Assert.True(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString() & ambiente.LogErros())
                Assert.Equal(0, ativas.RowCount)
                Assert.Equal(1, Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(tela, "grdViewExcluidas").RowCount)
            End Using
        End Using
        Dim excluido = ambiente.Consulta("SELECT * FROM gw_android_aut_excluidos WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Cast(Of DataRow)().Single()
        Assert.Equal(7, CInt(excluido("numero_comanda")))
        Assert.Equal("AA:BB:CC:00:00:07", CStr(excluido("mac")))
        Assert.Equal(AmbienteMesas.Operador, CInt(excluido("codigo_operador")))
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_android_aut WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub Notificacao_ListaAsMensagensESuasLeituras()
        ambiente.Consulta("INSERT INTO gw_android_msg(idloja,lote,msg,operador_envio,datahora,checado,pc,datahorarep) VALUES(@p0,11,'MESA 4 PEDIU A CONTA','ANA',NOW(),1,3,NOW()),(@p0,11,'MESA 4 PEDIU A CONTA','ANA',NOW(),0,5,NULL),(@p0,12,'COZINHA FECHADA','ANA',NOW(),0,3,NULL)",
                          AmbienteMesas.Loja)
        Using tela As New frm_notificacao_app()
            AmbienteMesas.Chama(tela, "CarregaListagemNotificacao")
            Dim mensagens = Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(tela, "grdViewMensagem")
            Assert.Equal(2, mensagens.RowCount)
            mensagens.FocusedRowHandle = Enumerable.Range(0, 2).Single(Function(i) CInt(mensagens.GetRowCellValue(i, "lote")) = 11)
            AmbienteMesas.Chama(tela, "CarregaMensagemLida")
            ' Of batch 11, the order pad 3 read it and 5 did not.
            Dim leituras = Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(tela, "grdViewComanda")
            Assert.Equal(1, leituras.RowCount)
            Assert.Equal(3, CInt(leituras.GetRowCellValue(0, "pc")))
        End Using
    End Sub

    <Fact>
    Public Sub NotificacaoSemTexto_Recusa()
        Using tela As New frm_notificacao_app()
            Teclas.Campo(Of Control)(tela, "txtMensagem").Text = ""
            Using mensagens As New RespondeMensagens()
                tela.Gravar()
                Application.DoEvents()
                Assert.True(mensagens.Disse("Mensagem inválida!"), mensagens.ToString())
                Assert.False(mensagens.Disse("Você confirma o envio desta mensagem?"), mensagens.ToString())
            End Using
            Assert.True(tela.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' A notice is posted to the PDV API of the server named in Gwconfig.ini (http://SERVER/GwApiPdv/..., port 80, which no
    ''' setting changes); with no API there the send fails with the code's own error, and the screen is enabled again.
    ''' </summary>
    <Fact>
    Public Sub Notificacao_SemApiNoServidor_MostraOErro()
        Using tela As New frm_notificacao_app()
            Dim mensagens = EnviaNotificacao(tela, "Mesa 4 pediu a conta", "Ocorreu um erro no sistema")
            Assert.True(mensagens.Disse("Você confirma o envio desta mensagem?"), mensagens.ToString())
            Assert.False(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString())
            Assert.True(tela.Enabled)
        End Using
    End Sub

    ''' <summary>Types texto on the notice screen, sends it (confirmed) and waits for the box that says fim; returns the boxes.</summary>
    Private Function EnviaNotificacao(tela As frm_notificacao_app, texto As String, fim As String) As RespondeMensagens
        Teclas.Campo(Of Control)(tela, "txtMensagem").Text = texto
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            tela.Gravar()
            Dim limite = Date.Now.AddSeconds(20)
            While Not mensagens.Disse(fim) AndAlso Date.Now < limite
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            End While
            Assert.True(mensagens.Disse(fim), mensagens.ToString() & ambiente.LogErros())
            Return mensagens
        End Using
    End Function

    ''' <summary>The same notice with the store's web server there (stubs/ServidorClubeSms on port 80): it takes and keeps it, digits too.</summary>
    <Fact>
    Public Sub Notificacao_ChegaAoServidorDaLoja()
        Using servidor As New ServidorClubeSms.Servidor(80)
            Using tela As New frm_notificacao_app()
                EnviaNotificacao(tela, "Mesa 4 pediu a conta", "Operação concluída com sucesso!")
            End Using
            Dim aviso = servidor.Notificacoes.Single()
            Assert.Equal("notificacoes", aviso.Room)
            Assert.Equal("Mesa 4 pediu a conta", aviso.Msg)
            Assert.Equal(CStr(AmbienteMesas.NumeroCaixa), aviso.Comanda)
        End Using
    End Sub

    <Fact>
    Public Sub CodigoValidacao_ReleALicencaENaoGera()
        Using tela As New frm_gerar_codigo_validacao()
            Using mensagens As New RespondeMensagens()
                tela.NovoForm()
                Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
            End Using
        End Using
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_auto_atendimento_senha WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    ''' <summary>The POS terminals are the open tills numbered 9997 and up; each shows its settled takings.</summary>
    <Fact>
    Public Sub Pos_ListaOsTerminaisAbertos()
        Dim pos = ambiente.Vendas.InsereAbertura(AmbienteMesas.Loja, 9998, AmbienteMesas.Operador, "ANA SOUZA", 0D)
        Using tela As New frm_controle_de_pos()
            Using mensagens As New RespondeMensagens()
                tela.CarregaListagemPos()
            End Using
            Dim lista = Teclas.Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(tela, "grdViewPos")
            Assert.Equal(1, lista.RowCount)
            Assert.Equal(9998L, CLng(lista.GetRowCellValue(0, "numero_caixa")))
            Assert.Equal("ANA SOUZA", CStr(lista.GetRowCellValue(0, "nome_operador")))
            Assert.Equal(pos, CLng(lista.GetRowCellValue(0, "numero_fechamento")))
            Assert.Equal(0D, CDec(lista.GetRowCellValue(0, "valor")))
        End Using
    End Sub
End Class
