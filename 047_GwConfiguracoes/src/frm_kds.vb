' Edits the KDS settings: default preparation time, whether an alert sound plays, which sound, how
' many times it repeats, and which production sectors are in use. The constructor builds the
' sector grid, and the Shown event loads the stored configuration into the controls. The sector
' rows saved earlier are pre-checked in that grid. Saving reads the controls back into the same
' configuracaoDll object and persists it through GravarKds. Playing the sound uses the chosen name
' as a resource key.
Imports CytaRio

Public Class frm_kds

    ''' <summary>
    ''' Shared by loading and saving. Gravar writes into the Caixa.Kds and KdsSetores values that
    ''' ObterConfiguracao loaded here.
    ''' </summary>
    Private configuracaoDll As New MireVel.Configuracao.Funcoes
    Private configuracao As New cls_configuracao

    Public Sub New()
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaColunasGrid()
    End Sub

    ''' <summary>
    ''' Builds one "Setor" column bound to descricao, then turns on checkbox multi-selection. The
    ''' checked rows are the setting itself: CarregarSetorTrabalho sets them and Gravar reads them.
    ''' </summary>
    Private Sub CriaColunasGrid()
        Try
            mdl_formulario.UtilitariosDll.CriaColunaGridAtivo(New cls_configuracao_grid With {
                                                                                        .grdControl = grdControlSetores,
                                                                                        .grdView = grdViewSetores,
                                                                                        .captionDaColuna = "Setor",
                                                                                        .nomeCampoTabela = "descricao",
                                                                                        .limparGrid = True,
                                                                                        .permitirOrdenacaoDaColuna = False,
                                                                                        .permitirRemoverColua = False
                            })
            grdViewSetores.OptionsSelection.MultiSelect = True
            grdViewSetores.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ObterConfiguracao must run first because every loader below reads configuracaoDll.Caixa.Kds.
    ''' CarregarTempoPreparoPadrao has no Try of its own, so an error there lands in this Catch and
    ''' skips the remaining loaders.
    ''' </summary>
    Private Sub NovoFormLoad()
        Try
            '1-Obtém a configuração do sistema
            configuracaoDll.ObterConfiguracao(0)
            'modulo de caixa
            'a)Tempo Preparo Padrão
            CarregarTempoPreparoPadrao()
            'b) Setor de trabalho
            CarregarSetorTrabalho()
            CarregaComboRepeteSom()
            CarregaOpcoesSom()
            ' Called after chkTocarSom has been loaded, so the sound controls match the stored
            ' value even when Checked did not change and CheckedChanged never fired.
            AtivarControles()
        Catch ex As Exception
            mdl_formulario.UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Private Sub AtivarControles()
        Try
            lciCmbSelecionarSom.Enabled = chkTocarSom.Checked
            lciCmbRepetirSom.Enabled = chkTocarSom.Checked
            lciBtnTestarSom.Enabled = chkTocarSom.Checked
        Catch ex As Exception
            mdl_formulario.UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the full sector table, then checks each sector already saved for KDS. A saved sector
    ''' with no matching description is ignored. If descriptions repeat, only the first match is
    ''' checked.
    ''' </summary>
    Private Sub CarregarSetorTrabalho()
        Try
            Dim tbl As DataTable = configuracao.ImpressoraProducao.CarregaSetoresImpressao()
            grdControlSetores.DataSource = Nothing
            grdControlSetores.DataSource = tbl

            'Seleciona os setores que já estão em uso
            Dim tblKds As DataTable = configuracaoDll.CarregarConfigKds()
            For Each r As DataRow In tblKds.Rows
                ' Doubling single quotes keeps the filter valid: a description O'X becomes
                ' descricao='O''X'.
                Dim setorRow() As DataRow = tbl.Select("descricao='" & r("setor").ToString().Replace("'", "''") & "'")
                If setorRow.Count > 0 Then
                    ' The grid works with row handles, not table positions, so the row's index in
                    ' the table is converted through GetRowHandle before selecting.
                    Dim indexRow As Integer = tbl.Rows.IndexOf(setorRow(0))
                    Dim rowHandle As Integer = grdViewSetores.GetRowHandle(indexRow)
                    If grdViewSetores.IsValidRowHandle(rowHandle) Then
                        grdViewSetores.SelectRow(rowHandle)
                    End If
                End If
            Next
            grdControlSetores.Focus()
        Catch ex As Exception
            mdl_formulario.UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Private Sub CarregarTempoPreparoPadrao()
        txtTempoPreparoPadrao.Text = configuracaoDll.Caixa.Kds.TempoPreparoPadrao
        chkTocarSom.Checked = configuracaoDll.Caixa.Kds.TocarSom
    End Sub

    Private Sub CarregaComboRepeteSom()
        Try
            cmbRepeteSom.Properties.Items.Clear()
            cmbRepeteSom.Properties.Items.Add("1x")
            cmbRepeteSom.Properties.Items.Add("2x")
            cmbRepeteSom.Properties.Items.Add("3x")
            cmbRepeteSom.Properties.Items.Add("4x")
            cmbRepeteSom.Properties.Items.Add("5x")

            ' The stored count is 1-based and the combo index is 0-based. For example, 3 selects
            ' index 2 ("3x"), and 0 or a negative count falls back to "1x". Gravar applies the
            ' inverse.
            cmbRepeteSom.SelectedIndex = If(configuracaoDll.Caixa.Kds.QtdVezesSomRepete <= 0, 0, configuracaoDll.Caixa.Kds.QtdVezesSomRepete - 1)
        Catch ex As Exception
            mdl_formulario.UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Private Sub CarregaOpcoesSom()
        Try
            cmbSom.Properties.Items.Clear()
            cmbSom.Properties.Items.Add("ALTO_1")
            cmbSom.Properties.Items.Add("ALTO_2")
            cmbSom.Properties.Items.Add("BAIXO_1")
            cmbSom.Properties.Items.Add("BAIXO_2")

            ' Setting Text picks the matching item. These names are also the resource keys
            ' TestarSom opens.
            cmbSom.Text = configuracaoDll.Caixa.Kds.SomSelecionado
        Catch ex As Exception
            mdl_formulario.UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Private Sub TestarSom()
        Try
            ' The selected sound name is used directly as the resource name. Both the stream and
            ' the player are disposed when playback ends.
            Using stream As System.IO.Stream = My.Resources.ResourceManager.GetStream(cmbSom.Text), player As New System.Media.SoundPlayer(stream)
            Dim qtdVezes As Integer = cmbRepeteSom.SelectedIndex + 1

            For i As Integer = 1 To qtdVezes
                ' PlaySync blocks until each play finishes, so the repeats play back to back on
                ' the UI thread. Index 1 ("2x") plays twice.
                player.PlaySync()
            Next
            End Using
        Catch ex As Exception
            mdl_formulario.UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the whole sector list with only the currently checked rows, so unchecked sectors
    ''' drop out. Each entry is stamped with the current user and time.
    ''' </summary>
    Private Sub Gravar()
        Try
            Dim rows() As Integer = grdViewSetores.GetSelectedRows
            configuracaoDll.Caixa.KdsSetores = New List(Of MireVel.cls_kds)
            For Each i As Integer In rows
                Dim rw As DataRow = grdViewSetores.GetDataRow(i)
                ' Selected handles for which GetDataRow returns Nothing are skipped.
                If IsNothing(rw) Then
                Else
                    configuracaoDll.Caixa.KdsSetores.Add(New MireVel.cls_kds With
                    {.CodigoOperador = Usuario.Codigo,
                        .NomeOperador = Usuario.NomeCompleto,
                        .DataHora = Date.Now,
                        .SetorKds = rw("descricao")})
                End If
            Next

            'tempo preparo
            configuracaoDll.Caixa.Kds.TempoPreparoPadrao = txtTempoPreparoPadrao.Text
            configuracaoDll.Caixa.Kds.TocarSom = chkTocarSom.Checked
            configuracaoDll.Caixa.Kds.SomSelecionado = cmbSom.Text
            ' Stores the count 1-based, the inverse of CarregaComboRepeteSom: index 4 saves 5.
            configuracaoDll.Caixa.Kds.QtdVezesSomRepete = cmbRepeteSom.SelectedIndex + 1

            configuracaoDll.GravarKds()
            ' Shown only when GravarKds returns without throwing. Otherwise the Catch logs the
            ' error instead.
            MessageBox.Show("Operação realizada com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            mdl_formulario.UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loading runs on Shown rather than in the constructor, which by then has already created the
    ''' grid column.
    ''' </summary>
    Private Sub frm_kds_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Gravar()
    End Sub

    Private Sub txtTempoPreparoPadrao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTempoPreparoPadrao.KeyPress
        mdl_formulario.UtilitariosDll.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub btnSom_Click(sender As Object, e As EventArgs) Handles btnSom.Click
        TestarSom()
    End Sub

    ''' <summary>
    ''' Keeps the sound picker, repeat combo and test button enabled only while sound is turned on.
    ''' </summary>
    Private Sub chkTocarSom_CheckedChanged(sender As Object, e As EventArgs) Handles chkTocarSom.CheckedChanged
        AtivarControles()
    End Sub
End Class
