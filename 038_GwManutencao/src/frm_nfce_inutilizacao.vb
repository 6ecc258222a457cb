' Finds NFC-e coupon numbers with no row in the gw_fiscal table for one store and series, lists
' them in a checkbox grid, and writes the chosen numbers back as new gw_fiscal rows. Novo loads
' the license data and resets the filter, store, name and series values. SelecaoCBo shows the
' inputs that the chosen filter mode needs. BuscarNotas must run first: it reads the recorded
' coupons, picks a number range and fills the grid with each number in that range that has no row.
' InutilizarNotas then rechecks each checked row and inserts the missing ones, using the _idLoja,
' _fantasia and _razao values set earlier.
Imports CytaRio

Public Class frm_nfce_inutilizacao

#Region "VARIÁVEIS GLOBAIS"
    ''' <summary>
    ''' Series searched by BuscarNotas; Novo resets it to 0, and it is set from txtSerie only when
    ''' that text is numeric.
    ''' </summary>
    Private _numeroSerie As Integer
    ''' <summary>
    ''' Company names copied from the first license client by Novo and escaped into the INSERT by
    ''' InutilizarNotas.
    ''' </summary>
    Private _razao As String
    Private _fantasia As String
    ''' <summary>
    ''' Store id used in every query; taken from txtIdloja when numeric, otherwise from the first
    ''' license client.
    ''' </summary>
    Private _idLoja As Integer

#End Region

#Region "PROPRIEDADES"

    Public Property NumeroSerie() As Integer
        Get
            Return _numeroSerie
        End Get
        Set(value As Integer)
            _numeroSerie = value
        End Set
    End Property
    Public Property Razao() As String
        Get
            Return _razao
        End Get
        Set(value As String)
            _razao = value
        End Set
    End Property
    Public Property Fantasia() As String
        Get
            Return _fantasia
        End Get
        Set(value As String)
            _fantasia = value
        End Set
    End Property
    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property

#End Region

#Region "CONSTRUTOR MÉTODO"

    ''' <summary>
    ''' Novo runs right after InitializeComponent, so the grid columns and filter list exist before
    ''' the form is shown.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Novo()
    End Sub

    Public Sub Novo()

        Try
            ' licenca is created only on first use; later calls reuse the instance and just reload
            ' its data.
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If

            licenca.ObterDadosLicenca()

            ' Dropping the data source before CriarGrid discards the results of a previous search;
            ' the first column config also asks for the grid to be cleared.
            grdControlNotas.DataSource = Nothing
            CriarGrid()

            cboFiltro.Properties.Items.Clear()
            ' The empty first item is the no-filter state: SelecaoCBo then hides every input,
            ' including the search button, and BuscarNotas does nothing.
            cboFiltro.Properties.Items.Add("")
            cboFiltro.Properties.Items.Add("AUTOMÁTICO")
            cboFiltro.Properties.Items.Add("FAIXA")
            cboFiltro.Properties.Items.Add("DATA")

            cboFiltro.Text = ""
            ' Only the first licensed client is used; if its IdLoja does not convert to an
            ' integer, Novo stops in the catch with the fields only partly reset.
            txtIdloja.Text = licenca.Cliente(0).DadosFiscais.IdLoja

            _idLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            _fantasia = licenca.Cliente(0).DadosFiscais.Fantasia
            _razao = licenca.Cliente(0).DadosFiscais.RazaoSocial
            _numeroSerie = 0
            ' Re-enables the store and series boxes that BuscarNotas locks after a search, so a
            ' new search can change them.
            txtSerie.Enabled = True
            txtIdloja.Enabled = True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.FISCAL, True)
        End Try

    End Sub

    Public Sub CriarGrid()

        Try

            ' Only the Série column gets a footer count, so the footer shows how many numbers are
            ' listed.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                                            .grdControl = grdControlNotas,
                                            .grdView = grdViewNota,
                                            .captionDaColuna = "Série",
                                            .nomeCampoTabela = "numero_serie",
                                            .limparGrid = True,
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                            .habilitarProcuraColuna = True,
                                            .exibirRodape = True,
                                            .habilitaSomaDaColuna = True})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                                            .grdControl = grdControlNotas,
                                            .grdView = grdViewNota,
                                            .captionDaColuna = "Número Cupom",
                                            .nomeCampoTabela = "numero_cupom",
                                            .habilitarProcuraColuna = True,
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .tipoCalculo = DevExpress.Data.SummaryItemType.None})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                                            .grdControl = grdControlNotas,
                                            .grdView = grdViewNota,
                                            .captionDaColuna = "Data Hora",
                                            .nomeCampoTabela = "data_emissor",
                                            .tipoColuna = DevExpress.Utils.FormatType.DateTime,
                                            .tipoCalculo = DevExpress.Data.SummaryItemType.None})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                                            .grdControl = grdControlNotas,
                                            .grdView = grdViewNota,
                                            .captionDaColuna = "Status",
                                            .nomeCampoTabela = "status",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .tipoCalculo = DevExpress.Data.SummaryItemType.None})

            ' Checkbox row selection is what InutilizarNotas reads through GetSelectedRows.
            grdViewNota.OptionsSelection.MultiSelect = True
            grdViewNota.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewNota.OptionsSelection.CheckBoxSelectorColumnWidth = 40

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.FISCAL, True)
        End Try

    End Sub

    Public Sub SelecaoCBo()

        Try

            ' Every optional input is hidden first, so switching modes never leaves the previous
            ' mode's fields visible.
            lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciFaixaFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciFaixaInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciTexto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciSearch.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciIdloja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciSerie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' With no mode chosen, everything stays hidden, including the search button, so no
            ' search can start.
            If cboFiltro.Text <> "" Then


                lciSearch.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciIdloja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciSerie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Select Case cboFiltro.Text

                    Case "AUTOMÁTICO"
                        lciTexto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Case "FAIXA"

                        lciFaixaFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lciFaixaInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Case "DATA"

                        lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                End Select

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.FISCAL, True)

        End Try

    End Sub

    Public Sub BuscarNotas()

        Try

            Dim dtRetorno As New DataTable
            Dim dttable As New DataTable
            Dim rows() As DataRow

            ' A blank or non-numeric store box falls back to the license store, and that value is
            ' written back so the user sees which store was searched.
            If IsNumeric(txtIdloja.Text) Then
                _idLoja = txtIdloja.Text
            Else
                _idLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                txtIdloja.Text = _idLoja
            End If

            ' The series has no fallback; a non-numeric value aborts before the fields are locked.
            If Not IsNumeric(txtSerie.Text) Then
                MessageBox.Show("Número de série inválido, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                _numeroSerie = txtSerie.Text
            End If

            ' Locks store and series so the listed rows and the later insert refer to the same
            ' pair; only Novo unlocks them.
            txtSerie.Enabled = False
            txtIdloja.Enabled = False

            ' Result table for the grid; it holds only the missing numbers, never the ones already
            ' recorded.
            dttable.Columns.Add("numero_cupom", GetType(Integer))
            dttable.Columns.Add("numero_serie", GetType(Integer))
            dttable.Columns.Add("data_base", GetType(DateTime))
            dttable.Columns.Add("status", GetType(String))

            If cboFiltro.Text <> "" Then

                ' Loads every recorded coupon of this store and series once; each mode below
                ' filters this table in memory instead of querying again.
                dtRetorno = utilitarios.RealizaConecaoMysqlDataTable("SELECT numero_cupom, data_base , numero_serie FROM gw_fiscal WHERE idloja='" & _idLoja & "' AND numero_serie='" & _numeroSerie & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                ' When there are no recorded coupons at all, every mode stops with a message,
                ' FAIXA included.
                If dtRetorno.Rows.Count > 0 Then

                    Select Case cboFiltro.Text

                        Case "AUTOMÁTICO"

                            'Buscando a partir da primeira nota emitida.
                            Dim maxCupom As Long = dtRetorno.AsEnumerable().Max(Function(row) row.Field(Of Int64)("numero_cupom"))
                            Dim miniCupom As Long = dtRetorno.AsEnumerable().Min(Function(row) row.Field(Of Int64)("numero_cupom"))

                            ' The bounds are the table's own min and max, so this select returns
                            ' every row; e.g. recorded 101, 102 and 105 give the range 101 to 105
                            ' and later the gaps 103 and 104.
                            rows = dtRetorno.Select("numero_cupom>='" & miniCupom & "' AND numero_cupom<='" & maxCupom & "'")

                        Case "FAIXA"

                            ' Both bounds must be filled; the typed range is then used even when
                            ' no recorded coupon falls inside it.
                            If String.IsNullOrEmpty(txtFaixaInicial.Text) Or String.IsNullOrEmpty(txtFaixaFinal.Text) Then
                                MessageBox.Show("Faixa informada invaálida, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If

                            rows = dtRetorno.Select("numero_cupom>='" & txtFaixaInicial.Text & "' AND numero_cupom<='" & txtFaixaFinal.Text & "'")

                        Case "DATA"

                            ' The end date is moved to the next midnight and compared with a
                            ' strict less-than, so the whole chosen end day is included; e.g. an
                            ' end day D selects rows before D+1 at 00:00.
                            rows = dtRetorno.Select("data_base>='" & dtInicial.EditValue & "' AND data_base<'" & CDate(dtFinal.EditValue).Date.AddDays(1) & "'")

                    End Select

                    ' FAIXA goes on even when no recorded coupon lies in the range, since the
                    ' typed bounds alone define which numbers to list.
                    If rows.Length > 0 Or cboFiltro.Text = "FAIXA" Then

                        Dim maxCupom As Long
                        Dim miniCupom As Long
                        Dim numSerie As Long

                        If cboFiltro.Text = "FAIXA" Then

                            ' Typed bounds are used as they are; the other modes take the min and
                            ' max of the matched rows, so in those modes gaps before the first or
                            ' after the last matched number are not listed.
                            maxCupom = txtFaixaFinal.Text
                            miniCupom = txtFaixaInicial.Text

                        Else

                            maxCupom = rows.AsEnumerable().Max(Function(row) row.Field(Of Int64)("numero_cupom"))
                            miniCupom = rows.AsEnumerable().Min(Function(row) row.Field(Of Int64)("numero_cupom"))

                        End If

                        ' The series comes from a matched row when there is one, otherwise from
                        ' the typed series, which the query already limited to the same value.
                        If rows.Length > 0 Then
                            numSerie = rows(0)("numero_serie")
                        Else
                            numSerie = _numeroSerie
                        End If

                        ' Each number in the range with no recorded row becomes a NÃO UTILIZADA
                        ' grid row; e.g. range 5 to 9 with 5, 6 and 9 recorded lists 7 and 8. The
                        ' lookup searches all of dtRetorno, not just the filtered rows.
                        For start As Integer = miniCupom To maxCupom

                            Dim drMiniCupom As DataRow = dttable.NewRow
                            Dim drdataRows As DataRow = dttable.NewRow
                            drMiniCupom = dtRetorno.AsEnumerable().Where(Function(r) r.Field(Of Int64)("numero_cupom") = start).FirstOrDefault

                            If IsNothing(drMiniCupom) Then
                                drdataRows = dttable.NewRow
                                drdataRows("status") = "NÃO UTILIZADA"
                                drdataRows("numero_serie") = numSerie
                                drdataRows("numero_cupom") = start
                                dttable.Rows.Add(drdataRows)

                            End If

                        Next

                        ' The grid is rebound only here; when no row matched outside FAIXA, the
                        ' previous grid stays and no message is shown.
                        grdControlNotas.DataSource = dttable
                        grdViewNota.BestFitColumns()

                    End If

                Else

                    MessageBox.Show("Nenhum registro encontrados, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                End If

            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.FISCAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' Works on the rows checked in the grid that BuscarNotas filled. Each one is rechecked and
    ''' then either inserted or reported, and the grid is replaced by a per-number report.
    ''' </summary>
    Public Sub InutilizarNotas()

        Try

            Dim dtNota As DataTable = New DataTable
            Dim dtItens As DataTable = New DataTable
            Dim drnew As DataRow
            Dim dr As DataRow
            Dim selectedRows As Integer() = grdViewNota.GetSelectedRows()

            If selectedRows.Length <= 0 Then
                MessageBox.Show("É necessário seleciona um número de cupom, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The default button is No, so pressing Enter cancels.
            Dim resp As DialogResult = MessageBox.Show("Apôs a confirmação desta operação NÂO será possível reverter, deseja continuar?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            If resp = DialogResult.No Then
                Exit Sub
            End If

            ' Report table with the same columns as the search result, so the existing grid
            ' columns bind to it.
            dtItens.Columns.Add("numero_cupom", GetType(Integer))
            dtItens.Columns.Add("numero_serie", GetType(Integer))
            dtItens.Columns.Add("data_base", GetType(DateTime))
            dtItens.Columns.Add("status", GetType(String))

            For Each selectRow As Integer In selectedRows

                dr = grdViewNota.GetDataRow(selectRow)

                ' GetDataRow gives Nothing for a selected handle with no data row, such as a group
                ' row; those are skipped.
                If IsNothing(dr) Then
                    Continue For
                End If

                'CAPTURANDO O ID LANÇADO NO BANCO.
                dtNota = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_fiscal WHERE idloja='" & _idLoja & "' AND numero_serie='" & dr("numero_serie") & "' AND numero_cupom='" & dr("numero_cupom") & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                ' If the number now has a row, it is reported as an error and not inserted, so
                ' repeating the operation never adds a second row for the same number.
                If dtNota.Rows.Count > 0 Then

                    If Not IsNothing(dr) Then
                        drnew = dtItens.NewRow
                        drnew("status") = "ERRO, JÁ CONSTA NA BASE DE DADOS"
                        drnew("numero_serie") = dr("numero_serie")
                        drnew("numero_cupom") = dr("numero_cupom")
                        dtItens.Rows.Add(drnew)
                    End If

                Else
                    'lançando nota de inutilização no banco de dados.
                    utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_fiscal (idloja, fantasia, razao, emissor, numero_serie, numero_cupom, status, nome_operador, codigo_operador, datahora_operacao, chave_nfe_nfce ) VALUES ('" & _idLoja & "','" & EscaparSql(_fantasia) & "', '" & EscaparSql(_razao) & "','NFCE', '" & dr("numero_serie") & "', '" & dr("numero_cupom") & "','CONEXAO','GW MANUTENCAO','9999','" & utilitarios.ObterDataHoraPadraoMysql() & "','" & dr("numero_cupom") & "')", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    ' The inserted row carries status CONEXAO, operator code 9999 and the coupon
                    ' number in the key column; the grid shows it as A INUTILIZAR.
                    If Not IsNothing(dr) Then
                        drnew = dtItens.NewRow
                        drnew("status") = "A INUTILIZAR"
                        drnew("numero_serie") = dr("numero_serie")
                        drnew("numero_cupom") = dr("numero_cupom")
                        dtItens.Rows.Add(drnew)
                    End If

                End If

            Next

            ' The grid now shows only the outcome for each checked number, so another run needs a
            ' new search first.
            grdControlNotas.DataSource = dtItens
            grdViewNota.BestFitColumns()
            utilitarios.FocaFormulario(Me)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.FISCAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes for use inside a quoted MySQL literal, e.g. D'Ouro
    ''' becomes D''Ouro; Nothing is returned unchanged and concatenates as empty text.
    ''' </summary>
    Private Function EscaparSql(valor As String) As String
        If valor Is Nothing Then
            Return valor
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

#End Region

#Region "EVENTOS"

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnInutilizarFaixa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInutilizarFaixa.ItemClick
        InutilizarNotas()

    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it.
    ''' </summary>
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Me.Hide()
    End Sub

    Private Sub btnSeach_Click(sender As Object, e As EventArgs) Handles btnSeach.Click
        BuscarNotas()
    End Sub

    Private Sub cboFiltro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFiltro.SelectedIndexChanged
        SelecaoCBo()
    End Sub

    ''' <summary>
    ''' All four number boxes pass each key through SomenteNumeros, and the character it returns
    ''' replaces the typed one.
    ''' </summary>
    Private Sub txtFaixaInicial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFaixaInicial.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtFaixaFinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFaixaFinal.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtIdloja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIdloja.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtSerie_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSerie.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Shown fires when the form first appears, so Novo runs a second time after the constructor
    ''' and reloads the license data.
    ''' </summary>
    Private Sub frm_nfce_inutilizacao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Novo()
    End Sub

#End Region

End Class
