' Edits the print-station ("boqueta") printer configurations. Each configuration holds a main, a
' contingency and a copy printer profile, plus the modules and print locations it serves.
' NovoFormLoad reads the license, resets the controls and fills the combos and grid. Picking a
' grid row through ObterDadosDaGrid stores its Id and pulls the saved record into the controls.
' GravarConfiguracao copies the controls into the shared configuracao.ConfiguracaoBoqueta object,
' saves it by Id, then resets the form and reloads the grid. The Id field and that shared object
' are the state that ties loading and saving together.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports MireVel
Imports MySql.Data.MySqlClient

Partial Public Class frm_impressora_configuracao_boqueta
    Inherits System.Windows.Forms.Form

#Region "Variaveis"

    ''' <summary>
    ''' Filled by ObterDadosLicenca in NovoFormLoad. CarregaListaLocaisImpressao reads Cliente(0)
    ''' from it, so the license must be loaded before the form is first cleared.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' One instance is reused for every load and save, so its ConfiguracaoBoqueta keeps whatever
    ''' values the last operation left in it.
    ''' </summary>
    Dim configuracao As New cls_configuracao
    ''' <summary>
    ''' The record key passed to both the load and the save calls. LimparFormulario sets it back to
    ''' 0 unless told to keep it.
    ''' </summary>
    Dim Id As Int64 = 0

    ''' <summary>
    ''' Rebuilt on every CarregaCombos call and shared as the item source of the three
    ''' communication-type combos.
    ''' </summary>
    Dim tiposComunicacao As New List(Of String)
    ''' <summary>
    ''' Shared by the three beep combos. "SIM" comes first, so resetting a beep combo to index 0
    ''' means beep on.
    ''' </summary>
    Dim opcoesBip As New List(Of String)

#End Region

#Region "Metodos"

    ''' <summary>
    ''' The order matters here: the license comes first because clearing the form loads the print
    ''' locations for the license's store. CarregaCombos runs again after LimparFormulario, which
    ''' already called it, so the combos end up freshly filled and at their default selections.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            Me.licenca.ObterDadosLicenca()

            Me.LimparFormulario()

            Me.CarregaCombos()
            Me.CarregaGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Called once from the constructor. The field names given here match the ConfiguracaoBoqueta
    ''' properties that GravarConfiguracao writes. The long positional flag lists are passed
    ''' unchanged to CriaColunaGridGeral.
    ''' </summary>
    Private Sub CriaColunasGrid()
        Try

            ' The Id column uses numeric formatting, and it is the only column created with the
            ' leading True flag.
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdViewConfigBoqueta, grdControlConfigBoqueta, True, "Id", "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdViewConfigBoqueta, grdControlConfigBoqueta, False, "DesativarBoqueta", "Desativado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdViewConfigBoqueta, grdControlConfigBoqueta, False, "Modulos", "Modulos", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdViewConfigBoqueta, grdControlConfigBoqueta, False, "LocaisDeImpressao", "Locais de Impressao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Callers pass False when they have just set Id from a grid row and still need it for the load
    ''' that follows.
    ''' </summary>
    Private Sub LimparFormulario(Optional limparId As Boolean = True)
        Try
            If limparId Then Me.Id = 0
            ' Repopulates every combo first, so the index assignments below always have items to
            ' select.
            Me.CarregaCombos()
            Me.cmbModeloBoqueta.SelectedIndex = 0
            Me.cmbBipBoqueta.SelectedIndex = 0
            Me.cmbBipContingencia.SelectedIndex = 0
            Me.cmbBipCopia.SelectedIndex = 0
            Me.cmbComunicacaoBoqueta.SelectedIndex = 0
            Me.cmbEspacamentoBoqueta.SelectedIndex = 0
            Me.cmbEspacamentoContingencia.SelectedIndex = 0
            Me.cmbEspacamentoCopia.SelectedIndex = 0
            Me.cmbIpBoqueta.SelectedIndex = 0
            Me.cmbIpContingencia.SelectedIndex = 0
            Me.cmbIpCopia.SelectedIndex = 0
            Me.cmbModeloContingencia.SelectedIndex = 0
            Me.cmbModeloCopia.SelectedIndex = 0
            Me.cmbTipoComunicacaoContingencia.SelectedIndex = 0
            Me.cmbTipoComunicacaoCopia.SelectedIndex = 0
            ' The port combos were set to index 0 above and then cleared to -1. They end with no
            ' selection and empty text, so the user must choose a port.
            Me.cmbIpBoqueta.SelectedIndex = -1
            Me.cmbIpContingencia.SelectedIndex = -1
            Me.cmbIpCopia.SelectedIndex = -1
            Me.chkModuloMesa.Checked = False
            Me.chkModuloCartao.Checked = False
            Me.chkModuloBalcao.Checked = False
            Me.chkModuloDelivery.Checked = False
            Me.chkAtivarContingencia.Checked = False
            Me.chkAtivarCopia.Checked = False
            Me.chkDesativar.Checked = False

            ' Both checkboxes were just cleared, so the contingency and copy groups always end up
            ' disabled after a reset.
            Me.lciGrpImpressoraContingencia.Enabled = Me.chkAtivarContingencia.Checked
            Me.lciGrpImpressoraCopia.Enabled = Me.chkAtivarCopia.Checked

            ' Rebuilds the location list with every item unchecked. This drops the ticks left from
            ' the previously shown record.
            Me.CarregaListaLocaisImpressao()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Lists the print sectors of the store taken from the license's first client. Each sector
    ''' becomes one unchecked item, and its text is the value later matched and saved.
    ''' </summary>
    Private Sub CarregaListaLocaisImpressao()
        Try
            Dim setorImpressao As New GwCadastro.cls_cadastro_setor_impressao
            ' CInt throws if IdLoja is not numeric. The Catch below reports it, and the list stays
            ' as it was.
            setorImpressao.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            Dim locais As List(Of String) = setorImpressao.CarragListaSetoresDeImpressao()
            Me.lstLocaisImpressao.Items.Clear()
            For Each local As String In locais
                Me.lstLocaisImpressao.Items.Add(New DevExpress.XtraEditors.Controls.CheckedListBoxItem(local, False))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Each combo is cleared before it is refilled, so repeated calls from LimparFormulario never
    ''' duplicate items.
    ''' </summary>
    Private Sub CarregaCombos()
        Try
            Call mdl_formulario.configuracaoDll.ColunasDisponiveisImpressoras(Me.cboColunas, True)

            Me.tiposComunicacao.Clear()
            Me.tiposComunicacao.Add("DLL (PADRÃO)")
            Me.tiposComunicacao.Add("SPOOL (WINDOWS)")

            Me.opcoesBip.Clear()
            Me.opcoesBip.Add("SIM")
            Me.opcoesBip.Add("NÃO")

            Me.cmbTipoComunicacaoContingencia.Properties.Items.Clear()
            Me.cmbTipoComunicacaoContingencia.Properties.Items.AddRange(Me.tiposComunicacao)
            Me.cmbTipoComunicacaoContingencia.SelectedIndex = 0

            Me.cmbTipoComunicacaoCopia.Properties.Items.Clear()
            Me.cmbTipoComunicacaoCopia.Properties.Items.AddRange(Me.tiposComunicacao)
            Me.cmbTipoComunicacaoCopia.SelectedIndex = 0

            Me.cmbComunicacaoBoqueta.Properties.Items.Clear()
            Me.cmbComunicacaoBoqueta.Properties.Items.AddRange(Me.tiposComunicacao)
            Me.cmbComunicacaoBoqueta.SelectedIndex = 0

            Me.cmbBipBoqueta.Properties.Items.Clear()
            Me.cmbBipBoqueta.Properties.Items.AddRange(Me.opcoesBip)
            Me.cmbBipBoqueta.SelectedIndex = 0

            Me.cmbBipContingencia.Properties.Items.Clear()
            Me.cmbBipContingencia.Properties.Items.AddRange(Me.opcoesBip)
            Me.cmbBipContingencia.SelectedIndex = 0

            Me.cmbBipCopia.Properties.Items.Clear()
            Me.cmbBipCopia.Properties.Items.AddRange(Me.opcoesBip)
            Me.cmbBipCopia.SelectedIndex = 0

            Me.cmbModeloBoqueta.Properties.Items.Clear()
            ' The three model combos are filled by the same helper, so they offer the same models.
            Call mdl_formulario.configuracaoDll.ModelosDisponiveisImpressoras(Me.cmbModeloBoqueta, True)
            Me.cmbModeloBoqueta.SelectedIndex = 0

            Me.cmbModeloContingencia.Properties.Items.Clear()
            Call mdl_formulario.configuracaoDll.ModelosDisponiveisImpressoras(Me.cmbModeloContingencia, True)
            Me.cmbModeloContingencia.SelectedIndex = 0

            Me.cmbModeloCopia.Properties.Items.Clear()
            Call mdl_formulario.configuracaoDll.ModelosDisponiveisImpressoras(Me.cmbModeloCopia, True)
            Me.cmbModeloCopia.SelectedIndex = 0

            Me.cmbIpBoqueta.Properties.Items.Clear()
            ' Printers come from ObtemImpressorasPadrao. The selection is left empty so no port is
            ' picked by default.
            Call ObtemImpressorasPadrao(Me.cmbIpBoqueta)
            Me.cmbIpBoqueta.SelectedIndex = -1

            Me.cmbIpContingencia.Properties.Items.Clear()
            Call ObtemImpressorasPadrao(Me.cmbIpContingencia)
            Me.cmbIpContingencia.SelectedIndex = -1

            Me.cmbIpCopia.Properties.Items.Clear()
            Call ObtemImpressorasPadrao(Me.cmbIpCopia)
            Me.cmbIpCopia.SelectedIndex = -1

            Me.cmbEspacamentoBoqueta.Properties.Items.Clear()
            Me.cmbEspacamentoContingencia.Properties.Items.Clear()
            Me.cmbEspacamentoCopia.Properties.Items.Clear()
            ' Spacing choices run from 1 to 9. Index 0 therefore selects 1, and GravarConfiguracao
            ' stores it through CInt of the combo text.
            For I As Integer = 1 To 9
                Me.cmbEspacamentoBoqueta.Properties.Items.Add(I)
                Me.cmbEspacamentoContingencia.Properties.Items.Add(I)
                Me.cmbEspacamentoCopia.Properties.Items.Add(I)
            Next

            Me.cmbEspacamentoBoqueta.SelectedIndex = 0
            Me.cmbEspacamentoContingencia.SelectedIndex = 0
            Me.cmbEspacamentoCopia.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Validation runs first; when VerificaCampos returns False nothing is written. After a
    ''' successful save the form is cleared and the grid reloaded, so Id returns to 0 for the next
    ''' entry.
    ''' </summary>
    Private Sub GravarConfiguracao()
        Try
            If VerificaCampos() = False Then Exit Sub
            Dim locaisImpressao As String = ""
            ' Joins the checked locations with "|". For example, ticking "COZINHA" and "BAR" in
            ' that order gives "COZINHA|BAR", and ticking none gives an empty string.
            ' CarregaCamposFormulario splits on the same separator.
            For Each item As CheckedListBoxItem In Me.lstLocaisImpressao.Items
                If item.CheckState = CheckState.Checked Then
                    If locaisImpressao = "" Then
                        locaisImpressao = CStr(item.Value)
                    Else
                        locaisImpressao = locaisImpressao & "|" & item.Value.ToString
                    End If
                End If
            Next

            ' CInt throws on empty or non-numeric text. The outer Catch shows the message, and
            ' nothing is saved.
            configuracao.ConfiguracaoBoqueta.Colunas = CInt(Me.cboColunas.Text)
            configuracao.ConfiguracaoBoqueta.Id = Me.Id
            configuracao.ConfiguracaoBoqueta.DesativarBoqueta = Me.chkDesativar.Checked
            configuracao.ConfiguracaoBoqueta.Modulos = RetornarModulosSelecionados()
            configuracao.ConfiguracaoBoqueta.LocaisDeImpressao = locaisImpressao

            'PERFIL BOQUETA
            configuracao.ConfiguracaoBoqueta.BoquetaTipoComunicacao = Me.cmbComunicacaoBoqueta.Text
            configuracao.ConfiguracaoBoqueta.BoquetaModeloImpressora = Me.cmbModeloBoqueta.Text
            configuracao.ConfiguracaoBoqueta.BoquetaPortaImpressora = Me.cmbIpBoqueta.Text
            ' Only the exact text "SIM" yields True; any other text, including empty, saves False.
            configuracao.ConfiguracaoBoqueta.BoquetaBip = CBool(IIf(Me.cmbBipBoqueta.Text = "SIM", True, False))
            ' The spacing combos only offer 1 to 9, but typed text still passes through CInt and
            ' can throw.
            configuracao.ConfiguracaoBoqueta.BoquetaEspacamento = CInt(Me.cmbEspacamentoBoqueta.Text)

            'PERFIL CONTINGENCIA
            configuracao.ConfiguracaoBoqueta.Contingencia = Me.chkAtivarContingencia.Checked
            ' The contingency values are copied even when the contingency checkbox is off, so the
            ' disabled group's values are stored too.
            configuracao.ConfiguracaoBoqueta.ContingenciaTipoComunicacao = Me.cmbTipoComunicacaoContingencia.Text
            configuracao.ConfiguracaoBoqueta.ContingenciaModeloImpressora = Me.cmbModeloContingencia.Text
            configuracao.ConfiguracaoBoqueta.ContingenciaPortaImpressora = Me.cmbIpContingencia.Text
            configuracao.ConfiguracaoBoqueta.ContingenciaBip = CBool(IIf(Me.cmbBipContingencia.Text = "SIM", True, False))
            configuracao.ConfiguracaoBoqueta.ContingenciaEspacamento = CInt(Me.cmbEspacamentoContingencia.Text)

            'PERFIL COPIA IMPRESSAO
            configuracao.ConfiguracaoBoqueta.Copia = Me.chkAtivarCopia.Checked
            configuracao.ConfiguracaoBoqueta.CopiaTipoComunicacao = Me.cmbTipoComunicacaoCopia.Text
            configuracao.ConfiguracaoBoqueta.CopiaModeloImpressora = Me.cmbModeloCopia.Text
            configuracao.ConfiguracaoBoqueta.CopiaPortaImpressora = Me.cmbIpCopia.Text
            configuracao.ConfiguracaoBoqueta.CopiaBip = CBool(IIf(Me.cmbBipCopia.Text = "SIM", True, False))
            configuracao.ConfiguracaoBoqueta.CopiaEspacamento = CInt(Me.cmbEspacamentoCopia.Text)


            ' A failure in the save itself is reported here, and the method returns before the
            ' success message and the reset. The user's entries stay on screen.
            Try
                configuracao.ConfiguracaoBoqueta.GravarconfiguracaoBoquetaPorId()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            MessageBox.Show("Configuração gravada com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.LimparFormulario()
            Me.CarregaGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills the controls from the record whose key is in Id. Checkboxes and list items are only
    ''' ever set to checked here, never unchecked, so the caller must clear the form first, as
    ''' ObterDadosDaGrid does.
    ''' </summary>
    Private Sub CarregaCamposFormulario()
        Try
            Dim modulosCadastrados As String() = {}
            Dim locaisDeImpressao As String() = {}

            ' With Id at 0 or below the form is reset, which also leaves Id at 0. The load below
            ' still runs with that key.
            If Not Me.Id > 0 Then
                LimparFormulario()
            End If

            configuracao.ConfiguracaoBoqueta.Id = Me.Id
            configuracao.ConfiguracaoBoqueta.CarregarConfiguracoesBoquetaPorId()

            Me.chkDesativar.Checked = configuracao.ConfiguracaoBoqueta.DesativarBoqueta
            ' The stored modules string is split on "|". Each piece must equal a checkbox caption
            ' after ToUpper and RemoveAcentuacao for that box to be checked. An empty stored
            ' string yields one empty piece.
            modulosCadastrados = Split(configuracao.ConfiguracaoBoqueta.Modulos, "|")
            For Each modulo As String In modulosCadastrados
                If modulo = UtilitariosDll.RemoveAcentuacao(Me.chkModuloMesa.Text.ToUpper(), False, True, 0, False, False, False, False, False) Then Me.chkModuloMesa.Checked = True
                If modulo = UtilitariosDll.RemoveAcentuacao(Me.chkModuloCartao.Text.ToUpper(), False, True, 0, False, False, False, False, False) Then Me.chkModuloCartao.Checked = True
                If modulo = UtilitariosDll.RemoveAcentuacao(Me.chkModuloBalcao.Text.ToUpper(), False, True, 0, False, False, False, False, False) Then Me.chkModuloBalcao.Checked = True
                If modulo = UtilitariosDll.RemoveAcentuacao(Me.chkModuloDelivery.Text.ToUpper(), False, True, 0, False, False, False, False, False) Then Me.chkModuloDelivery.Checked = True
            Next

            locaisDeImpressao = Split(configuracao.ConfiguracaoBoqueta.LocaisDeImpressao, "|")
            ' Ticks every list item whose text equals a stored location. Stored names missing from
            ' the current sector list are ignored.
            For Each local As String In locaisDeImpressao
                For Each item As CheckedListBoxItem In Me.lstLocaisImpressao.Items
                    If item.Value.ToString() = local Then
                        item.CheckState = CheckState.Checked
                    End If
                Next
            Next

            Me.cboColunas.Text = CStr(configuracao.ConfiguracaoBoqueta.Colunas)
            Me.cmbComunicacaoBoqueta.Text = configuracao.ConfiguracaoBoqueta.BoquetaTipoComunicacao
            Me.cmbModeloBoqueta.Text = configuracao.ConfiguracaoBoqueta.BoquetaModeloImpressora
            Me.cmbIpBoqueta.Text = configuracao.ConfiguracaoBoqueta.BoquetaPortaImpressora
            ' Converts the stored Boolean back to the combo wording, the reverse of the "SIM" test
            ' used when saving.
            Me.cmbBipBoqueta.Text = CStr(IIf(configuracao.ConfiguracaoBoqueta.BoquetaBip = True, "SIM", "NÃO"))
            Me.cmbEspacamentoBoqueta.Text = CStr(configuracao.ConfiguracaoBoqueta.BoquetaEspacamento)

            ' Setting the checkbox here, rather than in a reset, is what decides the state of the
            ' contingency group for the loaded record.
            Me.chkAtivarContingencia.Checked = configuracao.ConfiguracaoBoqueta.Contingencia
            Me.cmbTipoComunicacaoContingencia.Text = configuracao.ConfiguracaoBoqueta.ContingenciaTipoComunicacao
            Me.cmbModeloContingencia.Text = configuracao.ConfiguracaoBoqueta.ContingenciaModeloImpressora
            Me.cmbBipContingencia.Text = CStr(IIf(configuracao.ConfiguracaoBoqueta.ContingenciaBip = True, "SIM", "NÃO"))
            Me.cmbEspacamentoContingencia.Text = CStr(configuracao.ConfiguracaoBoqueta.ContingenciaEspacamento)
            Me.cmbIpContingencia.Text = configuracao.ConfiguracaoBoqueta.ContingenciaPortaImpressora

            Me.chkAtivarCopia.Checked = configuracao.ConfiguracaoBoqueta.Copia
            Me.cmbModeloCopia.Text = configuracao.ConfiguracaoBoqueta.CopiaModeloImpressora
            Me.cmbIpCopia.Text = configuracao.ConfiguracaoBoqueta.CopiaPortaImpressora
            Me.cmbBipCopia.Text = CStr(IIf(configuracao.ConfiguracaoBoqueta.CopiaBip = True, "SIM", "NÃO"))
            Me.cmbEspacamentoCopia.Text = CStr(configuracao.ConfiguracaoBoqueta.CopiaEspacamento)
            Me.cmbTipoComunicacaoCopia.Text = configuracao.ConfiguracaoBoqueta.CopiaTipoComunicacao
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Takes the sender as a grid view and reads its focused row. It quietly does nothing when the
    ''' sender is not a GridView or no row is focused.
    ''' </summary>
    Private Sub ObterDadosDaGrid(sender As Object)
        Try
            Dim view = TryCast(sender, GridView)
            If IsNothing(view) Then Exit Sub

            ' CType throws if the focused row is some other type. The Catch below reports that
            ' case.
            Dim configBoqueta As cls_configuracao_impressora_boqueta = CType(view.GetFocusedRow(), cls_configuracao_impressora_boqueta)
            If IsNothing(configBoqueta) Then Exit Sub

            Id = configBoqueta.Id
            ' Clears the controls but keeps the Id just taken from the row, so
            ' CarregaCamposFormulario loads that record onto a clean form.
            LimparFormulario(False)
            CarregaCamposFormulario()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, because the grid view and control it configures are
        ' created there.
        CriaColunasGrid()
    End Sub
#End Region

End Class
