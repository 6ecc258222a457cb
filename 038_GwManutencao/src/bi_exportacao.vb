' Exports sales data for one chosen company, one calendar day at a time, over a date range. When
' shown, the form fills the company lookup from the license's client list and sets both dates to
' today. The generate button, F5, or Enter in the final date field run the export after validation
' and a confirmation prompt. Errors anywhere are logged through the shared error routine.
Imports GwLicenca.Gw
Imports DevExpress.XtraBars

Public Class bi_exportacao

    Dim utilitarios As New CytaRio.Funcoes
    Dim vendas As New TorvaBex.Vendas
    Dim licenca As New Licenca()

    Public Sub Fechar()

        ' Hides rather than closes, so the instance and its fields stay alive for reuse.
        Hide()

    End Sub

    Public Sub NovoFormLoad()

        Try

            CarregaEmpresas()
            dtInicial.EditValue = Date.Now.Date
            dtFinal.EditValue = Date.Now.Date
            cboEmpresas.Select()

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwManutencao, True)

        End Try

    End Sub

    Public Sub CarregaEmpresas()

        Try

            Dim dt As New DataTable

            ' License data must be loaded before Cliente is read below.
            licenca.ObterDadosLicenca()

            ' Column names must match the DisplayMember and ValueMember set after the loop.
            dt.Columns.Add("idloja", GetType(Long))
            dt.Columns.Add("fantasia", GetType(String))

            For Each empresa In licenca.Cliente

                dt.Rows.Add(empresa.DadosFiscais.IdLoja, empresa.DadosFiscais.Fantasia)

            Next

            cboEmpresas.Properties.DataSource = dt
            cboEmpresas.Properties.DisplayMember = "fantasia"
            cboEmpresas.Properties.ValueMember = "idloja"
            ' Starts with no selection, so the user must pick a company before Gerar accepts the
            ' value.
            cboEmpresas.EditValue = Nothing

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwManutencao, True)

        End Try

    End Sub

    Public Sub Gerar()

        Try

            ' An empty selection is not numeric, so exporting without a company is refused here.
            If Not IsNumeric(cboEmpresas.EditValue) Then

                MessageBox.Show("Necessário seleciona a empresa!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            If Not IsDate(dtInicial.EditValue) Then

                MessageBox.Show("Data inicial inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            If Not IsDate(dtFinal.EditValue) Then

                MessageBox.Show("Data final inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            If CDate(dtInicial.EditValue) > CDate(dtFinal.EditValue) Then

                MessageBox.Show("Data inicial superior a data final!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            Dim ss As Date = CDate(dtInicial.EditValue)
            Dim sf As Date = CDate(dtFinal.EditValue)

            If MessageBox.Show("Você confirma a exportação", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then

                Exit Sub

            End If

            ' Runs from the start date to the end date, both included: 01 to 03 exports three
            ' days, then ss becomes 04, exceeds 03, and the loop ends with the success message.
            Do

                Me.Enabled = False

                If ss.Date > sf.Date Then

                    Me.Enabled = True
                    MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Do

                End If

                vendas.ExportacaoBi(CLng(cboEmpresas.EditValue), ss, ";")

                ss = ss.AddDays(1)

            Loop


        Catch ex As Exception

            ' Re-enables the form so a failure does not leave it locked; days already exported are
            ' not undone.
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwManutencao, True)

        End Try

    End Sub

    Private Sub bi_exportacao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub bi_exportacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Ignores shortcuts while an export has the form disabled.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F5 Then Gerar()
        If e.KeyCode = Keys.Escape Then Fechar()

    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGerar.ItemClick
        Gerar()
    End Sub

    Private Sub brnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles brnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub dtFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFinal.KeyDown
        If e.KeyCode = Keys.Enter Then Gerar()
    End Sub
End Class
