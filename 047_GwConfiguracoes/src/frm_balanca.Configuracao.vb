' Configures the scale (balança) settings of this cash register through the frm_balanca form. The
' constructor builds the category grid and loads licence data. NovoForm fills every combo with its
' fixed options and defaults before CarregaConfiguracao overwrites them with saved values and sets
' the enabled state. GravaConfiguracao validates the fields and writes them through two stores,
' configuracaoDll.Caixa and cls_configuracao.Balanca. When the scale is switched off, it instead
' clears the balanca flag with a parameterised update on gw_config_cx. Every method catches its
' own exceptions and passes them to ErroGeral.GravaErro instead of raising them.
Imports DevExpress.XtraGrid.Views.Grid
Imports GwLicenca

Partial Public Class frm_balanca
    Inherits System.Windows.Forms.Form

    Private _utilitariosDll As New CytaRio.Funcoes
    Private _configuracaoDll As New MireVel.Configuracao.Funcoes

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' The grid columns are created once here, before any data is loaded into
        ' grdControlCategoriaBalanca.
        Me.CriaGridCategoriaBalanca()

        ' GravaConfiguracao reads licenca.Cliente(0) for the store id and register number, so the
        ' licence data must be loaded here before any save.
        licenca = New GwLicenca.Gw.Licenca
        licenca.ObterDadosLicenca()
    End Sub

    Sub CriaGridCategoriaBalanca()
        Try
            ' Adds the numeric "id" column. The long list of positional flags is passed straight
            ' to CriaColunaGridGeral. The second "descricao" column differs only in its field,
            ' caption, format and a few of those flags.
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdViewCategoriaBalanca, grdControlCategoriaBalanca, True, "id", "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdViewCategoriaBalanca, grdControlCategoriaBalanca, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub NovoForm()
        Try
            ' The combos are filled and given defaults first, so the saved values set in
            ' CarregaConfiguracao replace those defaults. In the reverse order, the defaults would
            ' overwrite the loaded settings. An exception in any step skips the steps after it.
            Me.PreencheCombos()
            Me.CarregaConfiguracao()
            Me.CarregaCategoriasBalanca()
            Me.StatusBalancaComanda()
            Me.StatusCampoBalcancaPrecoFixo()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub PreencheCombos()
        Try
            Dim categorias As New DataTable
            Dim x As Long

            If IsNothing(Cadastro) Then
                Cadastro = New GwCadastro.Operacoes
            End If

            ' The store id must be set before CarregaGridGrupoSubgrupo so that the groups are
            ' loaded for this store.
            Cadastro.Produtos.GrupoSubgrupo.IdLoja = LicencaGw.Cliente(0).DadosFiscais.IdLoja

            categorias = Cadastro.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(GwEnum.Enuns.OrdenacaoCadastrosGerais.Id, False)

            cboCategoriasBalanca.Properties.Items.Clear()

            For x = 0 To categorias.Rows.Count - 1
                ' Only the "subgrupo" column of each row becomes a combo item. An empty table
                ' leaves the combo empty.
                cboCategoriasBalanca.Properties.Items.Add(categorias.Rows(x)("subgrupo"))
            Next

            cboBalancaAutomatica.Properties.Items.Clear()

            cboBalancaAutomatica.Properties.Items.Add("BALANCA NORMAL")
            cboBalancaAutomatica.Properties.Items.Add("BALANCA PEDIDOS")

            cboBalancaAutomatica.Text = "BALANCA NORMAL"
            ' Defaults to normal mode with number 0. CarregaConfiguracao replaces both when a
            ' saved configuration exists.
            txtBalancaAutomaticaNumero.Text = 0

            cboBalancaEtiquetaDigitoVerificador.Properties.Items.Clear()

            For digito As Integer = 1 To 9
                cboBalancaEtiquetaDigitoVerificador.Properties.Items.Add(digito)
            Next

            ' Offers digits 1 to 9 and selects "2" unless a saved value replaces it.
            cboBalancaEtiquetaDigitoVerificador.Text = "2"

            cboBalancaModeloEtiqueta.Properties.Items.Clear()

            cboBalancaModeloEtiqueta.Properties.Items.Add("Por Código/Qtd Fração")
            cboBalancaModeloEtiqueta.Properties.Items.Add("Por Código/Valor")

            cboBalancaModeloEtiqueta.Text = "Por Código/Qtd Fração"

            cmbModelo.Properties.Items.Clear()

            cmbModelo.Properties.Items.Add("Filizola")
            cmbModelo.Properties.Items.Add("Toledo")
            cmbModelo.Properties.Items.Add("Toledo2090")
            cmbModelo.Properties.Items.Add("Toledo2180")
            cmbModelo.Properties.Items.Add("Urano")
            cmbModelo.Properties.Items.Add("LucasTec")
            cmbModelo.Properties.Items.Add("Magna")
            cmbModelo.Properties.Items.Add("Digitron")
            cmbModelo.Properties.Items.Add("Magellan")
            cmbModelo.Properties.Items.Add("UranoPOP")
            cmbModelo.Properties.Items.Add("Lider")
            cmbModelo.Properties.Items.Add("Rinnert")
            cmbModelo.Properties.Items.Add("Muller")
            cmbModelo.Properties.Items.Add("Saturno")
            cmbModelo.Properties.Items.Add("AFTS")
            cmbModelo.Properties.Items.Add("Generica")
            cmbModelo.Properties.Items.Add("Libratek")
            cmbModelo.Properties.Items.Add("Micheletti")
            cmbModelo.Properties.Items.Add("Alfa")

            ' Starts with no model selected. GravaConfiguracao refuses to save an enabled scale
            ' while this text is empty.
            cmbModelo.Text = ""

            cmbPortaSerial.Properties.Items.Clear()

            ' Offers serial ports 1 to 10 as integers. The selection is later read and saved as
            ' text.
            For porta As Integer = 1 To 10
                cmbPortaSerial.Properties.Items.Add(porta)
            Next

            cmbVelocidade.Properties.Items.Clear()

            cmbVelocidade.Properties.Items.Add("1200")
            cmbVelocidade.Properties.Items.Add("2400")
            cmbVelocidade.Properties.Items.Add("4800")
            cmbVelocidade.Properties.Items.Add("9600")
            cmbVelocidade.Properties.Items.Add("19200")
            cmbVelocidade.Properties.Items.Add("38400")
            cmbVelocidade.Properties.Items.Add("57600")
            cmbVelocidade.Properties.Items.Add("115200")

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The configuration tab and the automatic-scale group are enabled only while chkBalanca is
    ''' checked. Both are disabled otherwise.
    ''' </summary>
    Sub StatusBalanca()
        Try
            If chkBalanca.Checked = True Then
                abaConfiguracao.Enabled = True
                lycBalancaAutomatica.Enabled = True
            Else
                abaConfiguracao.Enabled = False
                lycBalancaAutomatica.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub CarregaConfiguracao()
        Try
            configuracao = New cls_configuracao

            configuracao.ObtemIdConfigCx()
            configuracao.ObtemIdConfiguracao()

            ' Loads the Caixa values that feed the fixed-price and order-totals fields below.
            configuracaoDll.ObterConfiguracao(0)

            ' When no saved scale configuration is found, the fixed-price fields are left as they
            ' are. The scale is switched off and defaults to port 1 at 2400 baud.
            If configuracao.Balanca.CarregaConfiguracao(configuracao.IdConfigCx, configuracao.IdConfiguracao) = True Then

                chkPrecoFixo.Checked = configuracaoDll.Caixa.BalancaSelecaoProduto
                txtCodigoPrecoFixo.Text = configuracaoDll.Caixa.BalancaCodigoProdutoAVontade
                chkExibirTotaisPedido.Checked = configuracaoDll.Caixa.BalancaExibirTotaisPedido

                chkBalancaExibirPeso.Checked = configuracao.Balanca.BalancaExibirPeso
                chkBalancaExibirUnitario.Checked = configuracao.Balanca.BalancaExibirUnitario
                chkBalancaExibirTotal.Checked = configuracao.Balanca.BalancaExibirTotal

                chkBalancaNumeracaoAutomatica.Checked = configuracao.Balanca.BalancaNumeracaoAutomatica
                chkBalancaImprimirComanda.Checked = configuracao.Balanca.BalancaImprimirComanda

                txtCodigoProdutoBalanca.Text = configuracao.Balanca.BalancaCodigoProduto
                lblDescricaoProdutoBalanca.Text = configuracao.Balanca.BalancaDescricaoProduto

                cboBalancaAutomatica.Text = configuracao.Balanca.BalancaAutomatica
                txtBalancaAutomaticaNumero.Text = configuracao.Balanca.BalancaAutomaticaNumero

                chkBalanca.Checked = configuracao.Balanca.Balanca
                cmbModelo.Text = configuracao.Balanca.Modelo
                cmbPortaSerial.Text = configuracao.Balanca.PortaSerial
                cmbVelocidade.Text = configuracao.Balanca.Velocidade
                cboBalancaModeloEtiqueta.Text = configuracao.Balanca.BalancaModeloEtiqueta
                cboBalancaEtiquetaDigitoVerificador.Text = configuracao.Balanca.BalancaDigitoVerificador
            Else
                chkBalanca.Checked = False
                cmbModelo.Text = ""
                cmbPortaSerial.Text = 1
                cmbVelocidade.Text = 2400
            End If

            configuracao = Nothing

            ' Runs after chkBalanca has been set from the saved value, so the enabled state
            ' matches the loaded configuration.
            Me.StatusBalanca()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub GravaConfiguracao()
        Try
            ' Creates and loads configuracaoDll when it is Nothing, so the Caixa assignments below
            ' have an object to write to.
            If IsNothing(configuracaoDll) Then
                configuracaoDll = New MireVel.Configuracao.Funcoes
                configuracaoDll.ObterConfiguracao(0)
            End If

            If chkBalanca.Checked = True Then

                If cmbModelo.Text = "" Then
                    MsgBox("Informe o Modelo da Balança!", MsgBoxStyle.Critical, "Cydarel")
                    ' A failed check leaves through Exit Sub, so nothing is written and the
                    ' success message is not shown.
                    Exit Sub
                End If

                If Not IsNumeric(txtBalancaAutomaticaNumero.Text) Then
                    txtBalancaAutomaticaNumero.Text = 0
                End If

                ' Non-numeric or negative numbers are stored as 0. For example, "abc" becomes 0 in
                ' the step above, and "-3" becomes 0 here.
                If CInt(txtBalancaAutomaticaNumero.Text) < 0 Then
                    txtBalancaAutomaticaNumero.Text = 0
                End If

                If Not IsNumeric(txtCodigoProdutoBalanca.Text) Then
                    txtCodigoProdutoBalanca.Text = 0
                End If

                If chkPrecoFixo.Checked Then
                    ' With fixed price on, the save is refused until a product description has
                    ' been filled in lblDescricaoPrecoFixo.
                    If (String.IsNullOrEmpty(lblDescricaoPrecoFixo.Text)) Then
                        MessageBox.Show("Necessário selecionar o produto com o preço fixo!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                configuracao = New cls_configuracao

                configuracao.ObtemIdConfigCx()

                configuracaoDll.Caixa.BalancaSelecaoProduto = chkPrecoFixo.Checked
                configuracaoDll.Caixa.BalancaExibirTotaisPedido = chkExibirTotaisPedido.Checked
                ' A non-numeric fixed-price code is saved as 0.
                configuracaoDll.Caixa.BalancaCodigoProdutoAVontade = IIf(IsNumeric(txtCodigoPrecoFixo.Text), txtCodigoPrecoFixo.Text, 0)
                ' Writes the Caixa values for the store and register taken from the first licence
                ' client.
                configuracaoDll.GravaBalanca(licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa)


                configuracao.Balanca.BalancaExibirPeso = chkBalancaExibirPeso.Checked
                configuracao.Balanca.BalancaExibirUnitario = chkBalancaExibirUnitario.Checked
                configuracao.Balanca.BalancaExibirTotal = chkBalancaExibirTotal.Checked

                configuracao.Balanca.BalancaNumeracaoAutomatica = chkBalancaNumeracaoAutomatica.Checked
                configuracao.Balanca.BalancaImprimirComanda = chkBalancaImprimirComanda.Checked

                configuracao.Balanca.BalancaCodigoProduto = txtCodigoProdutoBalanca.Text
                configuracao.Balanca.BalancaDescricaoProduto = lblDescricaoProdutoBalanca.Text

                configuracao.Balanca.BalancaAutomatica = cboBalancaAutomatica.Text
                configuracao.Balanca.BalancaAutomaticaNumero = txtBalancaAutomaticaNumero.Text

                configuracao.Balanca.Balanca = chkBalanca.Checked
                configuracao.Balanca.Modelo = cmbModelo.Text
                configuracao.Balanca.PortaSerial = cmbPortaSerial.Text
                configuracao.Balanca.Velocidade = cmbVelocidade.Text

                ' This write happens before the label model, check digit and order-totals values
                ' below are assigned. Those values can only reach GravaConfiguracaoGeral, which
                ' uses IdConfiguracao instead of IdConfigCx.
                configuracao.Balanca.GravaConfiguracao(configuracao.IdConfigCx)

                configuracao.Balanca.BalancaModeloEtiqueta = cboBalancaModeloEtiqueta.Text
                configuracao.Balanca.BalancaDigitoVerificador = cboBalancaEtiquetaDigitoVerificador.Text

                configuracao.Balanca.ExibirTotaisPedido = chkExibirTotaisPedido.Checked

                configuracao.ObtemIdConfiguracao()

                configuracao.Balanca.GravaConfiguracaoGeral(configuracao.IdConfiguracao)

                configuracao = Nothing

            Else
                ' With the scale disabled, only the order-totals option is saved through Caixa.
                ' The fields validated above are not written.
                configuracaoDll.Caixa.BalancaExibirTotaisPedido = chkExibirTotaisPedido.Checked
                configuracaoDll.GravaBalanca(licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa)
                ' Sets balanca to 0 only on the gw_config_cx row matching this store and register.
                ' The values are passed as @p0 and @p1 parameters rather than concatenated into
                ' the SQL text.
                _utilitariosDll.ExecutaConsulta("update gw_config_cx set balanca=0 where idloja=@p0 and numero_caixa=@p1", {New Global.MySql.Data.MySqlClient.MySqlParameter("@p0", licenca.Cliente(0).DadosFiscais.IdLoja), New Global.MySql.Data.MySqlClient.MySqlParameter("@p1", licenca.Cliente(0).DadosFiscais.NumeroCaixa)}, "", "evrafen")
            End If

            ' Shown after either branch completes. An exception earlier jumps to the Catch, so no
            ' success message appears.
            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

End Class
