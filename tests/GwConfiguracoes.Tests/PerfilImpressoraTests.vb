Imports System.Reflection
Imports DevExpress.XtraEditors.Controls
Imports GwConfiguracoes
Imports Xunit

''' <summary>
''' The printer profile screen (frm_impressora_configuracao_boqueta) and its nine event handlers (shown, Novo, Salvar, the
''' grid's row click and Delete, the two activation boxes, the communication type, the columns' key press), behind the
''' licence check (AmbienteAposLicenca, store 9471): made as frm_configuracoes makes it at its first use and opened through
''' its AbreFormularios into the shown menu. Showing it runs NovoFormLoad, which reads the licence file again first and stops
''' there with the licence's message; the other tests go on from there (the form's licence object filled as after a valid
''' file), the combos loaded by the operator's Novo. The grid is filled only by the load and the save after their licence
''' reads, so its row click and Delete are not reached. The menu's own VisibleChanged
''' (NovoForm) is detached: it looks for Gwconfig.ini in the program's folder, which for the tests is the test host's, and
''' ends the process when it is not there.
''' </summary>
Public Class PerfilImpressoraTests
    Implements IClassFixture(Of AmbienteAposLicenca), IDisposable

    Private ReadOnly ambiente As AmbienteAposLicenca
    Private ReadOnly mensagens As New RespondeMensagens(DialogResult.Yes)
    Private ReadOnly tela As frm_impressora_configuracao_boqueta
    Private Const Loja As Integer = AmbienteAposLicenca.Loja

    Public Sub New(a As AmbienteAposLicenca)
        ambiente = a
        ambiente.LimpaLoja(Loja, "mirevel_boqueta", "gw_setoresimpressao")
        ambiente.Consulta("INSERT INTO gw_setoresimpressao (idloja, descricao, excluido, codigo_operador) VALUES (@p0, 'COZINHA', 0, 1), (@p0, 'BAR', 0, 1)", Loja)
        Dim menu = mdl_formulario.form_configuracao
        GetType(Control).GetEvent("VisibleChanged").RemoveEventHandler(menu, [Delegate].CreateDelegate(GetType(EventHandler), menu, "frm_configuracoes_VisibleChanged"))
        menu.Show()
        ' frm_configuracoes.btnConfiguracaoBoqueta_LinkClicked
        If IsNothing(mdl_formulario.form_configuracao_boqueta) Then mdl_formulario.form_configuracao_boqueta = AmbienteAposLicenca.NovaTelaPerfilImpressora()
        tela = mdl_formulario.form_configuracao_boqueta
        menu.AbreFormularios(SelecaoFormulario.ConfiguracaoBoqueta, tela)
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mensagens.Dispose()
        tela.Dispose()
        mdl_formulario.form_configuracao_boqueta = Nothing
        mdl_formulario.form_configuracao.Hide()
        ambiente.LimpaLoja(Loja, "mirevel_boqueta", "gw_setoresimpressao")
    End Sub

    ''' <summary>The operator's click on Novo on the screen its refused load left empty: its combos and locations are loaded.</summary>
    Private Sub Novo()
        tela.btnNovo.PerformClick()
        Application.DoEvents()
    End Sub

    Private Function LocaisMarcados() As String()
        Return tela.lstLocaisImpressao.Items.Cast(Of CheckedListBoxItem).Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i.Value.ToString).ToArray()
    End Function

    ''' <summary>Shown from the menu (VisibleChanged): NovoFormLoad reads the licence file first and stops at its message; nothing is loaded.</summary>
    <Fact>
    Public Sub Mostrar_LeALicencaEParaNaSuaMensagem()
        Assert.True(tela.Visible)
        Assert.True(mensagens.Disse(AmbienteAposLicenca.SemLicenca), mensagens.ToString)
        Assert.Equal(0, tela.cmbComunicacaoBoqueta.Properties.Items.Count)
        Assert.Equal(0, tela.lstLocaisImpressao.Items.Count)
    End Sub

    ''' <summary>btnNovo: the combos and locations are loaded, and a form the operator filled is cleared (modules, contingency, columns) and its groups disabled.</summary>
    <Fact>
    Public Sub Novo_LimpaOFormulario()
        tela.chkModuloBalcao.Checked = True
        tela.chkAtivarContingencia.Checked = True
        tela.cboColunas.Text = "42"

        tela.btnNovo.PerformClick()
        Application.DoEvents()
        Assert.False(tela.chkModuloBalcao.Checked)
        Assert.False(tela.chkAtivarContingencia.Checked)
        Assert.False(tela.lciGrpImpressoraContingencia.Enabled)
        Assert.Equal({"BAR", "COZINHA"}, tela.lstLocaisImpressao.Items.Cast(Of CheckedListBoxItem).Select(Function(i) i.Value.ToString).OrderBy(Function(v) v).ToArray())
        Assert.Empty(LocaisMarcados())
        Assert.Equal("48", tela.cboColunas.Text)
    End Sub

    ''' <summary>btnSalvar on a complete profile: VerificaCampos passes, and the save reads the licence file again and stops at its message; nothing is written.</summary>
    <Fact>
    Public Sub Salvar_ParaNaMensagemDaLicenca()
        Novo()
        tela.chkModuloMesa.Checked = True
        tela.lstLocaisImpressao.Items.Cast(Of CheckedListBoxItem).First(Function(i) i.Value.ToString = "COZINHA").CheckState = CheckState.Checked
        tela.cmbIpBoqueta.Text = "COM1"

        tela.btnSalvar.PerformClick()
        Application.DoEvents()
        Assert.True(mensagens.Disse(AmbienteAposLicenca.SemLicenca), mensagens.ToString)
        Assert.False(mensagens.Disse("Configuração gravada com sucesso!"), mensagens.ToString)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM mirevel_boqueta WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>chkAtivarContingencia and chkAtivarCopia: ticking one enables its printer's group, unticking disables it.</summary>
    <Theory>
    <InlineData("chkAtivarContingencia", "lciGrpImpressoraContingencia")>
    <InlineData("chkAtivarCopia", "lciGrpImpressoraCopia")>
    Public Sub CaixaDeAtivacao_HabilitaSeuGrupo(caixa As String, grupo As String)
        Novo()
        Dim marca = Teclas.Campo(Of DevExpress.XtraEditors.CheckEdit)(tela, caixa)
        Dim grupoImpressora = Teclas.Campo(Of DevExpress.XtraLayout.LayoutControlGroup)(tela, grupo)
        marca.Checked = True
        Assert.True(grupoImpressora.Enabled)
        marca.Checked = False
        Assert.False(grupoImpressora.Enabled)
    End Sub

    ''' <summary>
    ''' cmbComunicacaoBoqueta: SPOOL lists the installed printers (the spooler's, none here) to be chosen; DLL lists USB and
    ''' COM1 to COM20 again, an address typed allowed.
    ''' </summary>
    <Fact>
    Public Sub TipoDeComunicacao_RecarregaAsImpressoras()
        Novo()
        tela.cmbIpBoqueta.Text = "COM2"
        tela.cmbComunicacaoBoqueta.SelectedIndex = 1
        Dim instaladas = Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String).ToArray()
        Assert.Equal(instaladas, tela.cmbIpBoqueta.Properties.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray())
        Assert.Equal("Selecione a Impressora", tela.lciCmbIpBoqueta.Text)
        Assert.Equal("", tela.cmbIpBoqueta.Text)
        Assert.Equal(TextEditStyles.DisableTextEditor, tela.cmbIpBoqueta.Properties.TextEditStyle)

        tela.cmbComunicacaoBoqueta.SelectedIndex = 0
        Assert.Equal(21, tela.cmbIpBoqueta.Properties.Items.Count)
        Assert.Equal("USB", tela.cmbIpBoqueta.Properties.Items(0).ToString)
        Assert.Equal("COM20", tela.cmbIpBoqueta.Properties.Items(20).ToString)
        Assert.Equal(TextEditStyles.Standard, tela.cmbIpBoqueta.Properties.TextEditStyle)
    End Sub

    ''' <summary>cboColunas.KeyPress: a digit and Backspace pass, a letter is refused.</summary>
    <Fact>
    Public Sub Colunas_AceitamSoDigitos()
        Novo()
        For Each tecla In {("4"c, True), (ChrW(Keys.Back), True), ("a"c, False)}
            Dim e As New KeyPressEventArgs(tecla.Item1)
            AmbienteAposLicenca.Dispara(tela.cboColunas, "KeyPress", e)
            Assert.Equal(tecla.Item2, Not e.Handled)
            Assert.Equal(If(tecla.Item2, tecla.Item1, ChrW(0)), e.KeyChar)
        Next
    End Sub
End Class
