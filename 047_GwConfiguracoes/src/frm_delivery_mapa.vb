' Lets the user draw, edit, save, delete and restore a store's delivery areas on a DevExpress map,
' and choose the map provider and key. The Shown event runs NovoFormLoad, which reads the saved
' configuration, builds the base map and draws the saved areas from gw_config_delivery_area.
' Saving reads every MapPath in every VectorItemsLayer, archives the active rows and inserts new
' ones, then clears and reloads the map. Areas are stored as "lat|lng@lat|lng…" strings; in
' "Zoneamento" mode each path's tooltip holds "Zone: R$value", which is parsed on save and
' rewritten by the double-click dialog. Archived rows flagged manual=1 are listed on the history
' tab and can be reactivated from there.
Imports DevExpress.Map
Imports DevExpress.XtraEditors
Imports DevExpress.XtraMap
Imports GwLicenca.Gw
Imports CytaRio

Public Class frm_delivery_mapa

  ''' <summary>
  ''' Per-operation configuration object: created at the start of the double-click and save handlers
  ''' and set back to Nothing when they finish or fail.
  ''' </summary>
  Private configuracao As cls_configuracao

  ''' <summary>
  ''' Holds the general settings (Geral.MapaOpcao, Geral.MapaChave); NovoFormLoad loads it with
  ''' ObterConfiguracao(0) and ObterDadosDoMapa writes it back with GravaChaveGoogleMaps.
  ''' </summary>
  Private configuracaoDll As New MireVel.Configuracao.Funcoes

  ''' <summary>
  ''' Created on first use in MapaValidaChave, which calls its MapaObterLatLog.
  ''' </summary>
  Private utilitarios As CytaRio.Funcoes

  ''' <summary>
  ''' Source of the licensed client's address, used to centre the map and as the address to geocode.
  ''' </summary>
  Private licenca As GwLicenca.Gw.Licenca

  Private mouseCurLoc As Point

  Private mousePrevLoc As Point

  Private poligonoSeleciona As New MapPolygon

  Dim cps As CoordPoint

  ''' <summary>
  ''' The field is still Nothing when the constructor runs, so a new license object is always
  ''' created here and its data loaded once; IniciaMapa and MapaValidaChave reload it only if the
  ''' client list is empty.
  ''' </summary>
  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    If IsNothing(licenca) Then
      licenca = New GwLicenca.Gw.Licenca
    End If

    licenca.ObterDadosLicenca()


  End Sub

  ''' <summary>
  ''' Loading waits for Shown and runs only while the form is visible, so the map and grid are built
  ''' once the form is on screen.
  ''' </summary>
  Private Sub frm_delivery_mapa_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    If Visible = True Then
      '-----------------------
      NovoFormLoad()
      '-----------------------
    End If
  End Sub

  ''' <summary>
  ''' Order matters: the configuration must be loaded before MapaOpcaoEmpresa reads Geral, and
  ''' CriaGridHistorico must define the columns before the history grid is filled; any exception is
  ''' logged and the remaining steps are skipped.
  ''' </summary>
  Sub NovoFormLoad()
    Try
      configuracaoDll.ObterConfiguracao(0)
      MapaOpcaoEmpresa()
      IniciaMapa()
      CriaGridHistorico()
      CarregaGridMapa()
      tabControlHistoricoMapa.SelectedTabPage = tabPageMapa
    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try


  End Sub

  ''' <summary>
  ''' The combo is filled with exactly two options and defaults to OPEN_STREET; a stored option
  ''' other than the two handled below leaves that default in place.
  ''' </summary>
  Sub MapaOpcaoEmpresa()
    Try
      cboOpcaoMapa.Properties.Items.Clear()
      cboOpcaoMapa.Properties.Items.Add("GOOGLE_MAPS")
      cboOpcaoMapa.Properties.Items.Add("OPEN_STREET")
      cboOpcaoMapa.Text = "OPEN_STREET"


      ' Overrides the default with the stored provider so the combo shows the saved choice.
      Select Case configuracaoDll.Geral.MapaOpcao
        Case GwEnum.Enuns.MapaEmpresa.GoogleMaps
          cboOpcaoMapa.Text = "GOOGLE_MAPS"
        Case GwEnum.Enuns.MapaEmpresa.OpenStreet
          cboOpcaoMapa.Text = "OPEN_STREET"
      End Select

      ' The key is shown even when OpenStreet is selected; OcultaCamposMapa decides whether its
      ' field is visible.
      txtChaveGoogleMaps.Text = configuracaoDll.Geral.MapaChave

    Catch ex As Exception
      UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
    End Try
  End Sub

#Region "CARREGA POLIGONO"

  ''' <summary>
  ''' Draws every active, non-manual area row of the current store as a MapPath in one new vector
  ''' layer, then adds the store marker; LimparMapa must run first when reloading, or the old items
  ''' stay on screen next to the new ones.
  ''' </summary>
  Sub CarregaPoligonosCriados()

    Try

      ' A throwaway configuration instance whose DeliveryConfiguracao is reloaded for each row to
      ' decide whether tooltips and callouts are drawn.
      With New cls_configuracao

        Dim Area() As String

        Dim Coordenadas() As String

        Dim dt As New DataTable

        Dim Lat As Double = 0
        Dim Lng As Double = 0

        Dim layer As New VectorItemsLayer

        Dim path As New MapPathSegment

        Dim mapPath As New MapPath

        Dim itemStorage1 As New MapItemStorage


        Dim raioPath As New GeoPoint

        Dim sValor As String

        Dim nomeArea As String

        Dim ponteiro As MapCallout

        '*-------------------------------------------------
        Dim listMapItem As MapItem()

        ' The layer is added before the query, so an empty layer remains on the map even when the
        ' store has no saved areas.
        mapaGeral.Layers.Add(layer)

        ' Rows come back in id order; each row becomes one polygon, and all of them share one item
        ' storage.
        dt = UtilitariosDll.RealizaConecaoMysqlDataTable("select * from gw_config_delivery_area where excluido=0 and manual=0 and idloja='" & DadosEmpresa.IdLoja & "' order by id asc", TipoConexaoBancoDados.Padrao, "", "evrafen")

        If dt.Rows.Count > 0 Then

          ' Each row's "area" is split on "@" into points and each point on "|" into latitude and
          ' longitude, e.g. "-23,5|-46,6@-23,6|-46,7" gives two points.
          For i As Integer = 0 To dt.Rows.Count - 1

            '-----Monta Poligono 
            Area = Split(dt.Rows(i)("area"), "@")

            ' Value and zone name feed the "Zone: R$value" text that ObterDadosDoMapa and the
            ' double-click handler later split on ":".
            sValor = dt.Rows(i)("valor")

            nomeArea = dt.Rows(i)("mapa_zona")
            If Not String.IsNullOrEmpty(nomeArea) Then
              nomeArea = nomeArea + ": "
            End If

            path = New MapPathSegment
            ponteiro = New MapCallout
            mapPath = New MapPath

            ' Each path is rebuilt from scratch so points from the previous row are not carried
            ' into this one.
            For v As Integer = 0 To Area.Length - 1

              Coordenadas = Split(Area(v), "|")

              ' Fragments with fewer than two parts, such as an empty string from a trailing "@",
              ' are skipped instead of failing.
              If Coordenadas.Length > 1 Then
                Lat = Coordenadas(0)
                Lng = Coordenadas(1)

                '--monta area--
                path.Points.AddRange(New GeoPoint() {New GeoPoint(Lat, Lng)})
              End If

            Next

            ' Each saved area is one path with a single segment; ObterDadosDoMapa writes one row
            ' per segment, so a reload round-trips it.
            mapPath.Segments.Add(path)

            '-----------------------------------------
            .DeliveryConfiguracao.CarregaConfiguracao()

            ' Only in zoning mode does a path get a tooltip and a callout showing the fee;
            ' otherwise just the outline is drawn.
            If UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, .DeliveryConfiguracao.OpcaoTaxaEntrega, "") = "Zoneamento" Then


              mapPath.ToolTipPattern = nomeArea & "R$" & sValor

              raioPath = Nothing

              ' The callout is placed at the path's centre.
              raioPath = mapPath.GetCenter
              '*-------------Cria o Pontador----------------------

              If Not IsNothing(raioPath) Then

                ' The centre is converted to text with its dots replaced by commas before GeoPoint
                ' receives it.
                ponteiro.Location = New GeoPoint(Replace(raioPath.Latitude, ".", ","), Replace(raioPath.Longitude, ".", ","))
                ponteiro.Text = nomeArea & "R$" & sValor


                ' The path and its callout are stored together so both are added to the storage in
                ' one call.
                listMapItem = {mapPath, ponteiro}


              End If
            Else


              ' Outside zoning mode only the outline is added, with no tooltip, so the saved fee
              ' does not appear on the map.
              listMapItem = {mapPath}
            End If

            ' Assigning Data inside the loop attaches the shared storage to the layer as soon as
            ' the first row is ready.
            If Not IsNothing(listMapItem) Then
              itemStorage1.Items.AddRange(listMapItem)
              layer.Data = itemStorage1
            End If

          Next

        End If

      End With

      ' The store marker goes into its own layer after the areas.
      MarcarEnderecoEmpresa()

    Catch ex As Exception
      configuracao = Nothing
      ErroGeral.GravaErro(ex)
    End Try

  End Sub
#End Region

  ''' <summary>
  ''' Persists one area: optionally archives the store's active rows, inserts the new row, then
  ''' makes sure a gw_demarcacao row exists and writes the same coordinates to it in a second
  ''' format; errors are logged and rethrown so the caller stops.
  ''' </summary>
  Sub Gravar(ByVal valor As String, ByVal coordenadas As String, ByVal excluirRegistro As Boolean, ByVal zona As String)
    Try
      Dim validaExistencia As New DataTable
      Dim valorAux As String = UtilitariosDll.FormataMoedaMysql(valor, 2, True)

      '-----CASO SEJA INFORMADO QUE DEVE SER EXCLUIDO OS ANTIGOS REGISTROS-------------
      If excluirRegistro = True Then

        ' Rows replaced by a save are archived with manual=0, so they do not appear in the history
        ' list, which only shows manual=1.
        UtilitariosDll.RealizaConecaoMysqlDataTable("Update gw_config_delivery_area " &
             "set excluido=1,manual=0,codigo_operador='" & Usuario.Codigo & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "' " &
             "Where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
      End If

      '--grava novo registro----
      UtilitariosDll.RealizaConecaoMysqlDataTable("Insert into gw_config_delivery_area (area,valor,codigo_operador,nome_operador,datahora,excluido,idloja,manual,mapa_zona) " &
             "Values " &
             "('" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(coordenadas, "")) & "','" & UtilitariosDll.FormataMoedaMysql(valor, 2, True) & "','" & Usuario.Codigo & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "','" & UtilitariosDll.ObterDataHoraPadraoMysql & "',0,'" & DadosEmpresa.IdLoja & "',0,'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(zona, "")) & "')", TipoConexaoBancoDados.Padrao, "", "evrafen")

      ' gw_demarcacao holds a single active row per store; if none exists, one is inserted and
      ' read back so its id can be used below.
      validaExistencia = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_demarcacao where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")

      If validaExistencia.Rows.Count <= 0 Then
        UtilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_demarcacao (idloja) values('" & DadosEmpresa.IdLoja & "')", TipoConexaoBancoDados.Padrao, "", "evrafen")
        validaExistencia = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_demarcacao where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")

        ' If the row still cannot be read, the method stops after the insert into
        ' gw_config_delivery_area has already run.
        If validaExistencia.Rows.Count <= 0 Then
          MessageBox.Show("Não foi possível selecionar o registro!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
          Exit Sub
        End If
      End If

      ' Converts to a "lat,lng;lat,lng" form, the three replacements running in this order:
      ' "-23,5|-46,6@-23,6|-46,7" becomes "-23.5|-46.6@-23.6|-46.7", then
      ' "-23.5,-46.6@-23.6,-46.7", then "-23.5,-46.6;-23.6,-46.7".
      coordenadas = Replace(coordenadas, ",", ".")
      coordenadas = Replace(coordenadas, "|", ",")
      coordenadas = Replace(coordenadas, "@", ";")


      ' Each call overwrites the same row, so after a save with several areas the mapa column
      ' holds the coordinates of the last one written.
      UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_demarcacao set mapa='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(coordenadas, "")) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "' where id='" & validaExistencia.Rows(0)("id") & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
      ' Rethrowing makes ObterDadosDoMapa skip the provider settings, the map reload and the
      ' success message.
      Throw
    End Try
  End Sub


#Region "INICIAR MAPA"

  Private Sub mapaGeral_MapItemDoubleClick(sender As Object, e As MapItemClickEventArgs) Handles mapaGeral.MapItemDoubleClick
    CapturaDadosPoligonoComDuploClick(e)
  End Sub

  ''' <summary>
  ''' Builds the base map once: if any layer already exists the method returns at once, so later
  ''' calls never add a second tile layer or reload the areas.
  ''' </summary>
  Sub IniciaMapa()
    Try


      ' The centre below reads Cliente(0), so the license data must contain at least one client.
      If licenca.Cliente.Count = 0 Then
        licenca.ObterDadosLicenca()
      End If

      If mapaGeral.Layers.Count > 0 Then
        Exit Sub
      End If

      LimparMapa()
      mapaGeral.Dock = DockStyle.Fill
      mapaGeral.ZoomLevel = 15
      ' The map opens centred on the licensed client's address at zoom 15, while the store marker
      ' uses DadosEmpresa's address.
      mapaGeral.CenterPoint = New GeoPoint(licenca.Cliente.Item(0).Endereco.Latitude, licenca.Cliente.Item(0).Endereco.Longitude)

      With mapaGeral.Layers

        ' The tile layer always uses OpenStreetMap, whatever provider is selected in the combo.
        Dim openStreetLayer As New ImageLayer With {
            .DataProvider = New OpenStreetMapDataProvider With {
            .Kind = OpenStreetMapKind.Map}}
        .Add(openStreetLayer)

        If String.IsNullOrEmpty(configuracaoDll.Geral.MapaChave) Then
        End If

      End With

      ' These switches hide only the listed add-element buttons; the editor panel itself is turned
      ' on below.
      mapaGeral.MapEditor.PanelOptions.ShowAddEllipseButton = False ' Adiciona elemento Circulo
      mapaGeral.MapEditor.PanelOptions.ShowAddDotButton = False ' Adiciona elemento ponto
      mapaGeral.MapEditor.PanelOptions.ShowAddLineButton = False ' Adiciona elemento linha
      mapaGeral.MapEditor.PanelOptions.ShowAddPolylineButton = False '  Adiciona elemento poligono
      mapaGeral.MapEditor.PanelOptions.ShowAddPushpinButton = False '  Adiciona elemento pino
      mapaGeral.MapEditor.PanelOptions.ShowAddRectangleButton = False ' Adiciona elemento Retangulo

      ' With the panel shown the user can still edit on the map; paths created there are picked up
      ' by ObterDadosDoMapa because it scans every vector layer.
      mapaGeral.MapEditor.ShowEditorPanel = True

      '-----------------------------------

      CarregaPoligonosCriados()

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try
  End Sub

#Region "EVENTOS DO MAPA PARA PLOTAR AS DROGAS"
  ''' <summary>
  ''' Styles every item whose runtime type name is exactly "MapPath" with a half-transparent fill
  ''' (alpha 128 of 255) and a 2-pixel blue outline; callouts and pushpins keep their default look.
  ''' </summary>
  Private Sub mapaGeral_DrawMapItem(ByVal sender As Object, ByVal e As DrawMapItemEventArgs) Handles mapaGeral.DrawMapItem
    Dim tipoInfo As String = TypeName(e.Item)
    Select Case tipoInfo

      Case "MapPath"

        e.Item.Fill = System.Drawing.Color.FromArgb(128, 112, 119, 147)
        e.Item.Stroke = System.Drawing.Color.Blue
        e.Item.StrokeWidth = "2"


    End Select
  End Sub

#End Region


#End Region

  Dim circulo As New MapEllipse
  ''' <summary>
  ''' Text form of the delivery-fee option, refreshed by the double-click and save handlers and
  ''' compared with "Zoneamento".
  ''' </summary>
  Dim OpcaoTaxa As String = ""


#Region "EVENTOS DO MAPA"
  Dim info As MapHitInfo
  Dim Altura As Double
  Dim Largura As Double
  Dim local As GeoPoint

  ''' <summary>
  ''' On a double-click inside a path in zoning mode, shows the zone dialog prefilled from the
  ''' path's tooltip, and on confirmation rewrites the tooltip and adds a movable callout at the
  ''' path's centre.
  ''' </summary>
  Sub CapturaDadosPoligonoComDuploClick(e As MapItemClickEventArgs)
    Try

      configuracao = New cls_configuracao
      configuracao.DeliveryConfiguracao.CarregaConfiguracao()
      OpcaoTaxa = UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, configuracao.DeliveryConfiguracao.OpcaoTaxaEntrega, "")

      Dim geoPontoCalculo As New GeoPoint
      ' This local declaration hides the class field of the same name; the hit test uses the mouse
      ' position of the double-click.
      Dim info As MapHitInfo = mapaGeral.CalcHitInfo(New Point(e.MouseArgs.X, e.MouseArgs.Y))
      Dim valorTaxa As String = ""

      Dim conConfigMapaModel As ConfigMapaModel = Nothing
      Dim nomeZona As String = ""

      ' A new vector layer is created and added below even when the callout ends up not being
      ' used.
      If info.InMapPath Then

        geoPontoCalculo = info.MapPath.GetCenter

        Dim layer As New VectorItemsLayer
        mapaGeral.Layers.Add(layer)
        Dim itemStorage1 As New MapItemStorage

        ' Outside zoning mode a double-click on a path does nothing.
        If OpcaoTaxa = "Zoneamento" Then

          If IsNothing(form_delivery_mapa_infos_zoneamento) Then
            form_delivery_mapa_infos_zoneamento = New frm_delivery_mapa_infos_zoneamento
          End If

          ' Tooltip "Centro: R$7,50" splits into "Centro" and " R$7,50"; the second part loses
          ' "R$" and is trimmed to "7,50" before FormataMoedaBrasil.
          If Not String.IsNullOrEmpty(e.Item.ToolTipPattern) Then

            If e.Item.ToolTipPattern.Contains(":") Then

              ' Split on ":" keeps only the first two parts in use, so a zone name containing ":"
              ' would shift the fee into the wrong part.
              Dim valores = e.Item.ToolTipPattern.Split(":")

              valorTaxa = UtilitariosDll.FormataMoedaBrasil(valores(1).Replace("R$", "").Trim, True, 2)

              Dim mp As New ConfigMapaModel With {.DescricaoZona = valores(0).Trim, .ValorTaxa = valorTaxa}

              conConfigMapaModel = form_delivery_mapa_infos_zoneamento.Exibir(Me, mp)

            Else
              If e.Item.ToolTipPattern.Contains("R$") Then

                valorTaxa = UtilitariosDll.FormataMoedaBrasil(e.Item.ToolTipPattern.Replace("R$", "").Trim, True, 2)

                Dim mp As New ConfigMapaModel With {.DescricaoZona = "", .ValorTaxa = valorTaxa}

                conConfigMapaModel = form_delivery_mapa_infos_zoneamento.Exibir(Me, mp)
              End If
            End If

          Else
            ' A path with no tooltip, such as one just drawn or generated, opens the dialog empty.
            conConfigMapaModel = form_delivery_mapa_infos_zoneamento.Exibir(Me, Nothing)
          End If


          ' A Nothing result from Exibir leaves the path and map unchanged.
          If Not IsNothing(conConfigMapaModel) Then

            'faz tratamentos
            valorTaxa = conConfigMapaModel.ValorTaxa

            If Not String.IsNullOrEmpty(conConfigMapaModel.DescricaoZona) Then
              nomeZona = conConfigMapaModel.DescricaoZona & ": "
            End If

            ' Rewritten in the same "Zone: R$value" form that CarregaPoligonosCriados builds and
            ' ObterDadosDoMapa parses, so the new fee is what gets saved.
            e.Item.ToolTipPattern = String.Format("{0}R${1}", nomeZona, valorTaxa)


            'carrega ponteiro
            Dim listMapItem = {
                New MapCallout With {.CanMove = True, .Text = String.Format("{0}R${1}", nomeZona, valorTaxa), .Location = New GeoPoint(geoPontoCalculo.Latitude, geoPontoCalculo.Longitude)}}

            ' The callout sits in its own layer; ObterDadosDoMapa saves only MapPath items, so the
            ' callout is not written.
            itemStorage1.Items.AddRange(listMapItem)
            layer.Data = Nothing
            layer.Data = itemStorage1

          End If

        End If
      End If

      ' The configuration object lives only for this handler.
      configuracao = Nothing

    Catch ex As Exception
      configuracao = Nothing
      MsgBox(ex.Message, vbCritical, "Gw")
    End Try
  End Sub
#End Region

#Region "TRATAMENTOS PARA EXCLUSAO, EDICAO E ZOOM DE AREAS"

  Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
    ObterDadosDoMapa()
  End Sub

  Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
    ExcluirMapa()
  End Sub

  Private Sub btnGerarArea_Click(sender As Object, e As EventArgs) Handles btnGerarArea.Click
    CalculaRaioPath()
  End Sub

  ''' <summary>
  ''' Saves the whole map: checks the key and the zoning fees, writes one row per path segment from
  ''' every vector layer, saves the provider settings, then clears and reloads the map from the
  ''' database.
  ''' </summary>
  Sub ObterDadosDoMapa()
    Try

      configuracao = New cls_configuracao
      configuracao.DeliveryConfiguracao.CarregaConfiguracao()

      ' Read fresh so a fee option changed elsewhere is applied on this save.
      OpcaoTaxa = UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, configuracao.DeliveryConfiguracao.OpcaoTaxaEntrega, "")

      Dim mapItemStorage As MapItemStorage

      Dim path As MapPath
      Dim pathSeg As MapPathSegment
      Dim segpoints As CoordPointCollection

      Dim coordenadas As String = ""

      Dim layer As LayerBase

      Dim vectorLayer As VectorItemsLayer

      Dim valor As String = ""
      Dim excluirRegistro As Boolean = False
      Dim zona As String = ""

      '---verifica opcao mapa com chave----
      If cboOpcaoMapa.Text = "GOOGLE_MAPS" Then
        If String.IsNullOrEmpty(txtChaveGoogleMaps.Text) Then
          MessageBox.Show("Chave inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
          Exit Sub
        End If
      End If
      '-------------------------------------

      If OpcaoTaxa = "Zoneamento" AndAlso ExisteAreaSemTaxa() Then
        ' Checking every area before any write means a save with a missing fee changes nothing in
        ' the database.
        MsgBox("Existem áreas sem valor da Taxa!", vbCritical, "Gw")
        Exit Sub
      End If

      ' Scans all layers because paths can sit in the loaded layer, in layers added by
      ' CalculaRaioPath, or wherever the editor puts them.
      For index As Integer = 0 To mapaGeral.Layers.Count - 1
        layer = mapaGeral.Layers(index)

        If TypeName(layer) = "VectorItemsLayer" Then

          vectorLayer = layer

          mapItemStorage = vectorLayer.Data

          If Not IsNothing(mapItemStorage) Then

            '---Obtem dos pontos que foram digitados
            For indexMapItem = 0 To mapItemStorage.Items.Count - 1

              ' Callouts and pushpins are skipped; only MapPath items are saved.
              If TypeName(mapItemStorage.Items(indexMapItem)) = "MapPath" Then

                If OpcaoTaxa = "Zoneamento" Then

                  ' A tooltip such as "Centro: R$7,50" yields zona "Centro" and valor "7,50"; a
                  ' tooltip without ":" is passed on unchanged.
                  valor = mapItemStorage.Items(indexMapItem).ToolTipPattern
                  zona = ""

                  If valor.Contains(":") Then
                    Dim valores() As String = valor.Split(":")
                    valor = valores(1).Trim.Replace("R$", "")
                    zona = valores(0).Trim
                  End If

                  ' ExisteAreaSemTaxa has already checked every area before the first write, so
                  ' this exit is not reached after a row was written.
                  If Not IsNumeric(valor) Then
                    MsgBox("Existem áreas sem valor da Taxa!", vbCritical, "Gw")
                    Exit Sub
                  End If
                Else
                  ' Outside zoning mode every area is saved with a value of 0.
                  valor = 0
                End If


                ' Safe to assign without a cast check because the type name was tested above.
                path = mapItemStorage.Items(indexMapItem)

                For indSeg = 0 To path.Segments.Count - 1

                  pathSeg = path.Segments(indSeg)

                  segpoints = pathSeg.Points

                  ' Points are joined as "lat|lng" separated by "@", the format
                  ' CarregaPoligonosCriados splits.
                  For indSegPoint = 0 To segpoints.Count - 1

                    If coordenadas = "" Then
                      coordenadas = DirectCast(segpoints(indSegPoint), GeoPoint).Latitude & "|" & DirectCast(segpoints(indSegPoint), GeoPoint).Longitude
                    Else
                      coordenadas = coordenadas & "@" & DirectCast(segpoints(indSegPoint), GeoPoint).Latitude & "|" & DirectCast(segpoints(indSegPoint), GeoPoint).Longitude
                    End If
                  Next
                  ' Only the first Gravar call archives the store's active rows; later ones just
                  ' insert, so all areas of this save remain active. A map with no paths touches
                  ' no rows.
                  Gravar(valor, coordenadas, IIf(excluirRegistro = False, True, False), zona)
                  excluirRegistro = True
                  coordenadas = ""
                Next

              End If
            Next
          End If
        End If
      Next

      '-----------
      configuracaoDll.Geral.MapaChave = txtChaveGoogleMaps.Text

      ' The combo's text decides the stored provider; any other text leaves MapaOpcao unchanged.
      Select Case cboOpcaoMapa.Text
        Case "GOOGLE_MAPS"
          configuracaoDll.Geral.MapaOpcao = GwEnum.Enuns.MapaEmpresa.GoogleMaps
        Case "OPEN_STREET"
          configuracaoDll.Geral.MapaOpcao = GwEnum.Enuns.MapaEmpresa.OpenStreet
      End Select

      ' Writes the key and provider set just above.
      configuracaoDll.GravaChaveGoogleMaps()
      '------------

      LimparMapa()

      ' Reloading after LimparMapa replaces what was drawn with what was actually stored.
      CarregaPoligonosCriados()

      configuracao = Nothing

      MsgBox("Operação realizada com sucesso!", vbInformation, "Gw")
    Catch ex As Exception
      configuracao = Nothing
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Returns True as soon as any MapPath in any vector layer has a fee part that is not numeric; a
  ''' missing tooltip is treated as empty text, so a new path without a fee counts as missing.
  ''' </summary>
  Private Function ExisteAreaSemTaxa() As Boolean
    For Each camada As LayerBase In mapaGeral.Layers
      ' Matches the exact runtime type name, the same test ObterDadosDoMapa uses, so both check
      ' the same items.
      If TypeName(camada) = "VectorItemsLayer" Then
        Dim armazenamento As MapItemStorage = TryCast(DirectCast(camada, VectorItemsLayer).Data, MapItemStorage)
        If Not IsNothing(armazenamento) Then
          For Each item As MapItem In armazenamento.Items
            If TypeName(item) = "MapPath" Then
              ' Same parsing as ObterDadosDoMapa: the text after ":" is trimmed and stripped of
              ' "R$".
              Dim texto As String = If(item.ToolTipPattern, "")
              If texto.Contains(":") Then
                texto = texto.Split(":"c)(1).Trim.Replace("R$", "")
              End If
              If Not IsNumeric(texto) Then
                Return True
              End If
            End If
          Next
        End If
      End If
    Next
    Return False
  End Function

  '-----Marca o endereço da empresa
  Sub MarcarEnderecoEmpresa(Optional remover As Boolean = False)

    ' Adds a new layer on every call and, by default, places a pushpin labelled with the store's
    ' trade name at DadosEmpresa's address.
    Try

      Dim ponteiro As New MapPushpin
      Dim itemStorage1 As New MapItemStorage
      Dim layer As New VectorItemsLayer

      'Caso seja informado remoção

      mapaGeral.Layers.Add(layer)

      ' With remover False, the pushpin is added to a fresh storage that becomes the new layer's
      ' data.
      If remover = False Then

        With ponteiro
          .Location = New GeoPoint(DadosEmpresa.Endereco.Latitude, DadosEmpresa.Endereco.Longitude)
          .Text = DadosEmpresa.Fantasia
          .TextAlignment = TextAlignment.Far
        End With

        itemStorage1.Items.Add(ponteiro)
        layer.Data = itemStorage1

      Else 'Remove caso tenha sido solicitado
        '-----------------------------------
        Dim pos As Integer = layer.Data.GetLayer.ItemImageIndex
        '-----------------------------------
        itemStorage1.Items.RemoveAt(pos)

      End If

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub
#End Region


#Region "EXCLUSÃO DA AREA ATENDIMENTO"

  Sub ExcluirMapa()

    Try

      ' Archives every active row of the store with manual=1, so the deleted map appears in the
      ' history list under the current time.
      If MsgBox("Tem certeza de que deseja excluir Todo o Mapa?", vbYesNo, "Gw") = vbYes Then


        UtilitariosDll.RealizaConecaoMysqlDataTable("Update gw_config_delivery_area " &
             "set excluido=1, manual=1, codigo_operador='" & Usuario.Codigo & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) &
             "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "' " &
             "Where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")

        MsgBox("Operação realizada com sucesso!", vbInformation, "Gw")
      End If

      ' Runs even when the user answers No, so unsaved items are cleared and the saved areas are
      ' redrawn.
      LimparMapa()

      '----carrega os poligonos---
      CarregaPoligonosCriados()

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub
#End Region


  Private Sub btnCheckChaveGoogleMaps_Click(sender As Object, e As EventArgs) Handles btnCheckChaveGoogleMaps.Click
    MapaValidaChave()
  End Sub

#Region "VALIDA CHAVE DO GOOGLE MAPS"
  ''' <summary>
  ''' Geocodes the licensed client's address with the selected provider and key and shows the
  ''' returned coordinates; the key is required only for Google Maps.
  ''' </summary>
  Async Sub MapaValidaChave()
    Try

      Dim mapa As New GwEnum.Requisicoes.Mapa
      Dim opcaoMapa As GwEnum.Enuns.MapaEmpresa = GwEnum.Enuns.MapaEmpresa.OpenStreet

      '---verifica opcao mapa com chave----
      Select Case cboOpcaoMapa.Text
        Case "GOOGLE_MAPS"
          If Trim(txtChaveGoogleMaps.Text) = "" Then
            MessageBox.Show("Necessário informar a chave,operação cancelada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
          End If
      End Select

      If IsNothing(utilitarios) Then
        utilitarios = New CytaRio.Funcoes
      End If

      If IsNothing(licenca) Then
        licenca = New GwLicenca.Gw.Licenca
      End If

      ' The address fields below read Cliente(0), so the client list must not be empty.
      If Not licenca.Cliente.Count > 0 Then
        licenca.ObterDadosLicenca()
      End If

      ' Street, number, district and city come from the license, not from DadosEmpresa.
      With mapa
        .endereco = licenca.Cliente(0).Endereco.Endereco
        .numero = licenca.Cliente(0).Endereco.Numero
        .bairro = licenca.Cliente(0).Endereco.Bairro
        .cidade = licenca.Cliente(0).Endereco.Cidade
        .chaveGoogle = txtChaveGoogleMaps.Text
      End With

      Select Case cboOpcaoMapa.Text
        Case "GOOGLE_MAPS"
          opcaoMapa = GwEnum.Enuns.MapaEmpresa.GoogleMaps
        Case "OPEN_STREET"
          opcaoMapa = GwEnum.Enuns.MapaEmpresa.OpenStreet
      End Select

      ' Awaited on the UI thread, so the message boxes below run after the lookup completes.
      mapa = Await utilitarios.MapaObterLatLog(mapa, opcaoMapa)

      ' Any result other than Sucesso shows the returned message.
      If mapa.retorno = GwEnum.Enuns.TipoRetornoApi.Sucesso Then
        MessageBox.Show("Operação concluída com sucesso!" & vbCrLf & "Lat: " & mapa.latitude & vbCrLf & "Lng: " & mapa.longitude, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Else
        MessageBox.Show("Erro ao tenta realizar a consulta!" & vbCrLf & mapa.msg, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Builds an approximate circle of 50 points around the store's address from the radius typed in
  ''' km and adds it as a new MapPath in its own layer; it is saved only when the user saves the
  ''' map.
  ''' </summary>
  Sub CalculaRaioPath()
    Try


      Dim path As New MapPathSegment
      Dim itemStorage1 As New MapItemStorage
      Dim layer As New VectorItemsLayer

      Dim Raio As Double

      ' The layer is added before validation, so rejected input still leaves an empty layer on the
      ' map.
      mapaGeral.Layers.Add(layer)


      If IsNumeric(txtGerarArea.Text) Then

        Raio = CDbl(txtGerarArea.Text)

        ' Radii below CDbl("0,01"), parsed with the current culture, are rejected.
        If Raio < CDbl("0,01") Then
          MsgBox("O Raio de atendimento não pode ser igual a 0!", vbCritical, "Gw")
          txtGerarArea.Focus()
          Exit Sub
        End If

        Dim circlePoint As New GeoPoint(DadosEmpresa.Endereco.Latitude, DadosEmpresa.Endereco.Longitude)

        ' Degrees-to-radians factor (π/180) for the cosine below.
        Dim pointDividor As Double = 0.017453292519943295
        Dim countPoints As Integer = 50

        ' 0.621371192 converts kilometres to miles and the product with 0.014483 gives the
        ' latitude offset in degrees: 2 km gives 1.242742 × 0.014483 ≈ 0.0180°.
        Dim raioPathLat As Double = Raio * 0.621371192 * 0.014483
        ' Longitude offset is widened by 1/cos(latitude) so the shape stays round on the ground:
        ' at latitude -23.5 the cosine is about 0.917, so 0.0180° becomes about 0.0196°.
        Dim raioPathLng As Double = raioPathLat / System.Math.Cos(circlePoint.Latitude * pointDividor)

        ' Exactly 50 points are generated; the path closes on its own, so the first point is not
        ' repeated.
        For index As Integer = 0 To countPoints - 1
          ' t runs from 0 to 2π·49/50 in steps of 2π/50; at t = 0 the point lies due east of the
          ' centre.
          Dim t As Double = Math.PI * (index / (countPoints / 2.0))
          Dim lat As Double = circlePoint.Latitude + raioPathLat * Math.Sin(t)
          Dim lng As Double = circlePoint.Longitude + raioPathLng * Math.Cos(t)
          Dim point As New GeoPoint(lat, lng)

          path.Points.AddRange(New GeoPoint() {New GeoPoint(lat, lng)})

        Next

        ' The circle becomes an ordinary MapPath, so it is styled, edited and saved like a drawn
        ' area.
        Dim mapPath As New MapPath()

        mapPath.Segments.Add(path)

        Dim rangerPath As MapItem = mapPath
        itemStorage1.Items.Add(rangerPath)
        layer.Data = itemStorage1

        '----LIMPA CAMPOS--
        If Not IsNothing(layer.Data) Then
          txtGerarArea.Text = ""
        End If


      Else
        MsgBox("São Permitidos Apenas Números no Campo KM!", vbCritical, "Gw")
        txtGerarArea.Focus()
        Exit Sub
      End If


    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub
#End Region

#Region "CREIO GRID DE HISTORICO"

  Sub CriaGridHistorico()

    Try

      ' Defines the five history columns (datahora, codigo_operador, nome_operador, valor, id);
      ' the first call passes True as its third argument and the rest False.
      UtilitariosDll.CriaColunaGridGeral(grdViewHistoricoMapa, grdCntrolHistoricoMapa, True, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
      UtilitariosDll.CriaColunaGridGeral(grdViewHistoricoMapa, grdCntrolHistoricoMapa, False, "codigo_operador", "Codigo Operador", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
      UtilitariosDll.CriaColunaGridGeral(grdViewHistoricoMapa, grdCntrolHistoricoMapa, False, "nome_operador", "Nome Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
      ' The fee column receives format string "C".
      UtilitariosDll.CriaColunaGridGeral(grdViewHistoricoMapa, grdCntrolHistoricoMapa, False, "valor", "Taxa", DevExpress.Utils.FormatType.Numeric, False, True, "C", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
      UtilitariosDll.CriaColunaGridGeral(grdViewHistoricoMapa, grdCntrolHistoricoMapa, False, "id", "Id", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

      grdViewHistoricoMapa.BestFitColumns()

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

#End Region

  ''' <summary>
  ''' Shows the buttons for the current tab: restore only on the history tab, km, generate, save and
  ''' delete only on the map tab; the history grid is re-queried every time its tab is entered.
  ''' </summary>
  Sub CarregaGridMapa()
    Try

      ' Pages are matched by their Name strings; a renamed page would hit neither case.
      Select Case tabControlHistoricoMapa.SelectedTabPage.Name
        Case "tabPageHistorico"
          layoutBtnRestaurar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
          layoutControlTxtKm.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
          layoutControlBtnGerarArea.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
          layoutControlBtnSalvar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
          layoutControlBtnExcluir.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

          ' Clearing the source first forces the grid to rebind to the new DataTable.
          grdCntrolHistoricoMapa.DataSource = Nothing
          grdCntrolHistoricoMapa.DataSource = CarregaGridHistoricoMapa()
          grdViewHistoricoMapa.BestFitColumns()
        Case "tabPageMapa"
          layoutBtnRestaurar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
          layoutControlTxtKm.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
          layoutControlBtnGerarArea.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
          layoutControlBtnSalvar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
          layoutControlBtnExcluir.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      End Select

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Both tab switches and the explicit call in NovoFormLoad go through CarregaGridMapa.
  ''' </summary>
  Private Sub tabControlHistoricoMapa_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControlHistoricoMapa.SelectedPageChanged
    CarregaGridMapa()
  End Sub

#Region "RESTAURAR AREA DE ATENDIMENTO"

  Private Sub btnRestaurar_Click(sender As Object, e As EventArgs) Handles btnRestaurar.Click
    RestaurarArea()
  End Sub

  Private Sub grdViewHistoricoMapa_DoubleClick(sender As Object, e As EventArgs) Handles grdViewHistoricoMapa.DoubleClick
    RestaurarArea()
  End Sub

  ''' <summary>
  ''' Replaces the active map with the archived rows that share the focused history row's datahora,
  ''' then reloads the map and returns to the map tab.
  ''' </summary>
  Sub RestaurarArea()

    Try

      Dim dataHora As String
      Dim houveRestauracaoMapa As Boolean = False

      ' With no focused row the value is Nothing, which in VB compares equal to "" and is caught
      ' below.
      dataHora = grdViewHistoricoMapa.GetFocusedRowCellValue("datahora")

      If dataHora = "" Then
        MsgBox("Nenhuma Linha Selecionada!", vbCritical, "Gw")
        grdViewHistoricoMapa.Focus()
        Exit Sub
      End If

      If MsgBox("Deseja Restaurar o historico de mapa do dia?" & Chr(13) & Chr(10) & "Essa Alteração irá apagar o mapa atual!", vbYesNo, "Gw") = vbYes Then

        ' Archives the current areas with manual=1 first, so the map being replaced shows up in
        ' history under the current time.
        UtilitariosDll.RealizaConecaoMysqlDataTable("Update gw_config_delivery_area " &
             "set excluido=1,manual=1,codigo_operador='" & Usuario.Codigo & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "' " &
             "Where excluido=0 and manual=0 and idloja='" & DadosEmpresa.IdLoja & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")

        ' Reactivates every archived manual row with exactly the selected timestamp, i.e. the full
        ' set from that save or deletion, and restamps them with the current time.
        UtilitariosDll.RealizaConecaoMysqlDataTable("Update gw_config_delivery_area " &
             "set excluido=0,manual=0,codigo_operador='" & Usuario.Codigo & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "' Where excluido=1 And idloja='" & DadosEmpresa.IdLoja & "' " &
             "And datahora='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(UtilitariosDll.FormataDataHoraMysql(dataHora), "")) & "' And manual=1", TipoConexaoBancoDados.Padrao, "", "evrafen")

        ' Refreshes the history grid before the tab switch, since the current map was just added
        ' to it.
        CarregaGridMapa()

        LimparMapa()

        '----carrega os poligonos---
        CarregaPoligonosCriados()

        houveRestauracaoMapa = True

      End If
      If houveRestauracaoMapa = True Then
        tabControlHistoricoMapa.SelectedTabPage = tabPageMapa
      End If
    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

#End Region

#Region "LIMPA MAPA PARA ATUALIZAR OU RECARREGAR"

  ''' <summary>
  ''' Empties the item storage of every vector layer, leaving the layers themselves in place; paths
  ''' not yet saved are lost.
  ''' </summary>
  Sub LimparMapa()

    Try

      Dim layer As LayerBase

      Dim vectorLayer As VectorItemsLayer

      Dim mapItemStorage As MapItemStorage

      Dim tamanho As Integer

      ' Layers are not removed, so each reload adds another layer alongside the emptied ones.
      For index As Integer = 0 To mapaGeral.Layers.Count - 1

        layer = mapaGeral.Layers(index)

        If TypeName(layer) = "VectorItemsLayer" Then

          vectorLayer = layer

          mapItemStorage = vectorLayer.Data

          If Not IsNothing(mapItemStorage) Then

            ' The count is taken before the loop and index 0 is removed that many times, which
            ' empties the list while its indexes shift.
            tamanho = mapItemStorage.Items.Count() - 1

            ' With an empty storage tamanho is -1 and the loop does not run.
            For vecIndex As Integer = 0 To tamanho
              mapItemStorage.Items.RemoveAt(0)

            Next

          End If

        End If

      Next

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

#End Region

  ''' <summary>
  ''' The typed character is replaced by whatever ValidaValorMonetarioDigitacao returns for it and
  ''' the current text.
  ''' </summary>
  Private Sub txtGerarArea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGerarArea.KeyPress
    e.KeyChar = UtilitariosDll.ValidaValorMonetarioDigitacao(e, txtGerarArea.Text)
  End Sub

  Private Sub cboOpcaoMapa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcaoMapa.SelectedIndexChanged
    OcultaCamposMapa()
  End Sub

#Region "OCULTAR CAMPOS DO MAPA ACORDO COM A OPCAO DO MAPA"
  ''' <summary>
  ''' Shows the key field only when GOOGLE_MAPS is selected; it is hidden first so any other text
  ''' leaves it hidden.
  ''' </summary>
  Sub OcultaCamposMapa()
    Try

      lciChaveMapa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

      Select Case cboOpcaoMapa.Text
        Case "OPEN_STREET"
          lciChaveMapa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Case "GOOGLE_MAPS"
          lciChaveMapa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      End Select


    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, ModuloSistema.Configuracoes, True)
    End Try
  End Sub

#End Region

  ''' <summary>
  ''' Lists the store's archived manual rows grouped by datahora, so each saved timestamp appears as
  ''' one row; returns Nothing on any error.
  ''' </summary>
  Private Function CarregaGridHistoricoMapa() As DataTable


    Try

      Return UtilitariosDll.RealizaConecaoMysqlDataTable("Select * from gw_config_delivery_area where excluido=1 And idloja='" & DadosEmpresa.IdLoja & "' And manual=1 Group by datahora desc", TipoConexaoBancoDados.Padrao, "", "evrafen")

    Catch ex As Exception
      Return Nothing
    End Try

  End Function


End Class
