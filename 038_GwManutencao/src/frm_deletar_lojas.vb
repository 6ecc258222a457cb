''' <summary>
''' Deletes every row tied to one store id from every table of the database that the tables listing
''' names, one table at a time. The store comes from the combo box, which is filled with the company
''' list. DeletarLoja first validates the id through ValidarIdloja, then asks for confirmation. It
''' then issues a delete per table, logging each outcome to listBD and advancing ProgressBar. The
''' deletando flag blocks overlapping runs started from the button or F9.
''' </summary>
Public Class frm_deletar_lojas
    Private AllTable As DataTable
    Private idloja As Long
    Private out As Integer = 0
    Private deletando As Boolean = False

    Public Sub New()
        InitializeComponent()
        NovoFormLoad()
    End Sub

    Sub NovoFormLoad()
        ' The store list is bound with idloja as the value, so SelectedValue carries the id that
        ' ValidarIdloja reads.
        cbo_empresa.DataSource = licenca.ListagemEmpresas()
        cbo_empresa.ValueMember = "idloja"
        cbo_empresa.DisplayMember = "fantasia"
        cbo_empresa.Focus()
        listBD.Items.Clear()
        ProgressBar.EditValue = 0
    End Sub

    Sub DeletarLoja()
        ' DoEvents inside the loop lets the button or F9 fire again mid-run; this flag, cleared in
        ' Finally, turns such calls into no-ops.
        If deletando Then Return
        deletando = True
        Try
            If Not ValidarIdloja() Then Return
            listBD.Items.Clear()
            ' The tables are listed before confirmation, so the progress maximum equals the table
            ' count even if the user cancels.
            AllTable = utilitarios.RealizaConecaoMysqlDataTable("show tables from evrafen", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            ProgressBar.Properties.Maximum = AllTable.Rows.Count
            ' Button2 is the default, so pressing Enter answers No and cancels.
            If MessageBox.Show("Deseja deletar informações da loja " & idloja & "?",
                               "GW",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button2) = DialogResult.No Then Return

            MessageBox.Show("Realize o backup do banco!",
                            "Gw",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

            For indice As Int64 = 0 To AllTable.Rows.Count - 1
                Application.DoEvents()
                ProgressBar.EditValue = indice
                ' Each table has its own Try, so a delete that throws only logs "SEM ALTERAÇÃO"
                ' and the remaining tables are still processed.
                Try
                    utilitarios.RealizaConecaoMysqlDataTable("delete from " & AllTable.Rows(indice).ItemArray(0) & " where idloja=" & idloja, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
                    listBD.Items.Add("TABELA " & AllTable.Rows(indice).ItemArray(0).ToString.ToUpper & " DELETADA COM IDLOJA " & idloja & "!")
                    ' The list was cleared and gets exactly one item per row, so row index equals
                    ' item index; row 2 selects the third line.
                    listBD.SelectedIndex = indice
                Catch ex As Exception
                    listBD.Items.Add("TABELA " & AllTable.Rows(indice).ItemArray(0).ToString.ToUpper & " SEM ALTERAÇÃO")
                    listBD.SelectedIndex = indice
                End Try
            Next
            ProgressBar.EditValue = 0
            MessageBox.Show("Registros com IDLOJA " & idloja & " foram deletadas!")
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Manutencao, True)
        Finally
            deletando = False
        End Try
    End Sub

    Public Sub Fechar()
        Me.Hide()
    End Sub

    Public Function ValidarIdloja() As Boolean
        Try
            ' A bound selection wins; otherwise typed text must parse to a positive integer, so
            ' "15" gives 15 and "0" or "abc" shows the error and returns False.
            If cbo_empresa.SelectedValue <> Nothing Then
                idloja = Integer.Parse(cbo_empresa.SelectedValue)
            ElseIf Integer.TryParse(cbo_empresa.Text.ToString, out) Then
                If out <= 0 Then
                    MessageBox.Show("Id da loja informado é inválido!",
                                    "Gw",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    Return False

                Else
                    idloja = out
                End If
            Else
                MessageBox.Show("Id da loja informado é inválido!",
                                   "Gw",
                                   MessageBoxButtons.OK,
                                   MessageBoxIcon.Error)
                Return False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Manutencao, True)
            Return False
        End Try
        Return True

    End Function

    Private Sub btnDeletaIdloja_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDeletaIdloja.ItemClick
        DeletarLoja()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        ' Reloading before hiding resets the combo, log and progress bar for the next show; Escape
        ' hides without this reset.
        NovoFormLoad()
        Fechar()
    End Sub

    Private Sub frm_deletar_lojas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            DeletarLoja()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

End Class
