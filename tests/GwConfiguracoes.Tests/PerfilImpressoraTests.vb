Imports System.Reflection
Imports DevExpress.XtraEditors.Controls
Imports GwConfiguracoes
Imports Xunit

''' <summary>
''' The printer profile screen (frm_impressora_configuracao_boqueta), its nine events of shared/JOBS.md section 4, behind the
''' licence check (AmbienteAposLicenca, store 9471): made as frm_configuracoes makes it at its first use and opened through
''' its AbreFormularios into the shown menu. Showing it runs NovoFormLoad, which reads the licence file again first and stops
''' there with the licence's message; the other tests go on from the state its next steps (LimparFormulario, CarregaCombos,
''' CarregaGrid) leave, with the form's licence object filled as after a valid file. The menu's own VisibleChanged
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

    ''' <summary>What NovoFormLoad runs after its licence read, as after a valid file.</summary>
    Private Sub CarregaTela()
        For Each metodo In {"LimparFormulario", "CarregaCombos", "CarregaGrid"}
            Dim m = GetType(frm_impressora_configuracao_boqueta).GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic)
            m.Invoke(tela, If(m.GetParameters().Length = 0, Nothing, New Object() {True}))
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>A profile of the store as GravarconfiguracaoBoquetaPorId saves one: counter module, printed in the bar, with contingency.</summary>
    Private Function InserePerfil() As Long
        ambiente.Consulta("INSERT INTO mirevel_boqueta (idloja, modulo, local_impressao, desativado, tipo_comunicacao_master, modelo_master, ip_master, bip_master, espaco_master, impressora_colunas, " &
                          "contingencia, tipo_comunicacao_contingencia, modelo_contingencia, ip_contingencia, bip_contingencia, espaco_contingencia, copia, tipo_comunicacao_copia, modelo_copia, ip_copia, bip_copia, espaco_copia, excluido) " &
                          "VALUES (@p0, 'BALCAO', 'BAR', 0, 'DLL (PADRÃO)', @p1, 'COM3', 1, 4, 42, 1, 'DLL (PADRÃO)', @p1, 'COM4', 0, 2, 0, 'DLL (PADRÃO)', @p1, '', 0, 1, 0)",
                          Loja, ModeloDaLista())
        Return CLng(ambiente.Consulta("SELECT MAX(id) FROM mirevel_boqueta WHERE idloja=@p0", Loja).Rows(0)(0))
    End Function

    Private Shared Function ModeloDaLista() As String
        Dim combo As New DevExpress.XtraEditors.ComboBoxEdit
        mdl_formulario.configuracaoDll.ModelosDisponiveisImpressoras(combo, True)
        Return combo.Properties.Items(0).ToString
    End Function

    Private Function LocaisMarcados() As String()
        Return tela.lstLocaisImpressao.Items.Cast(Of CheckedListBoxItem).Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i.Value.ToString).ToArray()
    End Function

    ''' <summary>The operator's click on the first row of the profile grid (a mouse press where the view puts that row).</summary>
    Private Sub ClicaPrimeiraLinha()
        Dim grade = tela.grdControlConfigBoqueta
        For y = 0 To grade.Height - 1
            Dim info = tela.grdViewConfigBoqueta.CalcHitInfo(grade.Width \ 2, y)
            If info.InRow AndAlso info.RowHandle = 0 Then
                AmbienteAposLicenca.Dispara(grade, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, grade.Width \ 2, y, 0))
                AmbienteAposLicenca.Dispara(grade, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, grade.Width \ 2, y, 0))
                Return
            End If
        Next
        Throw New Exception("a grade não mostra a primeira linha")
    End Sub

    ''' <summary>Shown from the menu (VisibleChanged): NovoFormLoad reads the licence file first and stops at its message; nothing is loaded.</summary>
    <Fact>
    Public Sub Mostrar_LeALicencaEParaNaSuaMensagem()
        Assert.True(tela.Visible)
        Assert.True(mensagens.Disse(AmbienteAposLicenca.SemLicenca), mensagens.ToString)
        Assert.Equal(0, tela.cmbComunicacaoBoqueta.Properties.Items.Count)
        Assert.Equal(0, tela.lstLocaisImpressao.Items.Count)
    End Sub

    ''' <summary>btnNovo: a form filled from a profile is cleared (modules, contingency, locations) and its groups disabled.</summary>
    <Fact>
    Public Sub Novo_LimpaOFormulario()
        InserePerfil()
        CarregaTela()
        ClicaPrimeiraLinha()
        Assert.True(tela.chkModuloBalcao.Checked)

        tela.btnNovo.PerformClick()
        Application.DoEvents()
        Assert.False(tela.chkModuloBalcao.Checked)
        Assert.False(tela.chkAtivarContingencia.Checked)
        Assert.False(tela.lciGrpImpressoraContingencia.Enabled)
        Assert.Empty(LocaisMarcados())
        Assert.Equal("48", tela.cboColunas.Text)
    End Sub

    ''' <summary>btnSalvar on a complete profile: VerificaCampos passes, and the save reads the licence file again and stops at its message; nothing is written.</summary>
    <Fact>
    Public Sub Salvar_ParaNaMensagemDaLicenca()
        CarregaTela()
        tela.chkModuloMesa.Checked = True
        tela.lstLocaisImpressao.Items.Cast(Of CheckedListBoxItem).First(Function(i) i.Value.ToString = "COZINHA").CheckState = CheckState.Checked
        tela.cmbIpBoqueta.Text = "COM1"

        tela.btnSalvar.PerformClick()
        Application.DoEvents()
        Assert.True(mensagens.Disse(AmbienteAposLicenca.SemLicenca), mensagens.ToString)
        Assert.False(mensagens.Disse("Configuração gravada com sucesso!"), mensagens.ToString)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM mirevel_boqueta WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>RowClick on a profile of the grid: the form shows it (module, location, columns, printers, contingency).</summary>
    <Fact>
    Public Sub CliqueNaLinha_PreencheOFormulario()
        InserePerfil()
        CarregaTela()
        Assert.Equal(1, tela.grdViewConfigBoqueta.RowCount)

        ClicaPrimeiraLinha()
        Assert.True(tela.chkModuloBalcao.Checked)
        Assert.False(tela.chkModuloMesa.Checked)
        Assert.Equal({"BAR"}, LocaisMarcados())
        Assert.Equal("42", tela.cboColunas.Text)
        Assert.Equal("COM3", tela.cmbIpBoqueta.Text)
        Assert.Equal("SIM", tela.cmbBipBoqueta.Text)
        Assert.True(tela.chkAtivarContingencia.Checked)
        Assert.True(tela.lciGrpImpressoraContingencia.Enabled)
        Assert.Equal("COM4", tela.cmbIpContingencia.Text)
        Assert.False(tela.chkAtivarCopia.Checked)
    End Sub

    ''' <summary>chkAtivarContingencia and chkAtivarCopia: ticking one enables its printer's group, unticking disables it.</summary>
    <Theory>
    <InlineData("chkAtivarContingencia", "lciGrpImpressoraContingencia")>
    <InlineData("chkAtivarCopia", "lciGrpImpressoraCopia")>
    Public Sub CaixaDeAtivacao_HabilitaSeuGrupo(caixa As String, grupo As String)
        CarregaTela()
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
        CarregaTela()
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
        CarregaTela()
        For Each tecla In {("4"c, True), (ChrW(Keys.Back), True), ("a"c, False)}
            Dim e As New KeyPressEventArgs(tecla.Item1)
            AmbienteAposLicenca.Dispara(tela.cboColunas, "KeyPress", e)
            Assert.Equal(tecla.Item2, Not e.Handled)
            Assert.Equal(If(tecla.Item2, tecla.Item1, ChrW(0)), e.KeyChar)
        Next
    End Sub

    ''' <summary>Delete on the grid: the operator confirms, and the delete reads the licence file again and stops at its message; the profile stays.</summary>
    <Fact>
    Public Sub DeleteNaGrade_ParaNaMensagemDaLicenca()
        Dim id = InserePerfil()
        CarregaTela()

        AmbienteAposLicenca.Dispara(tela.grdControlConfigBoqueta, "KeyDown", New KeyEventArgs(Keys.Delete))
        Assert.True(mensagens.Disse("Você confirma a exclusão desta configuração?"), mensagens.ToString)
        Assert.True(mensagens.Disse(AmbienteAposLicenca.SemLicenca), mensagens.ToString)
        Assert.Equal(0, CInt(ambiente.Consulta("SELECT excluido FROM mirevel_boqueta WHERE id=@p0", id).Rows(0)(0)))
    End Sub
End Class
