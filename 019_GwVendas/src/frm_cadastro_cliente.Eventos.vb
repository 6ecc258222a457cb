' Handles the customer registration form's events and the delivery-address logic behind them:
' keyboard shortcuts and Enter navigation, field checks before saving, and filling coordinates,
' distance and travel time from map lookups. Geocode and route results arrive in RetornoGoogleMaps
' and OnRouteCalculated. Each writes the coordinate, distance and time labels, re-enables the form
' and calls ValidaAreaAtendimento. Those labels are the state the other methods read:
' ObtemTaxaPorKilometragem parses lblDistancia to look up a fee by distance band in the database,
' and VerificaPontoDentroDoPoligano hit-tests lblLatitude/lblLongitude against polygons drawn on
' mcMapa. Pressing Enter moves focus through the fields and ends in InicioValidacoesCadastro.
Imports TorvaBex
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraMap
Imports GwCadastro
Imports MireVel
Imports GwLicenca
Imports GwUtil
Imports CytaRio
Imports GwContoles
Imports GwFormControles
Imports GwFiscal
Imports GwDllImpressor
Imports GwEnum

Partial Class frm_cadastro_cliente
    Inherits XtraForm

    '<summary>
    'Obtem a distancia do endereço informado para empresa, consulta no banco de dados o valor da taxa cadastrada no sistema de acordo com a kilometragem
    '</summary>
    '<returns></returns>
    Public Function ObtemTaxaPorKilometragem() As Boolean
        ' The fee comes from the distance text in lblDistancia, which is reduced to a number,
        ' converted to kilometres and matched against the store's distance bands.
        Try
            Dim dt As New DataTable
            Dim memkm As Decimal = 0
            Dim distancia As String = ""
            ' When jaValidouEndereco is set, the method returns False straight away and leaves
            ' txtTaxa untouched.
            If jaValidouEndereco Then Return False
            If lblDistancia.Text = "" Then
                MessageBox.Show("Não foi possível obter a distância deste cliente, necessário informar a taxa manualmente!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTaxa.Text = ""
                Return False
            End If
            ' Keeps only digits, commas and periods from the label, so "12,5 km" becomes "12,5"
            ' and "850 m" becomes "850".
            For contaLetra As Integer = 0 To lblDistancia.Text.Length - 1
                If IsNumeric(Mid(lblDistancia.Text, contaLetra + 1, 1)) Or Mid(lblDistancia.Text, contaLetra + 1, 1) = "," Or Mid(lblDistancia.Text, contaLetra + 1, 1) = "." Then
                    distancia &= Mid(lblDistancia.Text, contaLetra + 1, 1)
                End If
            Next
            ' Covers a label that holds no usable number, for example one with no digits at all;
            ' the fee field is cleared so the user has to type it.
            If Not IsNumeric(distancia) Then
                MessageBox.Show("Não foi possível obter a distância deste cliente, necessário informar a taxa manualmente!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTaxa.Text = ""
                Return False
            End If
            ' Periods become commas before the implicit String-to-Decimal conversion, which
            ' follows the current culture; under a comma-decimal culture "12.5" is read as 12.5.
            memkm = distancia.Replace(".", ",")
            ' A distance given in metres (e.g. "850 m") is converted to kilometres.
            If Trim(lblDistancia.Text).ToLower.EndsWith("m") AndAlso Not Trim(lblDistancia.Text).ToLower.EndsWith("km") Then memkm = memkm / 1000
            ' Picks the first non-deleted band for this store whose km_final is at or above the
            ' distance, ordered by id rather than by km_final. For example, with bands of id 1 up
            ' to 5 km and id 2 up to 10 km, a 7.2 km distance matches only id 2, while 3 km
            ' matches both and takes id 1.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_delivery_km " _
                                                          & "where excluido=0 " _
                                                          & "And idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " _
                                                          & "and km_final>='" & utilitarios.FormataMoedaMysql(memkm, 2, True) & "' order by id asc limit 0,1", TipoConexaoBancoDados.Padrao, "", "evrafen")
            If dt.Rows.Count > 0 Then
                ' The band's value is shown in Brazilian currency format with two decimals.
                txtTaxa.Text = utilitarios.FormataMoedaBrasil(dt.Rows(0)("valor"), True, 2)
            Else
                ' No row means the distance lies beyond every configured band for this store, so
                ' the fee must be entered by hand.
                Dim formatado = utilitarios.FormataMoedaMysql(memkm, 2, True)
                MessageBox.Show("Distância deste cliente não esta configurada no sistema, necessário informar a taxa manualmente!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTaxa.Text = ""
            End If
            ' True means a lookup was run, even when no band matched and txtTaxa was cleared.
            Return True
        Catch ex As Exception
            ' After a logged exception the function ends without a Return, so it yields the
            ' Boolean default, False.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function
    '<summary>
    'Verifica se ponto é contido dentro do polígono criado dinamicamente no mapa
    '</summary>
    '<returns></returns>
    Public Function VerificaPontoDentroDoPoligano() As Boolean
        ' Geographic coordinates are turned into a pixel on mcMapa and hit-tested, so the answer
        ' depends on the polygons currently drawn on the map.
        Try
            If lblLatitude.Text = "" Then
                MessageBox.Show("Posição de Latitude não informada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If lblLongitude.Text = "" Then
                MessageBox.Show("Posição de Longitude não informada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' The label strings are converted to numbers under the current culture;
            ' RetornoGoogleMaps stores them with commas as the decimal separator.
            Dim geo As DevExpress.Map.CoordPoint = New DevExpress.XtraMap.GeoPoint(lblLatitude.Text, lblLongitude.Text)
            Dim mapaPoint As DevExpress.XtraMap.MapPoint = mcMapa.CoordPointToScreenPoint(geo)
            Dim hitInfo As MapHitInfo = mcMapa.CalcHitInfo(mapaPoint)
            ' InMapPath is set when the pixel falls on a MapPath, meaning one of the drawn
            ' service-area polygons.
            If hitInfo.InMapPath Then
                ' Only the Radio option sets a fee here. The other options have empty branches,
                ' which leave txtTaxa as it was but still return True.
                Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                    Case Is = DeliveryOpcaoTaxaConfig.Kilometragem
                    Case Is = DeliveryOpcaoTaxaConfig.Bairro
                    Case Is = DeliveryOpcaoTaxaConfig.Nenhum
                    Case Is = DeliveryOpcaoTaxaConfig.PlanilhaAtendimento
                    Case Is = DeliveryOpcaoTaxaConfig.Radio
                        ' The polygon's tooltip holds its price. For example, "R$ 7,50" loses "R$"
                        ' to become " 7,50", which is then reformatted as currency.
                        txtTaxa.Text = utilitarios.FormataMoedaBrasil(Replace(hitInfo.MapPath.ToolTipPattern, "R$", ""), True, 2)
                End Select
                Return True
            End If
            Return False
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function
    '<summary>
    'Realiza o retorno do google maps para preencher dados nos campos, lat, long, distancia, tempo...
    '</summary>
    '<returns></returns>
    Public Function RetornoGoogleMaps(requisicao As GwEnum.Requisicoes.Mapa) As Boolean
        Try
            ' The progress bar is closed first, because this method runs as the end of an address
            ' lookup.
            funcoesLocais.BarraFechar()
            ' Periods are replaced with commas so that the labels are in the comma-decimal form
            ' that VerificaPontoDentroDoPoligano converts.
            lblLatitude.Text = Replace(requisicao.latitude, ".", ",")
            lblLongitude.Text = Replace(requisicao.longitude, ".", ",")
            lblDistancia.Text = requisicao.distanciaTexto
            ' The order of these replacements matters. "mins" is removed before "min", so "25
            ' mins" becomes "25" and not "25 s", and "km" is removed before "m" so that no stray
            ' "k" is left.
            requisicao.distanciaTempoTexto = Trim(Replace(requisicao.distanciaTempoTexto, "mins", ""))
            requisicao.distanciaTempoTexto = Trim(Replace(requisicao.distanciaTempoTexto, "min", ""))
            requisicao.distanciaTempoTexto = Trim(Replace(requisicao.distanciaTempoTexto, "km", ""))
            requisicao.distanciaTempoTexto = Trim(Replace(requisicao.distanciaTempoTexto, "m", ""))
            ' lblTempo and lblTempoComTransito both receive the same stripped time value.
            lblTempo.Text = Trim(Replace(requisicao.distanciaTempoTexto, "min", ""))
            lblTempoComTransito.Text = requisicao.distanciaTempoTexto
            ' The first call marks the company position. The second drops a pin at the customer's
            ' coordinates, labelled with the name typed in txtNome.
            MarcarEnderecoEmpresa(True, "", "", "")
            MarcarEnderecoEmpresa(False, Replace(requisicao.latitude, ".", ","), Replace(requisicao.longitude, ".", ","), txtNome.Text)
            ' The lookup fills the CEP only when it is blank, so a CEP typed by the user is never
            ' overwritten; ConsultaCep then completes the address from it.
            If txtCep.Text = "" Then
                txtCep.Text = requisicao.cep
                ConsultaCep()
            End If
            ' Re-enables the form, which keeps ignoring shortcuts in its KeyDown handler until
            ' this point, and then checks the service area with the new coordinates.
            Enabled = True
            utilitarios.FocaFormulario(Me)
            ValidaAreaAtendimento()
            Return True
        Catch ex As Exception
            ' On exception the error is logged and the function returns the default False.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Function
    '<summary>
    'Realiza validações dos campos antes de gravar
    '</summary>
    '<returns></returns>
    Public Function ValidaCampos() As Boolean
        ' Checks run in a fixed order. The first one that fails shows a message, focuses the field
        ' and returns False, so only one problem is reported per attempt.
        Try
            If Trim(txtNome.Text) = "" Then
                MessageBox.Show("Necessário informar o nome do cliente!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNome.Focus()
                Return False
            End If
            ' A non-numeric CPF/CNPJ is cleared silently rather than rejected; only an all-digit
            ' value goes through document validation.
            If IsNumeric(txtCpf.Text) Then
                If Not utilitarios.ValidacaoCPFCNPJ(txtCpf.Text) Then
                    MessageBox.Show("Cpf/Cnpj inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCpf.Focus()
                    Return False
                End If
            Else
                txtCpf.Text = ""
            End If
            If txtEmail.Text <> "" Then
                If Not utilitarios.ValidaEmail(txtEmail.Text) Then
                    MessageBox.Show("Email inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtEmail.Focus()
                    Return False
                End If
            End If
            ' Pressing Delete in dtpAniversario sets EditValue to "", which skips this date check.
            If dtpAniversario.EditValue.ToString <> "" Then
                If Not IsDate(dtpAniversario.EditValue) Then
                    MessageBox.Show("Data inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dtpAniversario.Focus()
                    Return False
                End If
            End If
            ' A non-numeric or empty CEP passes; only a numeric CEP must have exactly 8 digits,
            ' for example "01310100".
            If IsNumeric(txtCep.Text) Then
                If Not Len(txtCep.Text) = 8 Then
                    MessageBox.Show("Cep inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCep.Focus()
                    Return False
                End If
            End If
            If Trim(txtEndereco.Text) = "" Then
                MessageBox.Show("Endereço inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtEndereco.Focus()
                Return False
            End If
            If Trim(txtNumero.Text) = "" Then
                MessageBox.Show("Numero inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumero.Focus()
                Return False
            End If
            If Trim(txtBairro.Text) = "" Then
                MessageBox.Show("Bairro inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBairro.Focus()
                Return False
            End If
            ' A blank city is filled with the city from the licence record instead of blocking the
            ' save.
            If Trim(txtCidade.Text) = "" Then
                txtCidade.Text = licenca.Cliente.Item(0).Endereco.Cidade
            End If
            ' A numeric fee is required only when service-area control is switched off. Here no
            ' message is shown: the fee field is enabled and focused instead.
            If configuracao.Geral.DeliveryNaoControlaAreaAtendimento Then
                If Not IsNumeric(txtTaxa.Text) Then
                    txtTaxa.Enabled = True
                    txtTaxa.Focus()
                    Return False
                End If
            End If
            If chkFidelidadeAtivo.Checked Then
                If txtCpf.Text = "" Then
                    If Not utilitarios.ValidacaoCPFCNPJ(txtCpf.Text) Then
                        MessageBox.Show("Fidelidade ativo, Cpf/Cnpj inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtCpf.Focus()
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            ' After a logged exception the function returns the default False, so the save does
            ' not go ahead.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function
    Private Sub frm_cadastro_cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    '<summary>
    'Evento pós lançado do formulario (Executado apenas uma vez na tela que é acessada)
    '</summary>
    '<param name="sender"></param>
    '<param name="e"></param>
    Private Sub frm_cadastro_cliente_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Checking Visible keeps the setup from running when the form is shown hidden; the map is
        ' loaded later by a timer, after the form is on screen.
        If Visible Then
            NovoFormLoad()
            tmrCarregaMapa.Enabled = True
        End If
    End Sub
    '<summary>
    'Evento de captura de teclas pressionadas, trata ações como: fechar na tecla ESC, F3 acao de novo
    '</summary>
    '<param name="sender"></param>
    '<param name="e"></param>
    Private Sub frm_cadastro_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while the form is disabled, for example during a map lookup until
        ' a callback sets Enabled back to True.
        If Not Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then NovoCadastro()
        If e.KeyCode = Keys.F5 Then ProcuraCliente()
        If e.KeyCode = Keys.F9 Then InicioValidacoesCadastro()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
    '<summary>
    'Demarca o endereço da empresa no mapa com uma cor azulada
    '</summary>
    '<param name="sender"></param>
    '<param name="e"></param>
    Private Sub mcMapa_DrawMapItem(sender As Object, e As DevExpress.XtraMap.DrawMapItemEventArgs) Handles mcMapa.DrawMapItem
        Try
            ' TypeName returns the runtime class name of the item, so only MapPath items (the
            ' service-area polygons) are restyled, and every other item keeps its default look.
            Dim tipoitem = TypeName(e.Item)
            Select Case tipoitem
                Case "MapPath"
                    ' An alpha of 128 makes the fill half-transparent, so the streets under the
                    ' polygon stay visible; the polygon gets a blue border 2 pixels wide.
                    e.Item.Fill = Color.FromArgb(128, 112, 119, 147)
                    e.Item.Stroke = Color.Blue
                    e.Item.StrokeWidth = "2"
                Case Else
            End Select
        Catch ex As Exception
        End Try
    End Sub
    '<summary>
    'Evento carregado apos o mapa ser totalmente carregado
    '</summary>
    '<param name="sender"></param>
    '<param name="e"></param>
    Private Sub Layer_DataLoaded(sender As Object, e As DataLoadedEventArgs)
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the CPF and CEP fields, so both accept digits only. This is why ValidaCampos can
    ''' expect them to be numeric.
    ''' </summary>
    Private Sub txtCpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCpf.KeyPress, txtCep.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub txtTaxa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTaxa.KeyPress
        ' Each typed character is checked against the current text, so the fee field only builds
        ' up a valid money value.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtTaxa.Text)
    End Sub

    Private Sub txtCep_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCep.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' In the CEP field, Enter runs the CEP lookup instead of moving to the next field.
            ConsultaCep()
        End If
    End Sub

    Private Sub txtCep_EditValueChanged(sender As Object, e As EventArgs) Handles txtCep.EditValueChanged
        ' The address fields are cleared whenever the CEP is not exactly 8 digits. As a result,
        ' deleting one digit, or typing before all 8 are in, wipes the address.
        If Not IsNumeric(txtCep.Text) Then LimpaCamposEndereco()
        If IsNumeric(txtCep.Text) Then
            If Not Len(txtCep.Text) = 8 Then
                LimpaCamposEndereco()
            End If
        End If
    End Sub

    Private Sub txtComplemento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtComplemento.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A disabled Bairro field means the rest of the address needs no input, so Enter goes
            ' straight to the save flow.
            If txtBairro.Enabled = False Then
                InicioValidacoesCadastro()
            Else
                txtBairro.Focus()
            End If
        End If
    End Sub
    '<summary>
    'Evento lançado quando o meshflex completado a consulta retornando a rota para requisição solicitada
    '</summary>
    '<param name="sender"></param>
    '<param name="e"></param>
    Private Sub OnRouteCalculated(sender As Object, e As BingRouteCalculatedEventArgs)
        ' A missing result or missing route list ends the same way as success (progress bar
        ' closed, form re-enabled and focused, area validated), so the form is never left
        ' disabled.
        Try
            If IsNothing(e.CalculationResult) Then
                funcoesLocais.BarraFechar()
                Enabled = True
                utilitarios.FocaFormulario(Me)
                ValidaAreaAtendimento()
                Return
            End If
            If IsNothing(e.CalculationResult.RouteResults) Then
                funcoesLocais.BarraFechar()
                Enabled = True
                utilitarios.FocaFormulario(Me)
                ValidaAreaAtendimento()
                Return
            End If
            ' Only the first route is used. An empty list leaves the labels and the map zoom
            ' unchanged.
            If e.CalculationResult.RouteResults.Count > 0 Then
                ' The route's bounding box is split into its north-west and south-east corners,
                ' which are used to zoom the map to the whole route.
                Dim box As SearchBoundingBox = e.CalculationResult.RouteResults(0).BoundingBox
                Dim northWest As New GeoPoint() With {
                .Latitude = box.NorthLatitude,
                .Longitude = box.WestLongitude
            }
                Dim southEast As New GeoPoint() With {
                .Latitude = box.SouthLatitude,
                .Longitude = box.EastLongitude
            }
                ' The customer coordinates are taken from the end point of the first leg, which is
                ' the route's destination.
                lblLatitude.Text = e.CalculationResult.RouteResults(0).Legs(0).EndPoint.Latitude
                lblLongitude.Text = e.CalculationResult.RouteResults(0).Legs(0).EndPoint.Longitude
                ' The " km" suffix lets ObtemTaxaPorKilometragem treat the number as kilometres
                ' without dividing it by 1000.
                lblDistancia.Text = CStr(e.CalculationResult.RouteResults(0).Distance) & " km"
                ' Hours and minutes are left-padded to two digits, so a 1 h 5 min trip shows as
                ' "01:05 min".
                lblTempo.Text = utilitarios.PreencheValorComCaracter(e.CalculationResult.RouteResults(0).Time.Hours, "0", 2, PosicaoConteudo.Esquerda) & ":" _
                        & utilitarios.PreencheValorComCaracter(e.CalculationResult.RouteResults(0).Time.Minutes, "0", 2, PosicaoConteudo.Esquerda) & " min"
                lblTempoComTransito.Text = utilitarios.PreencheValorComCaracter(e.CalculationResult.RouteResults(0).TrafficTime.Hours, "0", 2, PosicaoConteudo.Esquerda) & ":" _
                        & utilitarios.PreencheValorComCaracter(e.CalculationResult.RouteResults(0).TrafficTime.Minutes, "0", 2, PosicaoConteudo.Esquerda) & " min"
                ' Zooms so that both corners fit, with a margin factor of 0.4 around the route.
                mcMapa.ZoomToRegion(northWest, southEast, 0.4)
            End If
            funcoesLocais.BarraFechar()
            Enabled = True
            utilitarios.FocaFormulario(Me)
            ValidaAreaAtendimento()
        Catch ex As Exception
            ' The error path re-enables the form and closes the progress bar before logging, but
            ' it does not run ValidaAreaAtendimento.
            Enabled = True
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub dtpAniversario_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpAniversario.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Clearing to "" lets ValidaCampos treat the birthday as not given.
            dtpAniversario.EditValue = ""
        End If
        If e.KeyCode = Keys.Enter Then txtCep.Focus()
    End Sub

    Private Sub tmrConexaoWeb_Tick(sender As Object, e As EventArgs) Handles tmrConexaoWeb.Tick
        ' On each timer tick the web connection is checked again.
        VerificaConexaoWeb()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub txtNome_GotFocus(sender As Object, e As EventArgs) Handles txtNome.GotFocus
        ' Each field sits on a panel whose background is swapped on focus and on losing focus, to
        ' highlight the active field; the same pair of handlers repeats for every field below.
        pcNome.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtNome_LostFocus(sender As Object, e As EventArgs) Handles txtNome.LostFocus
        pcNome.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtCpf_GotFocus(sender As Object, e As EventArgs) Handles txtCpf.GotFocus
        pcCpf.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtCpf_LostFocus(sender As Object, e As EventArgs) Handles txtCpf.LostFocus
        pcCpf.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtEmail_GotFocus(sender As Object, e As EventArgs) Handles txtEmail.GotFocus
        pcEmail.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtEmail_LostFocus(sender As Object, e As EventArgs) Handles txtEmail.LostFocus
        pcEmail.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub dtpAniversario_GotFocus(sender As Object, e As EventArgs) Handles dtpAniversario.GotFocus
        pcDataAniversario.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub dtpAniversario_LostFocus(sender As Object, e As EventArgs) Handles dtpAniversario.LostFocus
        pcDataAniversario.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtCep_GotFocus(sender As Object, e As EventArgs) Handles txtCep.GotFocus
        pcCep.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtCep_LostFocus(sender As Object, e As EventArgs) Handles txtCep.LostFocus
        pcCep.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtEndereco_GotFocus(sender As Object, e As EventArgs) Handles txtEndereco.GotFocus
        pcEndereco.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtEndereco_LostFocus(sender As Object, e As EventArgs) Handles txtEndereco.LostFocus
        pcEndereco.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtNumero_GotFocus(sender As Object, e As EventArgs) Handles txtNumero.GotFocus
        pcNumero.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtNumero_LostFocus(sender As Object, e As EventArgs) Handles txtNumero.LostFocus
        pcNumero.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtComplemento_GotFocus(sender As Object, e As EventArgs) Handles txtComplemento.GotFocus
        pcComplemento.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtComplemento_LostFocus(sender As Object, e As EventArgs) Handles txtComplemento.LostFocus
        pcComplemento.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtBairro_GotFocus(sender As Object, e As EventArgs) Handles txtBairro.GotFocus
        pcBairro.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtBairro_LostFocus(sender As Object, e As EventArgs) Handles txtBairro.LostFocus
        pcBairro.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtCidade_GotFocus(sender As Object, e As EventArgs) Handles txtCidade.GotFocus
        pcCidade.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtCidade_LostFocus(sender As Object, e As EventArgs) Handles txtCidade.LostFocus
        pcCidade.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtTaxa_GotFocus(sender As Object, e As EventArgs) Handles txtTaxa.GotFocus
        pcTaxa.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub txtTaxa_LostFocus(sender As Object, e As EventArgs) Handles txtTaxa.LostFocus
        pcTaxa.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub txtNome_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNome.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves through the fields in the order name, CPF, e-mail, birthday, CEP, then
            ' address, number, complement, district, city and fee.
            txtCpf.Focus()
        End If
    End Sub

    Private Sub txtCpf_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCpf.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmail.Focus()
        End If
    End Sub

    Private Sub txtEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpAniversario.Focus()
        End If
    End Sub

    Private Sub txtEndereco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEndereco.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNumero.Focus()
        End If
    End Sub

    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtComplemento.Focus()
        End If
    End Sub

    Private Sub txtBairro_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBairro.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCidade.Focus()
        End If
    End Sub

    Private Sub txtCidade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCidade.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' When the fee field is disabled, city is the last editable field, so Enter starts the
            ' save flow.
            If txtTaxa.Enabled = False Then
                InicioValidacoesCadastro()
            Else
                txtTaxa.Focus()
            End If
        End If
    End Sub

    Private Sub txtTaxa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTaxa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The fee is the last field, so Enter here always starts the save flow.
            InicioValidacoesCadastro()
        End If
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        ' Same action as the F3 shortcut.
        NovoCadastro()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        ' Same action as the F9 shortcut: it runs the save flow that starts in
        ' InicioValidacoesCadastro.
        InicioValidacoesCadastro()
    End Sub

    Private Sub btnProcuraCliente_Click(sender As Object, e As EventArgs) Handles btnProcuraCliente.Click
        ' Same action as the F5 shortcut.
        ProcuraCliente()
    End Sub
End Class
