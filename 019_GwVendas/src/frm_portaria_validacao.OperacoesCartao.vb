' Operations behind the validation screen: clearing the entry fields, refreshing the open and
' lowered card grids, and opening modal forms for product search, validation cancellation, card
' and customer blocking, card generation, dependent linking, the table map and limit changes. Most
' actions end by reloading the grids through CarregaListagemCartoesValidados, or by resetting the
' whole screen through NovaValidacao, so the screen shows what the modal form changed. Shared form
' instances are primed through a field before ShowDialog and read afterwards to pass results back.
' Errors in most operations are caught and passed to an error logger instead of propagating.
Partial Public Class frm_portaria_validacao
    Inherits DevExpress.XtraEditors.XtraForm


    Public Sub NovaValidacao()
        Try

            ' Puts the screen back on the first tab and clears the entry fields, except the DDD
            ' field, which is prefilled from the first customer record's fiscal data.
            TabbedControlGroup1.SelectedTabPageIndex = 0
            txtLimite.txt.Text = ""
            gwTxtCartao.txt.Text = ""
            gwTxtCpf.txt.Text = ""
            gwTxtDdd.txt.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            gwTxtTelefone.txt.Text = ""
            gwTxtNome.txt.Text = ""
            gwTxtEmail.txt.Text = ""
            dtpAniversario.EditValue = ""
            gwTxtCodigo.txt.Text = ""
            gwTxtQuantidade.txt.Text = ""
            lblDescricao.Text = ""
            lblUnd.Text = ""
            lblValorUnitario.Text = ""
            gwTxtMesa.txt.Text = ""
            ' The start of the lowered-card range defaults to the opening's date and time, and the
            ' end to now in dd/MM/yyyy and HH:mm:ss text; BuscarBaixados joins these texts into
            ' its search range.
            tedHora.EditValue = vendasFuncoes.Abertura.DataHoraAbertura
            dateDataBase.EditValue = vendasFuncoes.Abertura.DataHoraAbertura
            tedFinal.EditValue = Date.Now.ToString("HH:mm:ss")
            dtFinal.EditValue = Date.Now.ToString("dd/MM/yyyy")
            ' Combos load before the grids refresh, and the card field takes focus last so the
            ' operator can type the next card straight away.
            CarregarCombos()
            utilitarios.FocaFormulario(Me)
            CarregaListagemCartoesValidados()
            gwTxtCartao.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' When the configuration uses this screen as the registration screen, closing it closes
        ' the whole system after a confirmation that defaults to No; otherwise the form is only
        ' hidden and keeps its state.
        If configuracao.Geral.PortariaAbrirTelaCadastro Then
            If MessageBox.Show("Você deseja realmente fechar o sistema?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                fechamentoSistema = True
                funcoesLocais.FechaSistema()
            End If
        Else
            Me.Hide()
        End If

    End Sub


    Public Sub PesquisaProduto()
        Try
            ' Resetting to 0 before the dialog means a cancelled search leaves 0, so only a
            ' positive code is treated as a pick and copied into the code field.
            form_procura_produtos.codigoSelecionado = 0
            form_procura_produtos.ShowDialog()

            If (form_procura_produtos.codigoSelecionado > 0) Then
                gwTxtCodigo.txt.Text = form_procura_produtos.codigoSelecionado
            End If

            utilitarios.FocaFormulario(Me)
            gwTxtCodigo.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub CarregaListagemCartoesValidados()
        Try
            ' Both grids come from the same query; the third argument selects lowered (True) or
            ' open (False) cards, and both date arguments are left empty here, while
            ' BuscarBaixados fills them from the date pickers.
            grdControlCartoesBaixados.DataSource = vendasFuncoes.PortariaProcuraCliente("", False, True, "", "")
            grdViewCartoesBaixados.BestFitColumns()
            grdControlCartoes.DataSource = vendasFuncoes.PortariaProcuraCliente("", False, False, "", "")
            grdViewCartoes.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub ConsulClienteCriterio()
        Try
            ' A blank criterion, after trimming, falls back to reloading both grids; the status
            ' bar is also closed in the Catch so a failed query does not leave it open.
            If Trim(gwtxtCriterioProcura.txt.Text) <> "" Then
                funcoesLocais.BarraStatus(Me, 1, 2, "Consultando aguarde...")
                grdControlCartoes.DataSource = vendasFuncoes.PortariaProcuraCliente(gwtxtCriterioProcura.txt.Text, False, False, "", "")
                grdViewCartoes.BestFitColumns()
                funcoesLocais.BarraFechar()
            Else
                Me.CarregaListagemCartoesValidados()
            End If
        Catch ex As Exception
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub CancelaValidacao()
        Try
            Dim msgErro As String = ""

            ' Nothing happens on an empty grid; otherwise a selection, access level 225 and a
            ' confirmation that defaults to No are all required before the reason is asked for.
            If grdViewCartoes.RowCount > 0 Then
                Dim linhasSelecionadas As Integer() = grdViewCartoes.GetSelectedRows
                If linhasSelecionadas.Length > 0 Then
                    If funcoesLocais.VerificaNivelAcessoUsuario(225) Then
                        If MessageBox.Show("Você deseja realmente cancelar esta validação?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                            form_motivo_cancelamento.motivo = ""

                            form_motivo_cancelamento.ShowDialog()

                            ' The reason must be non-blank and at least 10 characters once
                            ' trimmed: "  estornado " trims to 9 characters and is rejected. The
                            ' untrimmed text is what gets passed on.
                            If Trim(form_motivo_cancelamento.motivo) = "" Then
                                MessageBox.Show("Necessário informar o motivo do cancelamento, operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                            If form_motivo_cancelamento.motivo.Trim.Length < 10 Then
                                MessageBox.Show("Necessário informar o motivo do cancelamento no minimo de 10 caracteres, operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                            ' The form stays disabled while the cards are processed, so every exit
                            ' path has to turn it back on (the end of the loop and the outer
                            ' Catch do).
                            Me.Enabled = False

                            ' Each card runs in its own Try, so a failure is prepended to msgErro
                            ' and the loop goes on with the rest; the newest message ends up first
                            ' in the summary.
                            For iLinhas As Long = 0 To linhasSelecionadas.Length - 1
                                Try

                                    ' A card already marked "SIM" in the bloqueado column is skipped
                                    ' and listed in the summary; the other selected cards are still
                                    ' processed.
                                    If grdViewCartoes.GetRowCellValue(linhasSelecionadas(iLinhas), "bloqueado").ToString = "SIM" Then
                                        msgErro = "Cartão " & grdViewCartoes.GetRowCellValue(linhasSelecionadas(iLinhas), "numero_cartao").ToString & ": Este cartão já está bloqueado!" & vbCrLf & msgErro
                                        Continue For
                                    End If

                                    vendasFuncoes.PortariaCancelaValidacao(grdViewCartoes.GetRowCellValue(linhasSelecionadas(iLinhas), "numero_cartao").ToString, form_motivo_cancelamento.motivo)

                                Catch ex As Exception
                                    msgErro = ex.Message & vbCrLf & msgErro
                                End Try
                            Next

                            ' The grid is reloaded before the form is re-enabled, and the summary
                            ' is a warning whenever any card was skipped or failed.
                            CarregaListagemCartoesValidados()
                            Me.Enabled = True
                            utilitarios.FocaFormulario(Me)

                            If String.IsNullOrEmpty(msgErro) Then
                                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("Operação concluída com ocorrência!" & vbCrLf & msgErro, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If

                        End If
                    End If
                Else
                    MessageBox.Show("Necessário selecionar o cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            ' An error raised after the form was disabled would otherwise leave it disabled, so
            ' the Catch turns it back on and reloads the grid.
            Me.Enabled = True
            CarregaListagemCartoesValidados()
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub BloquearDesbloquearCartao()
        Try

            ' The card number stays 0 when the grid is empty or no row has focus, and the block
            ' form is still opened with 0.
            Dim numeroCartao As Integer = 0
            Dim dr As DataRow

            If grdViewCartoes.RowCount > 0 Then
                dr = grdViewCartoes.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    ' The cell text is converted implicitly to Integer; a value that does not
                    ' convert throws and ends up in the Catch.
                    numeroCartao = dr("numero_cartao").ToString
                End If
            End If

            ' The access check runs after the row is read, and a refusal is reported with a
            ' message before any form opens.
            If Not funcoesLocais.VerificaNivelAcessoUsuario(229) Then
                MessageBox.Show("Sem nível de acesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The block form is created on first use and reused; its card number is reset to 0
            ' after the dialog so the next call does not inherit it.
            If IsNothing(form_bloquear_cartao) Then form_bloquear_cartao = New frm_bloquear_cartao
            form_bloquear_cartao.numeroCartaoBloqueio = numeroCartao
            form_bloquear_cartao.ShowDialog()
            form_bloquear_cartao.numeroCartaoBloqueio = 0

            Me.CarregaListagemCartoesValidados()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub BloqueiaCliente()
        Try

            ' Same pattern as card blocking: the customer code stays 0 without a focused row, and
            ' access level 227 is required.
            Dim codigoCliente As Integer = 0
            Dim dr As DataRow

            If grdViewCartoes.RowCount > 0 Then
                dr = grdViewCartoes.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    codigoCliente = dr("codigo_cliente").ToString
                End If
            End If

            If Not funcoesLocais.VerificaNivelAcessoUsuario(227) Then
                MessageBox.Show("Sem nível de acesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If IsNothing(form_cliente_bloqueio) Then form_cliente_bloqueio = New frm_clientes_bloqueio
            form_cliente_bloqueio.codigoCliente = codigoCliente
            form_cliente_bloqueio.ShowDialog()

            ' After customer blocking, the whole screen is reset instead of only the grids being
            ' reloaded.
            Me.NovaValidacao()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub GerarCartao()
        Try
            ' Returns at once while the generate button is hidden, so calls from elsewhere follow
            ' the button's visibility.
            If btnGeraCartao.Visible = False Then
                Exit Sub
            End If
            If IsNothing(form_portaria_geracao) Then form_portaria_geracao = New frm_portaria_geracao
            form_portaria_geracao.ShowDialog()
            Me.NovaValidacao()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub VincularDependentes()
        Try
            Dim LinhasSelecionadas As Integer() = grdViewCartoes.GetSelectedRows

            Dim dadosCartao As GwOffice.Models.gw_portaria_cadastro = Nothing

            ' The first selected grid row takes priority; only when nothing is selected is the
            ' typed card used, together with the table field and the current customer code.
            If LinhasSelecionadas.Length > 0 Then
                Dim dr = grdViewCartoes.GetDataRow(LinhasSelecionadas(0))
                If Not IsNothing(dr) Then


                    dadosCartao = New GwOffice.Models.gw_portaria_cadastro
                    dadosCartao.numero_cartao = dr("numero_cartao")
                    dadosCartao.mesa_vinculacao = dr("mesa_vinculacao")
                    dadosCartao.codigo_cliente = dr("codigo_cliente")

                    ' A row with a master card sends the master's number instead of its own, e.g.
                    ' card 15 with cartao_master 3 opens the dialog for card 3.
                    If CInt(dr("cartao_master").ToString) > 0 Then
                        dadosCartao.numero_cartao = dr("cartao_master").ToString

                    End If
                End If
            Else


                ' The typed card is used only when it is numeric and greater than zero.
                If IsNumeric(gwTxtCartao.txt.Text) Then
                    If (Integer.Parse(gwTxtCartao.txt.Text)) > 0 Then
                        dadosCartao = New GwOffice.Models.gw_portaria_cadastro
                        dadosCartao.numero_cartao = gwTxtCartao.txt.Text
                        dadosCartao.mesa_vinculacao = gwTxtMesa.txt.Text
                        dadosCartao.codigo_cliente = vendasFuncoes.cadastro.Cliente.CodigoCliente
                    End If
                End If

            End If

            ' When neither source gave card data, the method returns without opening anything or
            ' showing a message.
            If IsNothing(dadosCartao) Then
                Exit Sub
            End If


            ' A new instance is built each time because the card data goes in through the
            ' constructor.
            form_portaria_vincular_dependente = New frm_portaria_vincular_dependente(dadosCartao)
            form_portaria_vincular_dependente.ShowDialog()


            Me.CarregaListagemCartoesValidados()
            gwTxtCartao.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub


    Public Sub AbrirMapaMesas()
        Try
            ' The map is created once and reused; setorDeChamada is set before each MaximizarMapa
            ' call so the map knows it was opened from this screen.
            If IsNothing(form_mapa_salao) Then
                form_mapa_salao = New frm_mapa_salao
            End If
            form_mapa_salao.setorDeChamada = GwVendas.SetorChamadaMapaSalao.TELA_PORTARIA_VALIDACAO
            form_mapa_salao.MaximizarMapa()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 1, True)
        End Try
    End Sub

    Public Sub AlteralimiteCartao()
        Try
            ' Needs a non-empty grid, access level 221 and exactly one selected row; the first two
            ' fail silently, and only the selection count gets a message.
            If grdViewCartoes.RowCount <= 0 Then Exit Sub
            Dim LinhasSelecionadas As Integer() = grdViewCartoes.GetSelectedRows
            If Not funcoesLocais.VerificaNivelAcessoUsuario(221) Then Exit Sub
            If LinhasSelecionadas.Length = 1 Then
                FormPortariaAlteraLimite = New frm_portaria_altera_limite(grdViewCartoes.GetRowCellValue(LinhasSelecionadas(0), "id").ToString, grdViewCartoes.GetRowCellValue(LinhasSelecionadas(0), "nome_completo").ToString, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura)
                FormPortariaAlteraLimite.ShowDialog()
                ' The form reference is cleared here and in the Catch, so each call builds a new
                ' instance with the selected card's id and name.
                FormPortariaAlteraLimite = Nothing
                CarregaListagemCartoesValidados()
                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Apenas 1 cartão por vez!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            FormPortariaAlteraLimite = Nothing
            utilitarios.GravaErroGeral(ex, 1, True)
        End Try
    End Sub

    Public Sub BuscarBaixados()
        Try
            ' Each bound is the date text, a space and the time text from the pickers; only the
            ' lowered grid is refreshed.
            grdControlCartoesBaixados.DataSource = vendasFuncoes.PortariaProcuraCliente("", False, True, dateDataBase.Text & " " & tedHora.Text, dtFinal.Text & " " & tedFinal.Text)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 1, True)
        End Try
    End Sub


    Public Function ConsultaProduto() As Boolean
        Try
            ' A non-numeric code also clears the code field; a numeric code of zero or less keeps
            ' its text but clears the labels.
            If IsNumeric(gwTxtCodigo.txt.Text) Then
                If (CDec(gwTxtCodigo.txt.Text)) > 0 Then
                    ' The code is set on the shared product record before the lookup, which fills
                    ' DadosGerais when it finds the product.
                    cadastro.Produtos.DadosGerais.CodigoProduto = gwTxtCodigo.txt.Text
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(0, True, True, False, False, "", True) Then
                        lblDescricao.Text = cadastro.Produtos.DadosGerais.DescricaoProduto
                        lblUnd.Text = cadastro.Produtos.DadosGerais.UnidadeVenda
                        ' The price is shown as currency with 2 decimals; the function returns
                        ' True only on this path.
                        lblValorUnitario.Text = utilitarios.FormataMoedaBrasil(CDec(cadastro.Produtos.DadosGerais.PrecoVenda), True, 2)
                        Return True
                    Else
                        lblDescricao.Text = ""
                        lblUnd.Text = ""
                        lblValorUnitario.Text = ""
                        Return False
                    End If
                Else

                    lblDescricao.Text = ""
                    lblUnd.Text = ""
                    lblValorUnitario.Text = ""
                    Return False
                End If

            Else
                gwTxtCodigo.txt.Text = ""
                lblDescricao.Text = ""
                lblUnd.Text = ""
                lblValorUnitario.Text = ""
                Return False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

End Class
