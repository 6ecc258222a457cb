' Lets a store operator change delivery fees by fee value across all of the store's customers, not
' one customer at a time. The grid lists each distinct non-negative fee found on the store's
' non-deleted addresses. The row button edits one fee through an input box, while batch mode adds
' or subtracts a typed amount from every checked fee. Both paths set the shared fields taxaOld and
' novaTx, call UpdateTaxa to rewrite every matching fee in the customer and address tables, and
' then reload the grid with CarregarTaxa. BotoesVisiveis switches the ribbon and inputs between
' single-edit and batch mode.
Imports DevExpress.XtraGrid.Views.Grid
Imports GwManutencao.mdlFormularios
Public Class frm_alterar_taxa_delivery
    ''' <summary>
    ''' Helper used both to build the grid columns and to run the update statements.
    ''' </summary>
    Private util As New CytaRio.Funcoes
    Private item As DataRowView
    ''' <summary>
    ''' Handles of the rows checked when a batch starts; only their count and their valor_taxa
    ''' values are used.
    ''' </summary>
    Private itemSelecinados As Array
    Private rows As Object
    ''' <summary>
    ''' The fee being replaced. It is written by EditarTaxa or EditarTaxaGeral and read by
    ''' UpdateTaxa, so it must be set before each update call.
    ''' </summary>
    Private taxaOld As Double
    ''' <summary>
    ''' The replacement fee, set together with taxaOld before each UpdateTaxa call.
    ''' </summary>
    Private novaTx As Double
    Private valorTxBox As Double
    Private vf As Boolean = False
    ''' <summary>
    ''' Builds the grid columns first, then fills them with the store's current fees.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        CriarGrid()
        CarregarTaxa()
    End Sub
    Public Sub CriarGrid()
        Try
            Dim btnGrid As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
            ' Each row gets an "Editar" button whose Click runs EditarTaxa on the focused row.
            Dim editButton As DevExpress.XtraEditors.Controls.EditorButton = New DevExpress.XtraEditors.Controls.EditorButton With {
                .Caption = "Editar",
                .Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph,
                .Width = 100,
                .Visible = True
            }
            AddHandler editButton.Click, AddressOf btnGripColumn_ButtonClick
            btnGrid.Buttons.Clear()
            btnGrid.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
            btnGrid.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            btnGrid.Buttons.Add(editButton)

            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                         .grdControl = GridControlTaxa,
                                         .grdView = GridViewTaxa,
                                         .limparGrid = True,
                                         .captionDaColuna = "Taxa",
                                         .nomeCampoTabela = "valor_taxa",
                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                         .exibirCampoAgrupamento = False,
                                         .exibirRodape = False,
                                         .habilitaSomaDaColuna = True,
                                         .habilitarProcuraColuna = True,
                                          .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}
                                     })
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                        .grdControl = GridControlTaxa,
                                        .grdView = GridViewTaxa,
                                        .captionDaColuna = "Ação",
                                        .nomeCampoTabela = "acoes",
                                        .tipoColuna = DevExpress.Utils.FormatType.None,
                                        .exibirCampoAgrupamento = False,
                                        .exibirRodape = False,
                                        .habilitarEdicaoDados = True,
                                        .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12, .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}
                                    })
            ' The repository button editor turns the acoes cell into the edit button, and
            ' ShowAlways draws it on every row, not only the focused one.
            GridViewTaxa.Columns("acoes").ColumnEdit = btnGrid
            GridViewTaxa.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
            GridViewTaxa.OptionsSelection.MultiSelect = True
            ' Checkbox selection feeds GetSelectedRows in batch mode. The row button ignores it
            ' and uses the focused row instead.
            GridViewTaxa.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Manutencao, True)
        End Try
    End Sub
    Public Sub EditarTaxa()
        Try
            item = GridViewTaxa.GetFocusedRow()
            ' Reads the old fee from the row's valor_taxa column.
            taxaOld = Double.Parse(item.Row("valor_taxa"))
            ' Repeats until a value passes both checks, and each pass resets the prompt default to
            ' the old fee. A blank or non-numeric entry, including Cancel, fails the conversion to
            ' Double and jumps to the catch message, so nothing is written.
            Do Until 1 = 0
                novaTx = taxaOld
                novaTx = InputBox("Digite valor da nova taxa:", "Editar taxa", novaTx)
                If (IsNothing(novaTx) Or novaTx < 0) Then
                    MessageBox.Show("Taxa inválida, sistema não permitir valor negativo ou em branco!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                ElseIf Equals(novaTx, taxaOld) Then
                    ' An unchanged value is refused, since the update would match and rewrite the
                    ' same rows to the same fee.
                    MessageBox.Show("Valores não podem ser iguais, tente novamente.", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                Else : Exit Do
                End If
            Loop

            ' Answering No leaves the database untouched and the grid as it was.
            If MessageBox.Show("Confirma atualização de taxa? " & vbCrLf & "De R$ " & taxaOld & " para R$ " & novaTx, "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = DialogResult.No Then Exit Sub
            UpdateTaxa()
            CarregarTaxa()
        Catch ex As Exception
            MessageBox.Show("Taxa inválida, sistema não permitir valor negativo ou texto!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
        End Try
    End Sub
    Public Sub CarregarTaxa()
        Try
            ' Grouping by valor_taxa gives one grid row per distinct fee, highest first. Zero fees
            ' are listed, while negative fees and deleted addresses are left out.
            GridControlTaxa.DataSource = utilitarios.RealizaConecaoMysqlDataTable("select * from evrafen.gw_clientes_endereco where idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " and excluido=0 and valor_taxa >= 0 group by valor_taxa order by valor_taxa desc ", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Manutencao, True)
        End Try
    End Sub
    ''' <summary>
    ''' Passing True enters batch mode and False returns to single edit. Either way the amount is
    ''' cleared and the operation resets to add.
    ''' </summary>
    Public Sub BotoesVisiveis(exibir As Boolean)
        txtValor.Enabled = exibir
        txtValor.Text = Nothing
        labelTxtEdita.Enabled = exibir
        checkSomar.Enabled = exibir
        checkSomar.Checked = True
        checkSubtrair.Enabled = exibir
        checkSubtrair.Checked = False
        ribbonGravar.Visible = exibir
        ' Exactly one of the Gravar and Editar ribbon items is visible at any time.
        ribbonEditar.Visible = Not exibir
    End Sub
    Public Sub EditarTaxaGeral()
        Try
            If Validacao() Then
                If GridViewTaxa.GetSelectedRows.Count > 0 Then
                    itemSelecinados = GridViewTaxa.GetSelectedRows
                    Me.Wait(True)
                    ' Fees are applied so that no value already changed is matched again:
                    ' highest first when fees go up, lowest first when they go down.
                    Dim taxasSelecionadas(itemSelecinados.Length - 1) As Double
                    ' Copies the fee values out of the grid before any update runs, so reloads or
                    ' changes made during the batch cannot alter the list being applied.
                    For j = 0 To itemSelecinados.Length - 1
                        rows = GridViewTaxa.GetRow(itemSelecinados(j))
                        taxasSelecionadas(j) = Double.Parse(rows("valor_taxa"))
                    Next
                    Array.Sort(taxasSelecionadas)
                    ' Fees are reversed into descending order when they rise, that is when adding
                    ' a non-negative amount or subtracting a negative one. For example, with 5 and
                    ' 10 checked and 5 added, 10 becomes 15 first and then 5 becomes 10. In
                    ' ascending order, 5→10 would run first and the next step would move those
                    ' rows on to 15 as well.
                    If checkSomar.Checked = (Double.Parse(txtValor.Text.ToString) >= 0) Then Array.Reverse(taxasSelecionadas)
                    Dim falhou As Boolean = False
                    For i = 0 To itemSelecinados.Length - 1
                        taxaOld = taxasSelecionadas(i)
                        ' Validacao has already rejected an empty amount, so this branch always
                        ' runs here.
                        If Not String.IsNullOrEmpty(txtValor.Text.ToString) Then
                            valorTxBox = Double.Parse(txtValor.Text.ToString)
                            If checkSomar.Checked Then
                                novaTx = taxaOld + valorTxBox
                                ' Results below zero are clamped to zero: fee 3 minus 5 becomes 0,
                                ' merging with any existing zero fee.
                                novaTx = IIf(novaTx < 0, 0, novaTx)
                            Else
                                novaTx = taxaOld - valorTxBox
                                novaTx = IIf(novaTx < 0, 0, novaTx)
                            End If
                        End If

                        Me.Text = "Alterando taxa De: R$" & taxaOld & " para: R$" & novaTx
                        ' UpdateTaxa logs its own error. The batch stops at the first failure,
                        ' earlier fees stay changed and the success message is suppressed.
                        If Not UpdateTaxa() Then falhou = True : Exit For
                    Next
                    ' The grid is reloaded even after a failure, so it shows what was actually
                    ' written.
                    CarregarTaxa()
                    Me.Wait(False)
                    If Not falhou Then MessageBox.Show("Concluído com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                    Me.Text = "Alterar taxa"
                Else
                    MessageBox.Show("Selecione ao menos uma taxa!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                End If
            End If
        Catch ex As Exception
            ' A non-numeric amount fails Double.Parse and lands here. The wait state is turned off
            ' before the error is logged.
            Me.Wait(False)
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Manutencao, True)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False after logging instead of throwing, which lets EditarTaxaGeral stop its loop.
    ''' </summary>
    Public Function UpdateTaxa() As Boolean
        Try
            ' Both updates match on the old fee value, not on a row key, so every non-deleted
            ' customer and address of this store with that fee changes. Callers must set taxaOld
            ' and novaTx before calling. Amounts are written with 2 decimals.
            util.ExecutaConsulta("update evrafen.gw_clientes set valortaxa=" & utilitarios.FormataMoedaMysql(novaTx, 2, True) & " where valortaxa=" & utilitarios.FormataMoedaMysql(taxaOld, 2, True) & " and excluido=0 and idloja=@idloja", {New MySql.Data.MySqlClient.MySqlParameter("@idloja", licenca.Cliente(0).DadosFiscais.IdLoja)}, "", "evrafen")
            ' The grid reads fees from this address table, and the customer table above receives
            ' the same old-to-new mapping.
            util.ExecutaConsulta("update evrafen.gw_clientes_endereco set valor_taxa=" & utilitarios.FormataMoedaMysql(novaTx, 2, True) & " where valor_taxa=" & utilitarios.FormataMoedaMysql(taxaOld, 2, True) & " and excluido=0 and idloja=@idloja", {New MySql.Data.MySqlClient.MySqlParameter("@idloja", licenca.Cliente(0).DadosFiscais.IdLoja)}, "", "evrafen")
            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Manutencao, True)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Checks only that an amount was typed and an operation chosen. Both boxes can end up
    ''' unchecked, because each handler only clears the other box.
    ''' </summary>
    Public Function Validacao()
        If Not String.IsNullOrEmpty(txtValor.Text) Then
            If checkSomar.Checked Or checkSubtrair.Checked Then
                Return True
            Else
                MessageBox.Show("Tipo de cálculo inválido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                Return False
            End If
        Else
            MessageBox.Show("Valor inválido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
            txtValor.Show()
            Return False
        End If
    End Function
    ''' <summary>
    ''' Hiding keeps the instance and its fields. Resetting to single-edit mode means the next
    ''' showing starts with batch inputs off.
    ''' </summary>
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Me.Hide()
        BotoesVisiveis(False)
    End Sub
    Private Sub btnGripColumn_ButtonClick(sender As Object, e As EventArgs)
        EditarTaxa()
    End Sub
    Private Sub btnEditarGeral_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEditarGeral.ItemClick
        ' Refreshes the fee list on entering batch mode, before the user checks fees.
        BotoesVisiveis(True)
        CarregarTaxa()
    End Sub
    Private Sub btnGravarGeral_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravarGeral.ItemClick
        EditarTaxaGeral()
    End Sub
    Private Sub checkSomar_CheckedChanged(sender As Object, e As EventArgs) Handles checkSomar.CheckedChanged
        ' Checking add clears subtract, but unchecking add does not check subtract.
        If checkSomar.Checked Then checkSubtrair.Checked = False
    End Sub
    Private Sub checkSubtrair_CheckedChanged(sender As Object, e As EventArgs) Handles checkSubtrair.CheckedChanged
        If checkSubtrair.Checked Then checkSomar.Checked = False
    End Sub
    ''' <summary>
    ''' Gives the same single-fee edit as the grid's row button.
    ''' </summary>
    Private Sub btnGripColumn_Click(sender As Object, e As EventArgs) Handles btnGripColumn.Click
        EditarTaxa()
    End Sub
End Class
