' Saves a customer registration, checking the address against the delivery service area only when
' area control is on. After the fields pass validation, the typed address is geocoded together
' with the licensed company's address. The result fills the latitude, longitude, distance and time
' labels. A route from the company to the customer is then computed, either by a Google-specific
' handler or by the form's route provider. Errors are logged, not rethrown, and a one-shot timer
' loads the service-area map in the background.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraMap
Imports GwCadastro
Imports GwEnum
Imports GwEnum.Requisicoes
Imports GwEstoque.requisicoes
Imports GwFidelidadeDll
Imports GwFidelidadeDll.Requisicoes
Imports GwFintech.FintechClass
Imports GwLicenca
Imports TorvaBex

Partial Public Class frm_cadastro_cliente
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Being an Async Sub, callers cannot await it, so every exception must be caught and logged
    ''' here.
    ''' </summary>
    Async Sub InicioValidacoesCadastro()
        Try
            If (ValidaCampos()) Then
                ' With area control off, no lookup is made and the customer is saved at once.
                If configuracao.Geral.DeliveryNaoControlaAreaAtendimento Then
                    GravaCliente()
                Else
                    Await ValidaEnderecoComTaxa()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Async Function ValidaEnderecoComTaxa() As Task(Of Boolean)
        Try
            Dim mapa As New GwEnum.Requisicoes.Mapa
            ' When offline, the default No button returns False and focuses the complement field,
            ' while Yes saves without any coordinates.
            If Not funcoesLocais.PossuiInternet Then
                If MessageBox.Show("Sem conexão com a internet, você deseja continuar com o cadastro!", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    txtComplemento.Focus()
                    Return False
                Else
                    GravaCliente()
                    Return True
                End If
            End If
            ' The form stays disabled while the lookup is awaited, and only the Catch below
            ' re-enables it.
            Enabled = False

            InformationLayer.DataProvider = provider

            funcoesLocais.BarraStatus(Me, 1, 2, "Obtendo rota...")
            With mapa
                .chaveGoogle = configuracao.Geral.MapaChave
                .endereco = txtEndereco.Text
                .numero = txtNumero.Text
                .bairro = txtBairro.Text
                .cidade = txtCidade.Text
                .obterDistanciaDaEmpresa = True
                ' The first licensed client is the route origin, and an empty list throws into the
                ' Catch.
                .EmpresaEndereco = licenca.Cliente(0).Endereco.Endereco
                .EmpresaNumero = licenca.Cliente(0).Endereco.Numero
                .EmpresaBairro = licenca.Cliente(0).Endereco.Bairro
                .EmpresaCidade = licenca.Cliente(0).Endereco.Cidade
                ' Commas become dots for the lookup, and the labels below turn dots back into
                ' commas for display.
                .EmpresaLatitude = licenca.Cliente(0).Endereco.Latitude.Replace(",", ".")
                .EmpresaLongitude = licenca.Cliente(0).Endereco.Longitude.Replace(",", ".")
            End With
            mapa = Await utilitarios.MapaObterLatLog(mapa, configuracao.Geral.MapaOpcao)

            lblLatitude.Text = Replace(mapa.latitude, ".", ",")
            lblLongitude.Text = Replace(mapa.longitude, ".", ",")
            lblDistancia.Text = mapa.distanciaTexto
            ' Unit suffixes are stripped longest first, because removing "min" before "mins" would
            ' leave an "s", and removing "m" first would break "min" and "km". For example, "12
            ' mins" becomes "12".
            mapa.distanciaTempoTexto = Trim(Replace(mapa.distanciaTempoTexto, "mins", ""))
            mapa.distanciaTempoTexto = Trim(Replace(mapa.distanciaTempoTexto, "min", ""))
            mapa.distanciaTempoTexto = Trim(Replace(mapa.distanciaTempoTexto, "km", ""))
            mapa.distanciaTempoTexto = Trim(Replace(mapa.distanciaTempoTexto, "m", ""))
            lblTempo.Text = Trim(Replace(mapa.distanciaTempoTexto, "min", ""))
            lblTempoComTransito.Text = mapa.distanciaTempoTexto
            ' A failed Google lookup falls back to the route provider, whose waypoint text joins
            ' the parts with spaces, while other map options join them with commas. In every case
            ' the company comes first and the customer second.
            If configuracao.Geral.MapaOpcao = Enuns.MapaEmpresa.Google Then
                If mapa.retorno = Enuns.TipoRetornoApi.Sucesso Then
                    RetornoGoogleMaps(mapa)
                Else
                    With provider
                        Dim listaRouteWaypoint As New List(Of RouteWaypoint)
                        listaRouteWaypoint.Add(New RouteWaypoint(licenca.Cliente(0).DadosFiscais.Fantasia, licenca.Cliente(0).Endereco.Endereco & " " & licenca.Cliente(0).Endereco.Numero & " " & licenca.Cliente(0).Endereco.Bairro & "," & licenca.Cliente(0).Endereco.Cidade))
                        listaRouteWaypoint.Add(New RouteWaypoint(txtNome.Text, txtEndereco.Text & " " & txtNumero.Text & " " & txtBairro.Text & "," & txtCidade.Text))
                        .CalculateRoute(listaRouteWaypoint)
                    End With
                End If
            Else
                With provider
                    Dim listaRouteWaypoint As New List(Of RouteWaypoint)
                    listaRouteWaypoint.Add(New RouteWaypoint(licenca.Cliente(0).DadosFiscais.Fantasia, licenca.Cliente(0).Endereco.Endereco & "," & licenca.Cliente(0).Endereco.Numero & "," & licenca.Cliente(0).Endereco.Bairro & "," & licenca.Cliente(0).Endereco.Cidade))
                    listaRouteWaypoint.Add(New RouteWaypoint(txtNome.Text, txtEndereco.Text & "," & txtNumero.Text & "," & txtBairro.Text & "," & txtCidade.Text))
                    .CalculateRoute(listaRouteWaypoint)
                End With
            End If
            ' Reaching this line means the route was requested, so the caller gets True.
            utilitarios.FocaFormulario(Me)
            Return True
        Catch ex As Exception
            ' After the Catch the function returns its default of False, once the status bar is
            ' closed and the form is re-enabled.
            funcoesLocais.BarraFechar()
            Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    Private Async Sub tmrCarregaMapa_Tick(sender As Object, e As EventArgs) Handles tmrCarregaMapa.Tick
        Try
            ' The timer is stopped first, so the map loads at most once per start.
            tmrCarregaMapa.Enabled = False
            If Not configuracao.Geral.DeliveryNaoControlaAreaAtendimento Then
                ' The map load runs on a thread-pool task, off the UI thread.
                Await Task.Run(Sub() CarregaMapaDisponibilidadeAtendimento())
            End If
        Catch ex As Exception
            tmrCarregaMapa.Enabled = False
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub
End Class
