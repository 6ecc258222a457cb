' Maintenance actions of the frm_manutencao form, each a parameterless Sub that either runs a
' one-off data migration or opens a separate dialog. Most migrations follow one pattern: confirm
' with No as the default button, remind the user to back up the database, disable the form, call a
' lazily created Vendas or Operacoes object, re-enable the form, then report success or the text
' gathered in that object's Ocorrencia. Dialog routines mostly create their form on first use,
' keep it in a form-level reference and show it modally. The vendas, cadastro, licenca and
' gwGestor objects live at form level and are reused across calls, so a routine sees whatever
' state an earlier one left in them. Every routine catches its exceptions and either logs them
' (funcoesLocais.GravaErros or utilitarios.GravaErroGeral) or shows the message in a box.
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports GwGestorDll
Imports GwLicenca.Gw
Imports GwOffice.Models
Imports CytaRio
Imports TorvaBex
Imports Newtonsoft.Json.Linq

Partial Public Class frm_manutencao
    Inherits DevExpress.XtraEditors.XtraForm

#If DUPLICADO Then ' one copy is built: WithEvents vendas in frm_manutencao.OperacoesGerais.vb
    ''' <summary>
    ''' When this block is compiled out, every routine below works on the single vendas instance
    ''' shared with the rest of the partial class.
    ''' </summary>
    Private Property vendas As Vendas
#End If

#Region " Modulacao NFe Emitidas no  PDV"
    ''' <summary>
    ''' Runs the Vendas migration for issued NFe records. The call returns nothing, so the outcome
    ''' is judged only by whether vendas.Ocorrencia holds text afterwards.
    ''' </summary>
    Sub ModulacaoNfeEmitidas()
        Try
            ' Button2 makes No the default answer, so pressing Enter cancels; with a YesNo box,
            ' any answer other than No means Yes and the routine proceeds.
            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' This reminder is informational only: it has a single OK button, and the migration
            ' starts as soon as it is dismissed.
            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' The migration runs on the UI thread, and disabling the whole form stops other
            ' maintenance actions from being started meanwhile. The catch block re-enables the
            ' form, so a failure does not leave it locked.
            Me.Enabled = False

            'Objeto Vendas
            If IsNothing(vendas) Then vendas = New Vendas()

            vendas.ModulacaoNfeEmitidas()

            Me.Enabled = True

            ' An empty or Nothing Ocorrencia counts as success. Any text is shown below the
            ' warning header as one message.
            If String.IsNullOrEmpty(vendas.Ocorrencia) Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Operação concluída com ocorrências:" & vbNewLine & vendas.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
#End Region

#Region "Modulação Img Produtos"

    ''' <summary>
    ''' Same confirm, disable, run and report flow as the NfeEmitidas routine, but it calls the
    ''' product image migration on the shared Vendas object.
    ''' </summary>
    Sub ModulacaoImgProduto()
        Try
            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Enabled = False

            'Objeto Vendas
            If IsNothing(vendas) Then vendas = New Vendas()

            vendas.ModulacaoImgProdutos()

            Me.Enabled = True

            If String.IsNullOrEmpty(vendas.Ocorrencia) Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Operação concluída com ocorrências:" & vbNewLine & vendas.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If


        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

#End Region

#Region "Modulação clientes"
    ''' <summary>
    ''' Updates client integration data for the store taken from the license. The license data is
    ''' loaded first because the store id comes from the first client entry in licenca.Cliente.
    ''' </summary>
    Sub ModulacaoClientes()
        Try
            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Enabled = False

            If IsNothing(licenca) Then licenca = New Licenca()


            ' The license must be loaded before Cliente(0) is read. If the license holds no client
            ' entry, indexing element 0 throws, the catch re-enables the form and the error is
            ' logged.
            licenca.ObterDadosLicenca()


            'Objeto Vendas
            If IsNothing(vendas) Then vendas = New Vendas()

            'Objeto Cadastro
            If IsNothing(cadastro) Then cadastro = New Operacoes()
            cadastro.IntegracaoVersaoAtual(licenca.Cliente(0).DadosFiscais.IdLoja)

            Me.Enabled = True

            ' The result is read from cadastro.Ocorrencia, not from vendas, because Operacoes did
            ' the work.
            If String.IsNullOrEmpty(cadastro.Ocorrencia) Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Operação concluída com ocorrências:" & vbNewLine & cadastro.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If


        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

#End Region

#Region "Reenviar fechamento emial"

    ''' <summary>
    ''' Opens the closing-resend dialog modally. The instance is created once and the same one is
    ''' shown on later calls, so it keeps whatever state it had when it was last closed.
    ''' </summary>
    Sub ReenviarFechamento()
        Try
            If IsNothing(form_fechamentos) Then
                form_fechamentos = New frm_fechamento_reenvio()
            End If

            form_fechamentos.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try
    End Sub

#End Region

#Region "Modula histórico observação pedido delivery"

    Sub modulaHistoricoObsPedidosDelivery()

        Try

            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' Unlike the earlier routines, this one also shows the wait cursor and the progress
            ' bar item. Both are reset on the success path and in the catch.
            Me.Cursor = Cursors.WaitCursor
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Me.Enabled = False

            'Objeto Vendas
            If IsNothing(vendas) Then vendas = New Vendas()

            vendas.ModulacaoHistoricoObservacaoPedidoDelivery()

            Me.Enabled = True
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Cursor = Cursors.Default

            If String.IsNullOrEmpty(vendas.Ocorrencia) Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Operação concluída com ocorrências:" & vbNewLine & vendas.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If


        Catch ex As Exception
            Me.Enabled = True
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Cursor = Cursors.Default
            funcoesLocais.GravaErros(ex)
        End Try

    End Sub

#End Region

#Region "Recupera Banco de Dados"

    ''' <summary>
    ''' Opens the database copy dialog, but only on the server machine.
    ''' </summary>
    Sub ImportacaoBd()

        Try

            ' On a client machine an error is shown and the routine returns before the dialog is
            ' created.
            If Not utilitarios.IsServer Then
                MessageBox.Show("Somente no servidor!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            If IsNothing(formCopiaBd) Then
                formCopiaBd = New frm_copia_bd()
            End If

            formCopiaBd.ShowDialog()


        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try

    End Sub

#End Region

#Region "Modulo recebimentos Movimentacao"

    ''' <summary>
    ''' Runs the receipt-movement migration and then the RepiqueUpdate step on the same Vendas
    ''' object.
    ''' </summary>
    Sub ModulaRecebimentoMov()

        Try

            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Cursor = Cursors.WaitCursor
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Me.Enabled = False

            'Objeto Vendas
            If IsNothing(vendas) Then vendas = New Vendas()

            ' The two calls run in this order with no check between them, so RepiqueUpdate still
            ' runs if the first call recorded occurrences. Only an exception stops it, and the
            ' Ocorrencia shown below covers both calls.
            vendas.RecebimentoMovModulacao()
            vendas.RepiqueUpdate()

            Me.Enabled = True
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Cursor = Cursors.Default

            If String.IsNullOrEmpty(vendas.Ocorrencia) Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Operação concluída com ocorrências:" & vbNewLine & vendas.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            Me.Enabled = True
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Cursor = Cursors.Default
            funcoesLocais.GravaErros(ex)


        End Try

    End Sub

#End Region

#Region "Modulação revenda"

    ''' <summary>
    ''' Runs the revenda migration on cadastro.Cliente for the store id held by the license.
    ''' </summary>
    Sub ModulaRevenda()

        Try

            ' cadastro is created before the prompt, so it exists even if the user then cancels.
            If IsNothing(cadastro) Then cadastro = New Operacoes()

            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)


            Me.Cursor = Cursors.WaitCursor
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Me.Enabled = False

            ' licenca is neither created nor loaded here, so it must already hold license data,
            ' for example from ModulacaoClientes. Otherwise the property chain throws and the
            ' catch logs the error.
            cadastro.Cliente.ModulacaoRevenda(licenca.Cliente(0).DadosFiscais.IdLoja)

            Me.Enabled = True
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Cursor = Cursors.Default

            ' Success is reported as soon as the call returns. This routine reads no Ocorrencia.
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Me.Enabled = True
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Cursor = Cursors.Default
            funcoesLocais.GravaErros(ex)


        End Try

    End Sub

#End Region

#Region "Ajuste data aniversario"

    ''' <summary>
    ''' Same confirm, disable and run flow as ModulaRevenda, but it calls the birthday date
    ''' adjustment on cadastro.Cliente, which needs no store id.
    ''' </summary>
    Sub AjusteAniversario()

        Try


            If IsNothing(cadastro) Then cadastro = New Operacoes()

            If MessageBox.Show("Você deseja realmente realizar este ajuste?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)


            Me.Cursor = Cursors.WaitCursor
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Me.Enabled = False

            cadastro.Cliente.AjusteDataAniversario()

            Me.Enabled = True
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Cursor = Cursors.Default

            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Me.Enabled = True
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Cursor = Cursors.Default
            funcoesLocais.GravaErros(ex)


        End Try


    End Sub

#End Region

#Region "Atualiza id revenda nas licencas de clientes no Provedor e no Gestor Belnonex"

    ''' <summary>
    ''' Handles each local client flagged as revenda. It asks gwGestor for the clients linked to
    ''' that revenda, looks up each one locally by code, fetches that client's license data from the
    ''' provider, points its licenses and clients at the revenda id and writes them back. Only
    ''' gwGestor is created here, so cadastro and licenca must already be set up.
    ''' </summary>
    Sub AtualizarIdRevendaClientesLicencaProvedor()
        Try

            If IsNothing(gwGestor) Then
                gwGestor = New AppEvraFen.Funcoes()
            End If

            Dim revendas As List(Of gw_clientes)

            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            Dim clientes = cadastro.Cliente.ObterClientesModel(OpcaoPesquisaCliente.Todos)

            ' Only clients whose revenda field equals 1 are processed. If there are none, the
            ' loops are skipped and success is still reported.
            revendas = clientes.Where(Function(c) c.revenda = 1).ToList()

            If revendas.Count > 0 Then
                pgbProgresso.Minimum = 0

                barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.Enabled = False

                For Each revenda As gw_clientes In revendas

                    'List of revendas-clientes
                    Dim revendasClientes = utilitarios.ConvertDataTableToListObject(Of gw_sistema_manutencao)(gwGestor.GetListgemClientesVinculados(revenda.id, True))


                    If revendasClientes.Count > 0 Then

                        ' Maximum is reset for each revenda to the number of its linked clients.
                        ' For example, a revenda with 3 linked clients gets Maximum 3.
                        pgbProgresso.Maximum = revendasClientes.Count

                        For Each revCliente As gw_sistema_manutencao In revendasClientes

                            'Obtem dados de acesso do cliente
                            cadastro.Cliente.CodigoCliente = revCliente.codigo_cliente
                            ' CodigoCliente is set on the shared object and then searched by
                            ' CODIGO. FirstOrDefault returns Nothing when no local client matches,
                            ' and that linked client is skipped without any message.
                            Dim cliente = cadastro.Cliente.ObterClientesModel(OpcaoPesquisaCliente.CODIGO).FirstOrDefault()

                            If Not IsNothing(cliente) Then

                                barEditProgresso.Caption = "Atualizando Licenças do Cliente " & revCliente.codigo_cliente & " da Revenda " & revenda.nome

                                ' The position within this revenda's list is shown as progress.
                                ' With 3 linked clients, the values go 0, 1, 2 against the Maximum
                                ' of 3.
                                barEditProgresso.EditValue = revendasClientes.IndexOf(revCliente)
                                barEditProgresso.Refresh()

                                'Obtem listas de clientes e licencas
                                Dim revendaLicencasGestor = gwGestor.ObterDadosGestroLicencaNoProvedor(cliente.codigo_cliente)

                                ' Both the license list and the client list must be non-empty. If
                                ' either is empty, nothing is written for this client.
                                If revendaLicencasGestor.Licencas.Count > 0 And revendaLicencasGestor.Clientes.Count > 0 Then

                                    'Ajusta dados
                                    revendaLicencasGestor.Licencas.ForEach(Sub(l)
                                                                               l.id_revenda = revenda.id
                                                                               l.id_controle = 0
                                                                               l.id_cliente_web = 0

                                                                           End Sub)

                                    revendaLicencasGestor.Clientes.ForEach(Sub(c)
                                                                               c.id_revenda = revenda.id
                                                                           End Sub)

                                    barEditProgresso.Caption = "Atualizando Dados Provedor..."

                                    ' The operator code and name are set on the shared gwGestor
                                    ' before each save, so the provider write carries this fixed
                                    ' identity.
                                    gwGestor.CodigoOperador = 9999
                                    gwGestor.NomeOperador = "USUARIO MASTER"
                                    gwGestor.GravaDadosManutencaoProvedor(revendaLicencasGestor, True)

                                    ' After a save, the bar value is set to 100 whatever the
                                    ' Maximum is. The next client's index overwrites it.
                                    barEditProgresso.EditValue = 100
                                    barEditProgresso.Refresh()

                                End If
                            End If
                        Next

                    End If

                Next
            End If

            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Enabled = True
            ' Unlike most routines here, the error is shown to the user rather than logged. The
            ' progress item is hidden and the form re-enabled whether or not the loop had started.
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region "Exportação de dados para BI"

    Sub ExportacaoBi()

        Try

            ' A new export form is created on every call and the reference is cleared after it
            ' closes, so each run starts from a fresh dialog, unlike the reused dialogs elsewhere
            ' in this class.
            form_bi_exportacao = New bi_exportacao()

            form_bi_exportacao.ShowDialog()

            form_bi_exportacao = Nothing

        Catch ex As Exception
            form_bi_exportacao = Nothing
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Apagar dados registro antigos"

    ''' <summary>
    ''' Opens the dialog for deleting old-version records, creating it on first use and reusing it
    ''' afterwards.
    ''' </summary>
    Sub ApagarRegistroVersaoAntiga()
        Try

            If IsNothing(frm_deletar_registro_antigos) Then
                frm_deletar_registro_antigos = New frm_deletar_registro_antigos
            End If

            frm_deletar_registro_antigos.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try

    End Sub

#End Region

#Region "Reimportar produtos de licença provedor"

    ''' <summary>
    ''' Opens the dialog for re-importing products from the provider license, with the same
    ''' create-once, show-modally pattern.
    ''' </summary>
    Sub ImportaProdutosProvedor()

        Try

            If IsNothing(frm_importarProdutoLicenca) Then
                frm_importarProdutoLicenca = New frm_importarProdutoLicenca
            End If

            frm_importarProdutoLicenca.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try

    End Sub

#End Region

#Region "Reparar extended"

    ''' <summary>
    ''' Opens the extended repair dialog, using the same lazily created instance on every call.
    ''' </summary>
    Sub RepararExtended()

        Try

            If IsNothing(frm_reparador_extended) Then
                frm_reparador_extended = New frm_reparador_extended
            End If

            frm_reparador_extended.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try

    End Sub

#End Region

#Region "Deletar Fehcamento"

    ''' <summary>
    ''' Opens the closing-deletion dialog, keeping one instance for the life of this form.
    ''' </summary>
    Sub DeletarFechamento()

        Try

            If IsNothing(frm_deletar_fechamento) Then
                frm_deletar_fechamento = New frm_deletar_fechamento
            End If

            frm_deletar_fechamento.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try

    End Sub

#End Region

#Region "Deletar Lojas Menor 9"

    ''' <summary>
    ''' Opens the store-deletion dialog, using the same lazily created instance on every call.
    ''' </summary>
    Sub DeletarLoja()

        Try

            If IsNothing(frm_deletar_lojas) Then
                frm_deletar_lojas = New frm_deletar_lojas
            End If

            frm_deletar_lojas.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try

    End Sub

#End Region

#Region "COPIA PRODUTOS PARA LOJA LOCAL"

    ''' <summary>
    ''' Opens the dialog that copies products to the local store, reusing it across calls.
    ''' </summary>
    Sub CopiaProdutos()

        Try

            If IsNothing(frm_copia_produtos) Then
                frm_copia_produtos = New frm_copia_produtos
            End If

            frm_copia_produtos.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Opens the dialog for changing the delivery fee, using the same create-once, show-modally
    ''' pattern.
    ''' </summary>
    Sub TaxaDelivery()
        Try

            If IsNothing(frm_alterar_taxa_delivery) Then
                frm_alterar_taxa_delivery = New frm_alterar_taxa_delivery
            End If

            frm_alterar_taxa_delivery.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the NFe selection dialog, keeping one instance for the life of this form.
    ''' </summary>
    Sub RecuperarNfe()
        Try

            If IsNothing(frm_Selecao_Nfe) Then
                frm_Selecao_Nfe = New frm_Selecao_Nfe
            End If

            frm_Selecao_Nfe.ShowDialog()

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)

        End Try
    End Sub

#Region "TRANFERECIA SALDO"
    ''' <summary>
    ''' Runs the transfer migration on the shared Vendas object. Unlike the other migrations, it
    ''' shows no backup reminder and reads no Ocorrencia, so any completed call is reported as
    ''' success.
    ''' </summary>
    Sub ModularTranferencia()

        Try

            If MessageBox.Show("Você confirma a modulação das transferências?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            Me.Enabled = False

            ' Objeto - Vendas
            If IsNothing(vendas) Then vendas = New Vendas()

            vendas.ModulaTransferecia()

            Me.Enabled = True

            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            Me.Enabled = True
            ' Errors are logged under the VENDAS module through utilitarios instead of
            ' funcoesLocais.
            utilitarios.GravaErroGeral(ex, ModuloSistema.VENDAS, True)
        End Try
    End Sub
#End Region

#Region "Recupara sats pdv"

    ''' <summary>
    ''' Opens the SAT recovery dialog, creating it on first use. The form is never disabled here, so
    ''' setting Enabled in the catch only confirms its state before the error is logged under
    ''' VENDAS.
    ''' </summary>
    Sub RecupararSat()

        Try

            If IsNothing(frm_recuperar_sat) Then
                frm_recuperar_sat = New frm_recuperar_sat
            End If

            frm_recuperar_sat.ShowDialog()

        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, ModuloSistema.VENDAS, True)
        End Try

    End Sub

#End Region

End Class
