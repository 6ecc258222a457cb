' Lists the tables that utilitarios reports as crashed, shows them in a grid, asks utilitarios to
' repair each one in turn, then ends the process. The constructor builds the grid columns. Once
' the form is shown, the server configuration is read, the grid is filled and the rows are
' repaired in order. Any caught error is shown in a message box and also ends the application.
Imports GwReparador.mdlGeral

Public Class frm_reparador
    Dim utilitarios As New CytaRio.Funcoes

    Public Sub New()
        InitializeComponent()
        CriaGrid()
    End Sub

    Public Sub CriaGrid()
        Try
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {.limparGrid = True, .grdControl = Me.grdControlTb, .grdView = Me.grdViewTb, .captionDaColuna = "Tabela", .nomeCampoTabela = "table_name", .tipoColuna = DevExpress.Utils.FormatType.None, .exibirCampoAgrupamento = False, .exibirRodape = True, .habilitarFiltroNaGrid = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = True, .tipoCalculo = DevExpress.Data.SummaryItemType.Count, .larguraFixa = False})
            ' limparGrid is False here so the table_name column added above is kept; this hidden
            ' memo column carries msg_table under the row.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {.limparGrid = False, .grdControl = Me.grdControlTb, .grdView = Me.grdViewTb, .captionDaColuna = "Descrição Erro", .nomeCampoTabela = "msg_table", .tipoColuna = DevExpress.Utils.FormatType.None, .habilitaSomaDaColuna = False, .criaCampoMemo = True, .destacarCampoLinhaAbaixo = True, .colunaVisivel = False})
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Sub NovoFormLoad()
        Try
            utilitarios.ObterConfigServidor()
            Call SelecionaTodasTabelasEmCrash()
            Call ReparacaoBancoDados()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub


    Public Sub ReparacaoBancoDados()
        Try
            Dim resultado As Long = 0
            ' While the form is disabled, FormClosing cancels every close attempt; nothing turns
            ' it back on, because FinalisaSistema ends the process instead.
            Me.Enabled = False

            If Me.grdViewTb.RowCount > 0 Then
                For n As Integer = 0 To Me.grdViewTb.RowCount - 1 Step 1
                    Me.Text = "Reparando tabela: " + Me.grdViewTb.GetRowCellValue(n, "table_name").ToString()
                    ' Lets the new caption repaint before the repair call blocks the UI thread.
                    Application.DoEvents()


                    utilitarios.MysqlReparacaoBancoDados(Me.grdViewTb.GetRowCellValue(n, "table_name").ToString())

                    Me.pgbBarra.Properties.Maximum = Me.grdViewTb.RowCount
                    Me.pgbBarra.EditValue = n + 1

                    Me.Text = Me.grdViewTb.GetRowCellValue(n, "table_name").ToString() + " " + utilitarios.Ocorrencia

                    ' Any Ocorrencia other than exactly "OK" counts as a failure; with 5 rows and
                    ' 2 failures the summary shows 5 tables, 2 failed and 3 recovered.
                    If (utilitarios.Ocorrencia <> "OK") Then
                        resultado += 1
                    End If

                    Application.DoEvents()
                Next

                ' The summary appears only when something failed, so a fully successful run exits
                ' without a message.
                If resultado > 0 Then
                    MessageBox.Show("Resumo:" + vbCrLf + "Total tabelas com problemas: " & Me.grdViewTb.RowCount & vbCrLf & "Falha na recuperação: " & resultado & vbCrLf & "Total Recuperadas: " & Me.grdViewTb.RowCount - resultado, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If

            ' Also reached with an empty grid, so the application closes straight away when no
            ' tables are listed.
            Call FinalisaSistema()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub GravaErro(erro As Exception)
        Try
            MessageBox.Show(erro.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call FinalisaSistema()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call FinalisaSistema()
        End Try
    End Sub


    ''' <summary>
    ''' End stops the whole process at once, without passing through FormClosing.
    ''' </summary>
    Public Sub FinalisaSistema()
        End
    End Sub


    Public Sub SelecionaTodasTabelasEmCrash()
        Try
            Text = "Selecionando tabelas corrompidas aguarde..."
            ' A maximum of 2 with value 1 shows a half-filled bar while the single query runs.
            Me.pgbBarra.Properties.Maximum = 2
            Me.pgbBarra.EditValue = 1
            Application.DoEvents()
            Me.grdControlTb.DataSource = utilitarios.MysqlSelecionaTodasTabelasEmCrash
            Me.grdViewTb.BestFitColumns()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Work starts on Shown rather than in the constructor, so the form is visible while it runs.
    ''' </summary>
    Private Sub frm_reparador_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call NovoFormLoad()
    End Sub

    Private Sub frm_reparador_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not Me.Enabled Then
            e.Cancel = True
        Else
        End If
    End Sub
End Class
