Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports Xunit

''' <summary>
''' 020's app QR-code generator (Operacoes.AppGwGeracaoQrCode: frm_evrafen_app_qrcode over cls_evrafen_app_qrcode, rows of
''' gw_mobile_qrcode). The screen's link object reads the licence file as it is made, so on this PC the screen stops there. Behind
''' that check the screen is made as its constructor goes on (TelasAposLicenca); its load reads the file again, and so does its
''' sector list (MireVel's AppCarregaSetoresTablet): each refusal is shown, then the load's next steps go on, the location and
''' menu lists holding the store's app sectors as that list's query gives them. The link shortener ([URLS] ENCURTADOR) points at
''' this machine, where nothing answers: each link stays as its case builds it.
''' </summary>
Public Class QrCodeAppTests
    Implements IClassFixture(Of AmbienteCadastro)

    Private Const Loja As Integer = 9251
    Private Const SemLicenca As String = "Arquivo de licença não foi encontrado!"
    Private ReadOnly ambiente As AmbienteCadastro

    Public Sub New(a As AmbienteCadastro)
        ambiente = a
        ambiente.LimpaLoja(Loja, "gw_mobile_qrcode", "gw_setores_comanda")
        ' The app's sectors as 047's order-pad settings save them.
        ambiente.Consulta("INSERT INTO gw_setores_comanda(idloja,setor) VALUES(@p0,'SALAO'),(@p0,'BAR')", Loja)
        Dim utilitarios As New CytaRio.Funcoes
        utilitarios.GravaArquivoINI("", "URLS", "ENCURTADOR", "http://127.0.0.1:9/")
    End Sub

    Private Function Tela(mensagens As RespondeMensagens) As GwCadastro.frm_evrafen_app_qrcode
        ' The module that keeps the screen (mdl_formularios) makes a registry object as it starts, which reads the licence file.
        Assert.Contains("GwCadastro.mdl_formularios", Assert.ThrowsAny(Of Exception)(Sub() TelasAposLicenca.Cadastro(Loja).AppGwGeracaoQrCode(7, "ANA SOUZA")).Message)
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Function() TelasAposLicenca.Global_("formQrCodeAppEvraFen")).GetBaseException().Message)
        ' The screen and its link object, each made up to its licence read, the licence holding the store.
        Dim f = CType(TelasAposLicenca.AteALicenca(GetType(GwCadastro.frm_evrafen_app_qrcode)), GwCadastro.frm_evrafen_app_qrcode)
        Dim links = TelasAposLicenca.AteALicenca(GetType(GwCadastro.cls_evrafen_app_qrcode))
        TelasAposLicenca.LicencaDaLoja(links, Loja)
        TelasAposLicenca.LicencaDaLoja(f, Loja)
        f.GetType().GetField("qrCode", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, links)
        f.CriaGrid()
        f.codigoOperador = 7
        f.nomeOperador = "ANA SOUZA"
        ' Its load reads the licence file again, and so does the sector list, the load's next step: both refuse. The load's later
        ' steps go on behind them, the location and menu lists holding what the sector list's query gives.
        f.Show()
        Application.DoEvents()
        f.CarregaLocaisPedidosAgrupado()
        Assert.Equal(2, mensagens.Textos.Where(Function(t) t.Contains(SemLicenca)).Count())
        For Each setor As DataRow In ambiente.Consulta("SELECT setor FROM gw_setores_comanda WHERE excluido=0 AND idloja=@p0", Loja).Rows
            Teclas.Campo(Of ComboBoxEdit)(f, "cboLocalPedido").Properties.Items.Add(setor(0))
            Teclas.Campo(Of ComboBoxEdit)(f, "cboCardapio").Properties.Items.Add(setor(0))
        Next
        f.CarregaAplicativosGw()
        f.OcultaExibeCampos()
        Return f
    End Function

    ''' <summary>The operator picks the app, the location SALAO and the menu BAR where the screen shows them, and types the range.</summary>
    Private Shared Sub Preenche(f As Form, app As String, inicio As String, final As String)
        Escolhe(f, "cmbApps", app)
        If Visivel(f, "lciSetor") Then Escolhe(f, "cboLocalPedido", "SALAO")
        If Visivel(f, "lciCardapio") Then Escolhe(f, "cboCardapio", "BAR")
        If Visivel(f, "lciInicio") Then Teclas.Campo(Of TextEdit)(f, "txtInicio").Text = inicio
        Teclas.Campo(Of TextEdit)(f, "txtFinal").Text = final
    End Sub

    Private Shared Sub Escolhe(f As Form, lista As String, item As String)
        Dim combo = Teclas.Campo(Of ComboBoxEdit)(f, lista)
        combo.SelectedIndex = combo.Properties.Items.IndexOf(item)
    End Sub

    Private Shared Function Visivel(f As Form, item As String) As Boolean
        Return Teclas.Campo(Of DevExpress.XtraLayout.LayoutControlItem)(f, item).Visibility = LayoutVisibility.Always
    End Function

    ''' <summary>
    ''' Each of the nine apps of the screen's list saves the range 5 to 6 (a count-only app, with no start: a quantity of 2,
    ''' numbered from 1), with the location and menu where the screen asks for them; each row keeps its case's link (VB Like
    ''' patterns: the waiter app's parameter is the encrypted payload), and the screen lists the two.
    ''' </summary>
    <Fact>
    Public Sub CadaAplicativoGravaDoisQrCodesComOLinkDoSeuCaso()
        Dim pagina = "https://loja.example/loja/" & Loja
        Dim mesa = pagina & "?mesa={0}&posicao=0&setor_cardapio=BAR&setor_trabalho=SALAO&solicitacao=0"
        ' Caption, the text the rows keep as aplicativo, their location and menu, the link of number {0}.
        Dim casos = {
            {"LINK DE PEDIDOS", "LINK_DE_PEDIDOS", "", "", pagina},
            {"AUTO ATENDIMENTO MESA", "AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO", "SALAO", "BAR", mesa},
            {"AUTO ATENDIMENTO CARTÃO", "AUTO_ATENDIMENTO_CARTAO_INDVIDUAL", "SALAO", "BAR", mesa & "&comanda=true"},
            {"PORTARIA PRÉ-CADASTRO", "PORTARIA_PRE_CADASTRO", "", "", pagina & "?PreCadastro=true"},
            {"GARÇOM WEB APP", "EVRAFEN_APP", "SALAO", "SALAO", "https://links.example/?link=https://links.example/app?param=*&apn=com.example.app&amv=3&ibi=com.example.app&isi=<APP_STORE_ID>&ius=gw&efr=1"},
            {"PORTARIA", "BALCAO_AUTO_ATENDIMENTO", "SALAO", "BAR", mesa & "&portaria=true"},
            {"BALCAO", "AUTO_ATENDIMENTO_VIDEO_JOGO", "SALAO", "BAR", mesa & "&comanda=true&modulo=BALCAO"},
            {"NUMERO AVULSO", "NUMERO_AVULSO", "", "", "{0}"},
            {"CARDÁPIO DIGITAL", "CARDAPIO_DIGITAL", "", "", pagina & "?cardapio_digital=true"}}
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            Dim f = Tela(mensagens)
            For i = 0 To casos.GetLength(0) - 1
                mensagens.Textos.Clear()
                Preenche(f, casos(i, 0), "5", "6")
                Dim primeiro = If(Visivel(f, "lciInicio"), 5, 1)
                If primeiro = 1 Then Teclas.Campo(Of TextEdit)(f, "txtFinal").Text = "2"
                f.Gravar()
                Assert.True(mensagens.Disse("Operação concluída com sucesso!"), casos(i, 0) & ": " & mensagens.ToString())
                Dim linhas = ambiente.Consulta("SELECT mesa,local_pedido,cardapio,qrcode FROM gw_mobile_qrcode WHERE excluido=0 AND idloja=@p0 AND aplicativo=@p1 ORDER BY mesa",
                                               Loja, casos(i, 1)).Rows.Cast(Of DataRow).ToList()
                Assert.Equal({primeiro, primeiro + 1}, linhas.Select(Function(l) CInt(l("mesa"))))
                For Each l In linhas
                    Assert.Equal(casos(i, 2), l("local_pedido"))
                    Assert.Equal(casos(i, 3), l("cardapio"))
                    Assert.True(CStr(l("qrcode")) Like String.Format(casos(i, 4), l("mesa")), casos(i, 0) & ": " & CStr(l("qrcode")))
                Next
                Assert.Equal(2, CType(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(f, "grdControlQrCode").DataSource, DataTable).Rows.Count)
            Next
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' An empty range is refused as the screen checks it, before its confirmation, and nothing is saved: a start above the final
    ''' for the table's self-service, no quantity for a count-only app.
    ''' </summary>
    <Fact>
    Public Sub IntervaloVazioERecusado()
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            Dim f = Tela(mensagens)
            Preenche(f, "AUTO ATENDIMENTO MESA", "6", "5")
            f.Gravar()
            Assert.True(mensagens.Disse("Inicio é superior ao final,operação cancelada!"), mensagens.ToString())
            Preenche(f, "CARDÁPIO DIGITAL", "", "")
            f.Gravar()
            Assert.True(mensagens.Disse("Necessário informar a quantidade de códigos a serem gerados!"), mensagens.ToString())
            Assert.False(mensagens.Disse("Você confirma"))
            Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_mobile_qrcode WHERE idloja=@p0", Loja).Rows.Count)
            f.Close()
        End Using
    End Sub

    ''' <summary>The loose-number app with a start above its final is refused as the table's self-service is, and nothing is saved.</summary>
    <Fact>
    Public Sub NumeroAvulsoComInicioAcimaDoFinalERecusado()
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            Dim f = Tela(mensagens)
            Preenche(f, "NUMERO AVULSO", "6", "5")
            f.Gravar()
            Assert.True(mensagens.Disse("Inicio é superior ao final,operação cancelada!"), mensagens.ToString())
            Assert.False(mensagens.Disse("Operação concluída com sucesso!"))
            Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_mobile_qrcode WHERE idloja=@p0", Loja).Rows.Count)
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The loose-number app's codes, saved after the table's self-service left SALAO and BAR in the hidden location and menu,
    ''' are all removed by the bulk delete that reports them removed.
    ''' </summary>
    <Fact>
    Public Sub ExclusaoDeTodosDoNumeroAvulsoRemoveOsCodigos()
        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            Dim f = Tela(mensagens)
            Preenche(f, "AUTO ATENDIMENTO MESA", "5", "6")
            f.Gravar()
            Preenche(f, "NUMERO AVULSO", "1", "2")
            f.Gravar()
            Dim vivos = Function() ambiente.Consulta("SELECT id FROM gw_mobile_qrcode WHERE excluido=0 AND idloja=@p0 AND aplicativo='NUMERO_AVULSO'", Loja).Rows.Count
            Assert.Equal(2, vivos())
            mensagens.Textos.Clear()
            f.ExcluirTodosLocais(False)
            Assert.True(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString())
            Assert.Equal(0, vivos())
            f.Close()
        End Using
    End Sub
End Class
