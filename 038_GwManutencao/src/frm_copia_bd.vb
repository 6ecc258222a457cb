' Imports a chosen database folder into the live database in two stages. AbreDiretorioBd has the
' helper index the folder under a new temporary name kept in nomeBd, and CarregaListaTb lists that
' copy's gw tables in the grid. Importacao then copies each ticked table into the evrafen
' database. Accounts and purchase entries go through two routines that renumber them and repoint
' their linked rows. nomeBd is the state every step shares: it names the schema the queries read
' from and the folder ExcluiBancoIndexado deletes, so a folder must be indexed before importing.
Imports System.IO
Imports DevExpress.Utils
Imports CytaRio
Imports CytaRio.Funcoes
Imports CytaRio.ModuloSistema
Imports CytaRio.TipoConexaoBancoDados

''' <summary>
''' utilitarios is the one helper used for every query, grid setup and error log. nomeBd stays empty
''' until a folder is indexed.
''' </summary>
Public Class frm_copia_bd
    '
    Dim utilitarios As Funcoes
    '
    Dim nomeBd As String
    '
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The helper must exist before CriaColunas, which builds the grid column through it.
        utilitarios = New Funcoes
        CriaColunas()
    End Sub
    '
    Sub CriaColunas()
        Try
            ' The column field "tabela" must match the column built in CarregaListaTb and read in
            ' Importacao.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = True,
                                                                            .grdControl = grdControlTb,
                                                                            .habilitarFiltroNaGrid = True,
                                                                            .grdView = grdViewTb,
                                                                            .nomeCampoTabela = "tabela",
                                                                            .captionDaColuna = "Tabela",
                                                                            .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                                                            .exibirRodape = True,
                                                                            .habilitaSomaDaColuna = True,
                                                                            .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            ' Checkbox selection makes GetSelectedRows return the ticked tables; several can be
            ' imported in one run.
            grdViewTb.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewTb.OptionsSelection.MultiSelect = True
        Catch ex As Exception
            ' Here and in the other routines, errors are passed to GravaErroGeral with the
            ' maintenance module and not rethrown, so the caller carries on after a failure.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub
    '
    Sub Fechar()
        ' The temporary copy is removed before hiding. The form is hidden, not disposed.
        ExcluiBancoIndexado()
        Me.Hide()
    End Sub
    '
    Sub NovoFormLoad()
        Try
            ' Clearing nomeBd makes ExcluiBancoIndexado do nothing until a new folder has been
            ' indexed.
            lblDiretorio.Text = ""
            grdControlTb.DataSource = Nothing
            nomeBd = ""
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub
    '
    Sub Importacao()
        Try
            ' msgErro gathers one line per failed table. nomeTabela keeps the current name so the
            ' inner catch can report it.
            Dim msgErro As String = ""
            Dim nomeTabela As String = ""
            '
            If grdViewTb.RowCount <= 0 Then
                ' An empty grid means no folder has been indexed yet. The next check covers a list
                ' in which nothing is ticked.
                MessageBox.Show("Necessário selecionar a(s) tabela(s).", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            '
            Dim linhas As Integer() = grdViewTb.GetSelectedRows()
            If Not linhas.Length > 0 Then
                MessageBox.Show("Necessário selecionar a(s) tabela(s).", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            '
            MessageBox.Show("Não esqueça de antes realizar o backup!!!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            '
            Me.Enabled = False
            '
            Dim dtFinanceiro As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from " & nomeBd & ".gw_financeiro_contas where excluido=0", TipoConexaoBancoDados.MySQL, "", "evrafen")
            ' Both result sets are read from the copy's schema, whichever tables are ticked, and
            ' hold only rows with excluido=0. Rows marked deleted in the copy are therefore never
            ' imported as accounts or purchase entries.
            Dim dtCompras As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from " & nomeBd & ".gw_compras_entrada where excluido=0", TipoConexaoBancoDados.MySQL, "", "evrafen")
            '
            For Each i As Integer In linhas
                Try
                    ' GetSelectedRows gives row handles, so the name is read from the tabela
                    ' column of each ticked row, in the order the grid returns them.
                    nomeTabela = grdViewTb.GetRowCellValue(i, "tabela").ToString
                    Me.Text = "Importando tb " & nomeTabela & " aguarde..."
                    ' Lets the caption repaint while the form is disabled, so clicks stay blocked.
                    Application.DoEvents()
                    ' Accounts and purchases get new ids in the live database, so their linked
                    ' rows must be repointed. Every other table goes through CopiaTb unchanged.
                    Select Case nomeTabela
                        Case "gw_financeiro_contas"
                            ' ImportacaoFinanceiro and ImportacaoCompras log their own failures
                            ' and end their loop early. Those errors do not reach this catch, so
                            ' they are not listed in the final message.
                            ImportacaoFinanceiro(dtFinanceiro)
                        Case "gw_compras_entrada"
                            ImportacaoCompras(dtCompras)
                        Case Else
                            ' The table name and the copy's schema name are handed to CopiaTb as
                            ' they are. No id is rewritten on this path.
                            utilitarios.CopiaTb(nomeTabela, nomeBd)
                    End Select
                Catch ex As Exception
                    ' A failing table does not stop the loop. Its message is put in front of the
                    ' earlier ones, so the newest error is shown first.
                    msgErro = "Erro na tb " & nomeTabela & " " & ex.Message & vbCrLf & msgErro
                End Try
            Next
            '
            ExcluiBancoIndexado()
            ' Reached after every table, failed or not, so the copy has already been deleted when
            ' the form is enabled again.
            Me.Enabled = True
            '
            If Not String.IsNullOrEmpty(msgErro) Then
                MessageBox.Show("Importação concluída com ocorrências: " & vbCrLf & msgErro, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Importação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Gives the same end state as a normal run, deleting the copy and enabling the form,
            ' so an unexpected error does not leave the window locked.
            ExcluiBancoIndexado()
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub
    '
    Sub ExcluiBancoIndexado()
        Try
            ' With an empty nomeBd the path below would be the data folder itself, and the
            ' recursive delete would remove every database in it.
            If String.IsNullOrEmpty(nomeBd) Then
                Exit Sub
            End If
            ' A missing folder is simply skipped. Delete with True removes the folder named by
            ' nomeBd together with everything inside it.
            If Directory.Exists("C:\Belnonex Web\Bd\Data\" & nomeBd) Then
                Directory.Delete("C:\Belnonex Web\Bd\Data\" & nomeBd, True)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub
    '
    Sub ImportacaoCompras(dtDados As DataTable)
        Try
            ' num_entrada is the entry id in the copy and add_num_entrada the id it receives in
            ' the live table. The pair drives the two updates.
            Dim num_entrada As Integer = 0
            Dim add_num_entrada As Integer = 0
            Dim valores As String = ""
            '
            For i As Integer = 0 To dtDados.Rows.Count - 1
                ' Each pass inserts one entry: the columns listed by ObterCamposTabela are
                ' selected from the copy by id and inserted into the live table. The highest live
                ' id is then read back as the new id, and product and installment rows of the same
                ' idloja that point at the old id are set to it. For example, copy id 57 inserted,
                ' highest live id 1203, so identradanfe 57 becomes 1203. Only linked rows already
                ' in the live tables at that moment are repointed.
                Me.Text = "Importando compras nº: " & (i + 1) & " de " & dtDados.Rows.Count & " aguarde..."
                Application.DoEvents()
                '
                num_entrada = dtDados.Rows(i)("id")
                '
                valores = utilitarios.ObterCamposTabela("gw_compras_entrada", "id")
                '
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_compras_entrada (" & valores & ") select " & valores & " from " & nomeBd & ".gw_compras_entrada where id='" & dtDados.Rows(i)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                '
                Dim dtId As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_compras_entrada order by id desc limit 0,1", TipoConexaoBancoDados.MySQL, "", "evrafen")
                '
                add_num_entrada = dtId.Rows(0)("id")
                '
                utilitarios.RealizaConecaoMysqlDataTable("update gw_compras_produto set identradanfe='" & add_num_entrada & "' where identradanfe='" & num_entrada & "' and idloja='" & dtDados.Rows(i)("idloja") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                '
                utilitarios.RealizaConecaoMysqlDataTable("update gw_compras_duplicatas set identradanfe='" & add_num_entrada & "' where identradanfe='" & num_entrada & "' and idloja='" & dtDados.Rows(i)("idloja") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            Next
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub
    '
    Sub ImportacaoFinanceiro(dtDados As DataTable)
        Try
            ' numero_conta is the account id in the copy and add_numero_conta the id read back
            ' after the insert. The four updates below move references from the first to the
            ' second.
            Dim numero_conta As Integer = 0
            Dim add_numero_conta As Integer = 0
            Dim valores As String = ""
            '
            For i As Integer = 0 To dtDados.Rows.Count - 1
                ' Follows the same insert, read-back and repoint sequence as purchase entries. The
                ' caption counts from 1, for example "Importando conta nº: 3 de 40".
                Me.Text = "Importando conta nº: " & (i + 1) & " de " & dtDados.Rows.Count & " aguarde..."
                Application.DoEvents()
                '
                numero_conta = dtDados.Rows(i)("id")
                '
                valores = utilitarios.ObterCamposTabela("gw_financeiro_contas", "id")
                '
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_financeiro_contas (" & valores & ") select " & valores & " from " & nomeBd & ".gw_financeiro_contas where id='" & dtDados.Rows(i)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                '
                Dim dtId As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_financeiro_contas order by id desc limit 0,1", TipoConexaoBancoDados.MySQL, "", "evrafen")
                '
                add_numero_conta = dtId.Rows(0)("id")
                '
                Select Case dtDados.Rows(i)("setor_financeiro")
                    Case "CREDITO"

                    Case "DEBITO"

                End Select
                ' Installments, cash-book rows and both sides of reconciliation rows are moved
                ' from the copied account number to the new one. Only rows of the same idloja are
                ' matched.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_compras_duplicatas set numero_conta='" & add_numero_conta & "' where numero_conta='" & numero_conta & "' and idloja='" & dtDados.Rows(i)("idloja") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_livrocaixa set numero_conta='" & add_numero_conta & "' where numero_conta='" & numero_conta & "' and idloja='" & dtDados.Rows(i)("idloja") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set numero_conta_credito='" & add_numero_conta & "' where numero_conta_credito='" & numero_conta & "' and idloja='" & dtDados.Rows(i)("idloja") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set numero_conta_debito='" & add_numero_conta & "' where numero_conta_debito='" & numero_conta & "' and idloja='" & dtDados.Rows(i)("idloja") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            Next
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub
    '
    Sub AbreDiretorioBd()
        Try
            ' Cancelling the dialog leaves the label empty and keeps nomeBd and the grid
            ' unchanged. On OK, the copy is named BdTemp plus 17 digits of the current time down
            ' to milliseconds in invariant culture, so each indexing run gets a new schema name.
            ' The form stays disabled while IndexacaoBd and CarregaListaTb run.
            Dim dialogo As New FolderBrowserDialog
            '
            lblDiretorio.Text = ""
            '
            If dialogo.ShowDialog() = DialogResult.OK Then
                ' The data root and the live evrafen folder are refused as a source. The
                ' comparison ignores case.
                If UCase(dialogo.SelectedPath) = UCase("C:\Belnonex Web\Bd\data") Or UCase(dialogo.SelectedPath) = UCase("C:\Belnonex Web\Bd\data\evrafen") Then
                    MessageBox.Show("Diretório selecionado inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                '
                lblDiretorio.Text = dialogo.SelectedPath
                '
                Me.Enabled = False
                '
                nomeBd = "BdTemp" & Date.Now.ToString("ddMMyyyyHHmmssfff", System.Globalization.CultureInfo.InvariantCulture)
                '
                Me.Text = "Indexando banco de dados aguarde... nome: " & nomeBd
                '
                Application.DoEvents()
                '
                utilitarios.IndexacaoBd(dialogo.SelectedPath, nomeBd)
                '
                CarregaListaTb()
                '
                Me.Enabled = True
            End If

        Catch ex As Exception
            ' The failure may come from indexing or listing while the form is disabled, so the
            ' caption and enabled state are restored here.
            Me.Text = "Importação Banco de Dados"
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub
    '
    Sub CarregaListaTb()
        Try
            ' Lists tables of the temporary copy, not the live database.
            Dim dtTabelas As DataTable = utilitarios.RealizaConecaoMysqlDataTable("show tables", TipoConexaoBancoDados.MySQL, "", nomeBd)
            '
            Dim dtCustomizada As New DataTable
            '
            dtCustomizada.Columns.Add("tabela", GetType(String))
            '
            For Each linha In dtTabelas.Rows
                ' show tables returns one column holding each table name, read as linha(0).
                Me.Text = "Lendo tabela..." & linha(0)
                Application.DoEvents()
                ' Only tables whose name starts with "gw", in any case, are offered for import.
                If UCase(Mid(linha(0), 1, 2)) = "GW" Then
                    ' For example, gw_compras_entrada gives GW and is kept, while usuarios gives
                    ' US and is dropped. A name shorter than two characters never matches.
                    dtCustomizada.Rows.Add(linha(0))
                End If
            Next
            '
            grdControlTb.DataSource = dtCustomizada
            grdViewTb.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub
    '
    Private Sub frm_copia_bd_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires on every display, so the reset also runs when a hidden form is shown again.
        NovoFormLoad()
    End Sub

    Private Sub frm_copia_bd_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Esc is ignored while an import or indexing run has the form disabled.
        If Not Me.Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub
    '
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        ' The Voltar button and Esc share Fechar, so both delete the temporary copy before hiding.
        Fechar()
    End Sub
    '
    Private Sub btnConfirmar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirmar.ItemClick
        Importacao()
    End Sub
    '
    Private Sub btnDiretorio_Click(sender As Object, e As EventArgs) Handles btnDiretorio.Click
        AbreDiretorioBd()
    End Sub
End Class
