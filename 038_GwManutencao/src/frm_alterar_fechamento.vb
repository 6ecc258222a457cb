''' <summary>
''' Moves one cash closing, identified by the store id and closing number shown in the form's
''' labels, to a destination store id and closing number typed by the user, by rewriting both keys
''' in a fixed list of MySQL tables. Alterar reads the inputs and asks for confirmation, then
''' AlteraFechemanto checks the destination and runs the updates, reading the origin values Alterar
''' stored in the fields. Fechar hides the form, then re-enables and refreshes
''' frm_deletar_fechamento.
''' </summary>
Public Class frm_alterar_fechamento

    Dim idlojaDestino, idlojaOrigem, nFechamentoDestino, nFechamentoOrigem As Integer
    Dim arrayTabela, arrayColuna As String
    Sub New()
        InitializeComponent()
        LimparForm()
    End Sub

    Sub Fechar()
        Me.Hide()
        frm_deletar_fechamento.Enabled = True
        frm_deletar_fechamento.ConsultarFechamentos()
        LimparForm()
    End Sub

    Sub Alterar()

        Try
            listboxTabelas.Items.Clear()
            ' Non-numeric label or text-box values make Integer.Parse throw; the catch only logs
            ' the error, and no message is shown.
            idlojaOrigem = Integer.Parse(labelidLoja.Text)
            nFechamentoOrigem = Integer.Parse(labelFechamento.Text)

            If String.IsNullOrEmpty(txtFechamentoDestino.Text) Or txtIdlojaDestino.Text = "" Then
                MessageBox.Show("Informe NUMERO FECHAMENTO e IDLOJA!", "GW",
MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            idlojaDestino = Integer.Parse(txtIdlojaDestino.Text)
            nFechamentoDestino = Integer.Parse(txtFechamentoDestino.Text)

            ' Button2 (No) is the default, so pressing Enter cancels.
            If MessageBox.Show("Realize o backup, pois este comando irá afetar várias tabelas!", "GW", MessageBoxButtons.YesNo,
MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            AlteraFechemanto(idlojaDestino, nFechamentoDestino)

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Sub AlteraFechemanto(ByVal idloja, ByVal nFechamento)

        Try
            Dim dtAbertura As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where idloja=" & idloja & " and numero_fechamento=" & nFechamento, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

            ' Only gw_abertura_caixa is checked for an existing destination; the other tables are
            ' not.
            If dtAbertura.Rows.Count > 0 Then
                MessageBox.Show("Já existe fechamento com numero " & nFechamento & " na idloja " & idloja, "GW",
MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Each row pairs a table with the column that holds the closing number. For store 3
            ' closing 10 moved to store 5 closing 12, the gw_troco row yields "update gw_troco set
            ' idloja=5 ,numero_abertura=12 where idloja=3 and numero_abertura=10".
            Dim tabelas(,) As String =
{{"gw_abertura_caixa", "numero_fechamento"}, {"gw_numeropessoas", "numero_fechamento"}, {"gw_fechadas_mesas", "numero_abertura"},
{"gw_trans_mesas", "numero_abertura"}, {"gw_troco", "numero_abertura"}, {"gw_penduras", "numero_abertura"}, {"gw_mesa_reaberta", "numero_abertura"},
{"gw_pagamento_caixa", "numero_abertura"}, {"gw_desconto_produto", "numero_abertura"}, {"gw_troco_extra", "numero_abertura"}, {"gw_controle_repique", "numero_abertura"},
{"gw_produtos_excluidos", "numero_abertura"}, {"gw_vendas_acumulado", "numero_abertura_caixa"}, {"gw_caixa_detalha_acumulado", "numero_fechamento"},
{"gw_preconciliacao", "numero_abertura"}}


            For i As Integer = 0 To tabelas.GetUpperBound(0)
                listboxTabelas.Items.Add("Atualizando registros da tabela " & tabelas(i, 0) & "...")
                ' Lets the list box repaint between updates.
                Application.DoEvents()
                ' Each table is updated in its own call, so an exception stops the loop and leaves
                ' the tables already processed changed.
                utilitarios.RealizaConecaoMysqlDataTable("update " & tabelas(i, 0) & " set idloja=" & idloja & " ," & tabelas(i, 1) & "=" &
 nFechamento & " where idloja=" & idlojaOrigem & " and " & tabelas(i, 1) & "=" & nFechamentoOrigem, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Next

            MessageBox.Show("Alteração concluída com sucesso!")

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The origin labels are left as they are.
    ''' </summary>
    Sub LimparForm()
        txtIdlojaDestino.Text = ""
        txtFechamentoDestino.Text = ""
        listboxTabelas.Items.Clear()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnAlterar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlterar.ItemClick
        Alterar()
    End Sub

    Private Sub frm_alterar_fechamento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Escape and F5 do the same as the two buttons.
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F5 Then Alterar()
    End Sub
End Class
