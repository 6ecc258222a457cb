' Builds and fills the delivery map on the customer registration form, and sets up its
' delivery-fee field according to the configured fee mode. NovoFormLoad decides between loading an
' existing customer and starting a new one, then applies the fee mode. InstanciaMapa centres the
' map on the store's licensed coordinates and adds an OpenStreetMap base layer. IniciarMapa then
' pins the store and draws the service-area polygons read from configuration. The polygon layer
' goes through the layerAreasAtendimento field to CarregaImagensLayersMapa, which is queued with
' BeginInvoke. If delivery does not control a service area, the map is disabled or hidden.
Imports DevExpress.XtraMap

Partial Public Class frm_cadastro_cliente
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Route provider whose RouteCalculated event the constructor wires to OnRouteCalculated, once
    ''' per form instance.
    ''' </summary>
    Dim provider As New BingRouteDataProvider With {.BingKey = "YOUR_BING_MAPS_KEY"}

    Public Sub New()
        InitializeComponent()
        AddHandler provider.RouteCalculated, AddressOf OnRouteCalculated
        ' Runs after InitializeComponent, so the form's controls already exist when it is called.
        configuracao.MelhoraPerfomance(Me)
    End Sub

#Region "Variaveis"
    ''' <summary>
    ''' The caller sets these before load; a codigoCliente above zero makes NovoFormLoad load that
    ''' customer, otherwise it starts a new registration.
    ''' </summary>
    Public dddCliente As String = ""
    Public telefoneCliente As String = ""
    Public codigoCliente As Integer = 0
    'bool
    Public adicaoCliente As Boolean = False
    Public adicaoClientePortaria As Boolean = False
    ''' <summary>
    ''' Set by IniciarMapa after its first run, so later calls take its reset path.
    ''' </summary>
    Public jaEstanciou As Boolean = False
    Public jaValidouEndereco As Boolean = False
#End Region



#Region "Metodos"
    ''' <summary>
    ''' Mapa
    ''' </summary>
    Public Sub InstanciaMapa()
        Try
            ' With area control off, the map is disabled and the fee becomes editable by hand, and
            ' no layer is built.
            If configuracao.Geral.DeliveryNaoControlaAreaAtendimento Then
                mcMapa.Enabled = False
                txtTaxa.Enabled = True
                Exit Sub
            End If

            Dim layer As New ImageLayer()
            Dim prov As New OpenStreetMapDataProvider()

            mcMapa.Dock = DockStyle.Fill
            mcMapa.ZoomLevel = 15

            ' License data is fetched on demand; every later use reads the first entry,
            ' Cliente(0).
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' Both stored coordinates must be numeric text, so a value such as "abc" shows the
            ' error and leaves the map uncentred.
            If Not IsNumeric(licenca.Cliente(0).Endereco.Latitude) Or Not IsNumeric(licenca.Cliente(0).Endereco.Longitude) Then
                MessageBox.Show("Latitude e longitude não foi informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            mcMapa.CenterPoint = New DevExpress.XtraMap.GeoPoint(CDbl(licenca.Cliente(0).Endereco.Latitude), CDbl(licenca.Cliente(0).Endereco.Longitude))

            prov.Kind = OpenStreetMapKind.CycleMap
            layer.DataProvider = New OpenStreetMapDataProvider() With {
               .Kind = OpenStreetMapKind.CycleMap
            }

            ' While the form is hidden, only the centre and the zoom are set; no layer or pin is
            ' added.
            If Me.Visible Then

                ' Clearing first keeps the tile layer at the bottom when this runs again.
                mcMapa.Layers.Clear()
                mcMapa.Layers.Add(layer)

                ' Hiding every add-shape button and the editor panel stops the user from drawing
                ' on the map.
                mcMapa.MapEditor.PanelOptions.ShowAddEllipseButton = False
                mcMapa.MapEditor.PanelOptions.ShowAddDotButton = False
                mcMapa.MapEditor.PanelOptions.ShowAddLineButton = False
                mcMapa.MapEditor.PanelOptions.ShowAddPolylineButton = False
                mcMapa.MapEditor.PanelOptions.ShowAddPushpinButton = False
                mcMapa.MapEditor.PanelOptions.ShowAddRectangleButton = False

                mcMapa.MapEditor.ShowEditorPanel = False

                MarcarEnderecoEmpresa()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try

            ' The store id from the license is assigned before either branch so the loaded or new
            ' customer carries it.
            cadastro.Cliente.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            If codigoCliente > 0 Then
                CarregaDadosCliente()
            Else
                NovoCadastro()
            End If
            adicaoCliente = False

            TipoCobrancaTaxa()
            jaValidouEndereco = False

            ' Hides the map's layout item and shrinks the form to 330 pixels high, since the map
            ' is not used.
            If configuracao.Geral.DeliveryNaoControlaAreaAtendimento Then
                lciMapa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.Height = 330
            End If

            HabilidadoFidelidade()
            txtNome.Select()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Taxa
    ''' </summary>
    Public Sub TipoCobrancaTaxa()

        Try

            If configuracao.Geral.DeliveryValorTaxa = 0.0 Then

            End If

            ' Each mode sets the caption and locks the field. Fixed and percentage modes show the
            ' configured value as Brazilian currency with two decimals, SemTaxa shows "0", and the
            ' per-km and per-area modes leave the text as it is.
            Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                Case MireVel.DeliveryOpcaoTaxaConfig.TaxaPorKm
                    lciTaxa.Text = "Taxa por KM"
                    txtTaxa.Enabled = False
                    Exit Select
                Case MireVel.DeliveryOpcaoTaxaConfig.TaxaPorArea
                    lciTaxa.Text = "Taxa por Área"
                    txtTaxa.Enabled = False
                    Exit Select

                Case MireVel.DeliveryOpcaoTaxaConfig.TaxaPorcentagem
                    lciTaxa.Text = "Taxa por %"
                    txtTaxa.Text = utilitarios.FormataMoedaBrasil(CDec(configuracao.Geral.DeliveryValorTaxa), True, 2)
                    txtTaxa.Enabled = False
                    Exit Select
                Case MireVel.DeliveryOpcaoTaxaConfig.SemTaxa
                    lciTaxa.Text = "Sem Taxa"
                    txtTaxa.Text = "0"
                    txtTaxa.Enabled = False
                    Exit Select
                Case MireVel.DeliveryOpcaoTaxaConfig.TaxaValorFixo
                    lciTaxa.Text = "Taxa Valor Fixo"
                    txtTaxa.Text = utilitarios.FormataMoedaBrasil(CDec(configuracao.Geral.DeliveryValorTaxa), True, 2)
                    txtTaxa.Enabled = False
                    Exit Select
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub IniciarMapa()
        Try
            ' On repeat calls InformationLayer's provider is cleared before the pin and polygons
            ' are added again; the first call skips that step.
            If jaEstanciou Then
                InformationLayer.DataProvider = Nothing
                MarcarEnderecoEmpresa()
                CarregaPoligonosCriados()
                Exit Sub
            End If

            MarcarEnderecoEmpresa()
            CarregaPoligonosCriados()

            jaEstanciou = True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Carrega Poligonos
    ''' </summary>
    Public Sub CarregaPoligonosCriados()
        Dim points() As MapItem = Nothing
        Try
            Dim dtPoligonos As New DataTable

            Dim pontos() As String
            Dim ponto() As String
            Dim cordenadaLat As Double = 0.0
            Dim cordenadaLng As Double = 0.0

            Dim layerPoligonos As New VectorItemsLayer()
            Dim segmentoAtendimento As New MapPathSegment()
            Dim caminho As New MapPath()
            Dim mapStore As New MapItemStorage()
            Dim geoPoint As New GeoPoint()
            ' Each row has an "area" text of points joined by "@", each written "lat|lng", plus a
            ' "valor" fee. For example "-23.5|-46.6@-23.6|-46.7" gives a two-point segment, and
            ' pieces without "|" are skipped.
            dtPoligonos = configuracao.Geral.DeliveryPontosAreaAtendimento

            If dtPoligonos.Rows.Count > 0 Then
                For cont As Integer = 0 To dtPoligonos.Rows.Count - 1
                    points = Nothing
                    pontos = Split(CStr(dtPoligonos.Rows(cont)("area")), "@")

                    Dim taxa As String = CStr(dtPoligonos.Rows(cont)("valor"))

                    ' A fresh segment, path and callout per row makes each row its own polygon.
                    segmentoAtendimento = New MapPathSegment()
                    Dim mapCallout As New MapCallout()

                    caminho = New MapPath()

                    For cont2 = 0 To pontos.Length - 1
                        ponto = Split(pontos(cont2), "|")

                        If ponto.Length > 1 Then

                            ' CDbl reads the text with the current culture's decimal separator.
                            cordenadaLat = CDbl(ponto(0))
                            cordenadaLng = CDbl(ponto(1))

                            segmentoAtendimento.Points.AddRange(New GeoPoint() {New GeoPoint(cordenadaLat, cordenadaLng)})
                        End If
                    Next

                    caminho.Segments.Add(segmentoAtendimento)

                    ' In per-area mode the raw valor text labels the polygon, so a valor of "5,00"
                    ' shows "R$5,00" as tooltip and centred callout. If GetCenter returns Nothing,
                    ' points stays Nothing and that row is not added.
                    If configuracao.Geral.DeliveryOpcaoTaxaConfig = MireVel.DeliveryOpcaoTaxaConfig.TaxaPorArea Then

                        caminho.ToolTipPattern = String.Concat("R$", taxa)

                        Dim extents As GeoPoint = Nothing
                        extents = caminho.GetCenter()

                        If Not IsNothing(extents) Then

                            ' Each coordinate is taken directly from the path center.
                            mapCallout.Location = New GeoPoint(extents.Latitude, extents.Longitude)
                            mapCallout.Text = String.Concat("R$", taxa)

                            points = New MapItem() {caminho, mapCallout}

                        End If
                    Else

                        points = New MapItem() {caminho}
                    End If

                    If Not IsNothing(points) Then
                        ' Every row's items build up in one shared storage, which is reassigned to
                        ' the same layer on each pass.
                        mapStore.Items.AddRange(points)
                        layerPoligonos.Data = mapStore
                    End If
                Next

                ' The finished layer is handed over and put on the map by CarregaImagensLayersMapa, queued to
                ' run on the UI thread after the current message finishes (only when an area row exists).
                layerAreasAtendimento = layerPoligonos
                BeginInvoke(New MethodInvoker(AddressOf CarregaImagensLayersMapa))
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Marca Empresa
    ''' </summary>
    Public Sub MarcarEnderecoEmpresa(Optional remover As Boolean = False, Optional latitude As String = "",
                                Optional longitude As String = "", Optional titulo As String = "")
        Try

            ' Every call builds a new pushpin, storage and layer, so repeated calls stack one pin
            ' layer per call.
            Dim PushpinEmpresa As New MapPushpin()
            Dim PushpinStore As New MapItemStorage()
            Dim layerPin As New VectorItemsLayer()

            If Me.Visible Then
                If Not remover Then

                    mcMapa.Layers.Add(layerPin)

                End If

                If Not remover Then
                    With PushpinEmpresa
                        ' An omitted argument falls back to the license store's own latitude,
                        ' longitude or trade name, each chosen separately.
                        .Location = New GeoPoint(CDbl(IIf(latitude = "", licenca.Cliente(0).Endereco.Latitude, latitude)), CDbl(IIf(longitude = "", licenca.Cliente(0).Endereco.Longitude, longitude)))
                        .Text = CStr(IIf(titulo = "", licenca.Cliente(0).DadosFiscais.Fantasia, titulo))
                        .TextAlignment = DevExpress.XtraMap.TextAlignment.TopRight
                    End With

                    PushpinStore.Items.Add(PushpinEmpresa)
                    layerPin.Data = PushpinStore
                Else
                    If Not IsNothing(layerPin.Data) Then

                        Dim index As Integer = layerPin.Data.GetLayer().ItemImageIndex
                        PushpinStore.Items.RemoveAt(index)

                    Else
                        ' When removing, this branch drops the topmost layer, but only once the
                        ' map holds five or more layers.
                        If mcMapa.Layers.Count >= 5 Then
                            mcMapa.Layers.Remove(mcMapa.Layers(mcMapa.Layers.Count - 1))
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the item storage of every vector layer while keeping the layers themselves; tile
    ''' layers fail the type-name check and are left as they are.
    ''' </summary>
    Public Sub LimparMapa()
        Try
            Dim Layer As VectorItemsLayer

            Dim LimparPushpinEmpresa As MapItemStorage
            Dim itensLimpar As Integer

            Dim layers As LayerBase

            For i As Integer = 0 To mcMapa.Layers.Count - 1
                layers = mcMapa.Layers(i)

                If TypeName(layers) = "VectorItemsLayer" Then
                    Layer = CType(layers, VectorItemsLayer)
                    LimparPushpinEmpresa = CType(Layer.Data, MapItemStorage)

                    If Not IsNothing(LimparPushpinEmpresa) Then
                        ' The loop runs Count times and always removes index 0. Three items give
                        ' itensLimpar 2 and passes 0 to 2, while an empty storage gives -1 and no
                        ' pass.
                        itensLimpar = LimparPushpinEmpresa.Items.Count - 1

                        For x As Integer = 0 To itensLimpar
                            LimparPushpinEmpresa.Items.RemoveAt(0)
                        Next
                    End If
                End If

            Next
        Catch ex As Exception
            ' As in every method here, a failure goes to GravaErroGeral instead of leaving the
            ' method.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

End Class
