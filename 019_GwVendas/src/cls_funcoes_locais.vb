' Collects the sales front end's shared helpers for one instance, which SetVendasLancamento
' registers in the module-level funcoesLocais. They raise the pending-print and offline-coupon
' alerts, open and set up the sales, pizza, hamburger and access-control screens, build tile menus
' and preview grid reports. Most methods read and write the module-level objects vendasFuncoes,
' cadastro, licenca, configuracao and utilitarios and the global form variables, so
' SetVendasLancamento has to run before anything that uses them. Alerts start from counters set on
' the properties and pass through SpoolChecagemImpressaoPendente, whose handlers open the spool or
' fiscal screen, print everything or mark it all as printed. Scale input arrives either as a
' weighed barcode, decoded into the CodigoProdutoBarras, QtdProdutoBarras and ValorProdutoBarras
' properties, or as a direct serial read.
Imports ACBrFramework
Imports System.IO
Imports TorvaBex
Imports GwCadastro
Imports GwLicenca
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Printing
Public Class cls_funcoes_locais

    Public Teclado As New cls_funcoes_teclado
    ''' <summary>
    ''' Scale driver kept between LerBalanca calls. It is created lazily and set back to Nothing
    ''' after a failed read, so the next call rebuilds it.
    ''' </summary>
    Private balancaAcbr As BAL.ACBrBAL
    Private _versaoNomeCompleto As String
    Private _versaoSomenteNumero As String
    Private _dataHoraAtual As DateTime
    ''' <summary>
    ''' PrintingSystem and grid link shared by every ImpressaoDocumento80Col call. The link is
    ''' rebound to the grid passed in each time and appended to a new composite link.
    ''' </summary>
    Private ps As New DevExpress.XtraPrinting.PrintingSystem()
    Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(ps)
    Private _codigoProdutoBarras As Integer
    Private _valorProdutoBarras As Decimal
    Private _qtdProdutoBarras As Decimal
    Private _possuiInternet As Boolean
    Private _corForeColorTile As String
    ''' <summary>
    ''' Position in the 17-colour cycle of GeraCorDinamicaTile. It starts at 1 and wraps back to 1
    ''' after 17.
    ''' </summary>
    Dim contadorCoresTile As Integer = 1
    Private _controleLicencaOcorrencia As String
    Private _carregaEventoPizza As Boolean
    Private _carregaEventoHamburguer As Boolean
    Private _carregaEventoCombo As Boolean
    Private _carregaEventoPesquisaProduto As Boolean
    Private _carregaEventoVendasCheckProduto As Boolean
    Private _carregaEventoCheckProdutosGridDelivery As Boolean
    Private _spoolQtd As Long
    ''' <summary>
    ''' Single alert control for every notice shown by SpoolChecagemImpressaoPendente. Its list of
    ''' open alert forms is what keeps a new notice from appearing while one is still visible.
    ''' </summary>
    Dim alertMsg As New DevExpress.XtraBars.Alerter.AlertControl
    Dim msg As New System.Windows.Forms.Message
    ''' <summary>
    ''' Player for the looping alert sound. AtivarSom(True) replaces it each time and
    ''' AtivarSom(False) stops the last one built.
    ''' </summary>
    Dim tocaSom As System.Media.SoundPlayer
    ''' <summary>
    ''' True while the dialog opened from an alert click is on screen. While it is set, the
    ''' pending-print notice is not raised again.
    ''' </summary>
    Dim spoolAberto As Boolean = False
    Private _qtdArquivosFiscais As Long
    Private _arquivosFiscaisJaAvisado As Boolean
    ''' <summary>
    ''' Decides what a click on the alert body opens: True opens the print spool screen, False the
    ''' fiscal menu. Each branch of SpoolChecagemImpressaoPendente sets it just before showing its
    ''' notice.
    ''' </summary>
    Dim exibirFormSpool As Boolean = True
    Private _nfceCupomOffLine As Integer

    ''' <summary>
    ''' Win32 calls used by FocaFormulario to bring the process window forward and then give
    ''' keyboard focus to a form.
    ''' </summary>
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal hWnd As IntPtr) As Integer
    Private Declare Function SetFocus Lib "user32.dll" (ByVal hWnd As IntPtr) As Integer

    ''' <summary>
    ''' Count of NFC-e coupons not yet sent, set by callers. SpoolChecagemImpressaoPendente raises
    ''' the offline notice when the count is above zero and the register emits NFC-e in offline
    ''' mode.
    ''' </summary>
    Public Property NfceCupomOffLine() As Integer
        Get
            Return _nfceCupomOffLine
        End Get
        Set(ByVal value As Integer)
            _nfceCupomOffLine = value
        End Set
    End Property

    ''' <summary>
    ''' Once True, the fiscal-files notice is not shown again. SpoolChecagemImpressaoPendente sets
    ''' it right after showing that notice, and only outside code clears it.
    ''' </summary>
    Public Property ArquivosFiscaisJaAvisado() As Boolean
        Get
            Return _arquivosFiscaisJaAvisado
        End Get
        Set(ByVal value As Boolean)
            _arquivosFiscaisJaAvisado = value
        End Set
    End Property

    ''' <summary>
    ''' Number of fiscal files not yet synchronized. A positive value triggers the one-time notice
    ''' in SpoolChecagemImpressaoPendente.
    ''' </summary>
    Public Property QtdArquivosFiscais() As Long
        Get
            Return _qtdArquivosFiscais
        End Get
        Set(ByVal value As Long)
            _qtdArquivosFiscais = value
        End Set
    End Property

    ''' <summary>
    ''' Number of orders waiting in the print spool. A positive value raises the pending-print
    ''' notice with its print-all and clear-all buttons.
    ''' </summary>
    Public Property SpoolQtd() As Long
        Get
            Return _spoolQtd
        End Get
        Set(ByVal value As Long)
            _spoolQtd = value
        End Set
    End Property

    Public Property CarregaEventoCheckProdutosGridDelivery() As Boolean
        Get
            Return _carregaEventoCheckProdutosGridDelivery
        End Get
        Set(ByVal value As Boolean)
            _carregaEventoCheckProdutosGridDelivery = value
        End Set
    End Property

    Public Property CarregaEventoVendasCheckProduto() As Boolean
        Get
            Return _carregaEventoVendasCheckProduto
        End Get
        Set(ByVal value As Boolean)
            _carregaEventoVendasCheckProduto = value
        End Set
    End Property

    Public Property CarregaEventoPesquisaProduto() As Boolean
        Get
            Return _carregaEventoPesquisaProduto
        End Get
        Set(ByVal value As Boolean)
            _carregaEventoPesquisaProduto = value
        End Set
    End Property

    Public Property CarregaEventoCombo() As Boolean
        Get
            Return _carregaEventoCombo
        End Get
        Set(ByVal value As Boolean)
            _carregaEventoCombo = value
        End Set
    End Property

    Public Property CarregaEventoHamburguer() As Boolean
        Get
            Return _carregaEventoHamburguer
        End Get
        Set(ByVal value As Boolean)
            _carregaEventoHamburguer = value
        End Set
    End Property

    Public Property CarregaEventoPizza() As Boolean
        Get
            Return _carregaEventoPizza
        End Get
        Set(ByVal value As Boolean)
            _carregaEventoPizza = value
        End Set
    End Property

    Public Property ControleLicencaOcorrencia() As String
        Get
            Return _controleLicencaOcorrencia
        End Get
        Set(ByVal value As String)
            _controleLicencaOcorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' Text colour that goes with the last background returned by GeraCorDinamicaTile, in the same
    ''' "R;G;B" or name form. Read it right after each call, because the next call overwrites it.
    ''' </summary>
    Public Property CorForeColorTile() As String
        Get
            Return _corForeColorTile
        End Get
        Set(ByVal value As String)
            _corForeColorTile = value
        End Set
    End Property

    Public Property PossuiInternet() As Boolean
        Get
            Return _possuiInternet
        End Get
        Set(ByVal value As Boolean)
            _possuiInternet = value
        End Set
    End Property

    ''' <summary>
    ''' Quantity decoded by TrataCodigoBarrasBalanca. It is reset to 0 at the start of every decode,
    ''' so it stays 0 after a rejected barcode.
    ''' </summary>
    Public Property QtdProdutoBarras() As Decimal
        Get
            Return _qtdProdutoBarras
        End Get
        Set(ByVal value As Decimal)
            _qtdProdutoBarras = value
        End Set
    End Property

    ''' <summary>
    ''' Price decoded or computed by TrataCodigoBarrasBalanca for the last barcode. It is 0 whenever
    ''' the barcode was rejected.
    ''' </summary>
    Public Property ValorProdutoBarras() As Decimal
        Get
            Return _valorProdutoBarras
        End Get
        Set(ByVal value As Decimal)
            _valorProdutoBarras = value
        End Set
    End Property

    ''' <summary>
    ''' Product code taken from characters 3 to 7 of the last weighed barcode. It is 0 when the text
    ''' was not numeric, not 13 long or had the wrong leading digit.
    ''' </summary>
    Public Property CodigoProdutoBarras() As Integer
        Get
            Return _codigoProdutoBarras
        End Get
        Set(ByVal value As Integer)
            _codigoProdutoBarras = value
        End Set
    End Property

    Public Property DataHoraAtual() As Date
        Get
            Return _dataHoraAtual
        End Get
        Set(ByVal value As Date)
            _dataHoraAtual = value
        End Set
    End Property

    Public Property VersaoSomenteNumero() As String
        Get
            Return _versaoSomenteNumero
        End Get
        Set(ByVal value As String)
            _versaoSomenteNumero = value
        End Set
    End Property

    Public Property VersaoNomeCompleto() As String
        Get
            Return _versaoNomeCompleto
        End Get
        Set(ByVal value As String)
            _versaoNomeCompleto = value
        End Set
    End Property

    ''' <summary>
    ''' Wires this instance into the module-level globals. utilitarios, cadastro, licenca and
    ''' funcoesLocais are filled only while still empty, so the first call wins for them.
    ''' vendasFuncoes is replaced on every call. Call this before any method here that reads those
    ''' globals.
    ''' </summary>
    Public Sub SetVendasLancamento(ByVal _vendasFuncoes As TorvaBex.Vendas, ByVal _cadastro As Operacoes, ByVal _licenca As GwLicenca.Gw.Licenca)
        If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
        If IsNothing(cadastro) Then cadastro = _cadastro
        If IsNothing(licenca) Then licenca = _licenca
        If IsNothing(funcoesLocais) Then funcoesLocais = Me
        vendasFuncoes = _vendasFuncoes
    End Sub

    ''' <summary>
    ''' Hooks the three alert events before any notice can be shown. A body click opens a screen, a
    ''' closing form stops the sound and hides the buttons, and a button click prints or clears the
    ''' spool.
    ''' </summary>
    Sub New()
        AddHandler alertMsg.AlertClick, AddressOf alertMsg_ButtonClick
        AddHandler alertMsg.FormClosing, AddressOf alertMsg_Close
        AddHandler alertMsg.ButtonClick, AddressOf alertMsg_ButtonsClick
        ' The two alert buttons are created hidden. Each notice turns them on only when it needs
        ' them.
        CriarBotoesAlerta()
    End Sub

    ''' <summary>
    ''' Builds the clear-all and print-all buttons with icons scaled to 24x24, hidden by default.
    ''' Their Name values are the keys used to look them up in SpoolChecagemImpressaoPendente and
    ''' alertMsg_Close and to dispatch clicks in alertMsg_ButtonsClick. Renaming one means changing
    ''' all of those places.
    ''' </summary>
    Private Sub CriarBotoesAlerta()
        Try
            Dim alertDeletarTudo As New DevExpress.XtraBars.Alerter.AlertButton(New Bitmap(My.Resources.elevadoDeletar, New Size(24, 24))) With _
                {.Name = "btnLimparImpressao", .Hint = "Excluir Todas", .Visible = False}
            Dim alertImprimir As New DevExpress.XtraBars.Alerter.AlertButton(New Bitmap(My.Resources.impressora40x40, New Size(24, 24))) With _
                {.Name = "btnImprimir", .Hint = "Imprimir Todas", .Visible = False}
            If Not IsNothing(alertMsg) Then
                ' Clearing first keeps the collection at exactly these two buttons, even if this
                ' runs again.
                alertMsg.Buttons.Clear()
                alertMsg.Buttons.Add(alertDeletarTudo)
                alertMsg.Buttons.Add(alertImprimir)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Checks three conditions in a fixed order: offline NFC-e coupons, then pending prints, then
    ''' unsynchronized fiscal files. Each branch shows its alert only when the alert control lists
    ''' no open alert form, so a visible notice blocks the others until it is closed or clicked. A
    ''' blocked notice can only appear when this method runs again.
    ''' </summary>
    Public Sub SpoolChecagemImpressaoPendente(ByVal formularioChamada As Form)
        Try
            ' Offline-coupon notice. It needs NFC-e as the active emitter, offline mode switched
            ' on and at least one pending coupon. Its buttons are hidden, and a click opens the
            ' fiscal menu because exibirFormSpool is set to False.
            If configuracao.Caixa.EmissorAtivo = MireVel.ModeloEmissor.NFCE And configuracao.Caixa.NfceOffLine Then
                If _nfceCupomOffLine > 0 Then
                    Dim c = alertMsg.AlertFormList
                    ' An open alert form means a notice is already on screen, and the empty branch
                    ' leaves it as it is.
                    If c.Count > 0 Then
                    Else
                        exibirFormSpool = False
                        alertMsg.Buttons.Item("btnImprimir").Visible = False
                        alertMsg.Buttons.Item("btnLimparImpressao").Visible = False
                        alertMsg.Show(formularioChamada, "Envio Pendente Gw", "Existe " & _nfceCupomOffLine & " Cupon(s) não enviado(s).", "Existe " & _nfceCupomOffLine & " Cupon(s) Off-Line não Enviado(s).", _
        My.Resources.elevadoRelatoriosCupons, msg)
                    End If
                End If
            End If
            ' Pending-print notice, skipped while the spool dialog is open (spoolAberto) so
            ' printing from that dialog is not interrupted by a notice for the same jobs. It shows
            ' both print buttons and starts the looping sound, which keeps playing until the alert
            ' is clicked or closed.
            If _spoolQtd > 0 And Not spoolAberto Then
                Dim c = alertMsg.AlertFormList
                If c.Count > 0 Then
                Else
                    exibirFormSpool = True
                    alertMsg.Buttons.Item("btnImprimir").Visible = True
                    alertMsg.Buttons.Item("btnLimparImpressao").Visible = True
                    alertMsg.Show(formularioChamada, "Impressão Pendente Gw", "Existe " & _spoolQtd & " Pedido(s) não Impresso(s).", "Existe " & _spoolQtd & " Pedido(s) não Impresso(s).", _
              My.Resources.impressao40Col40x40, msg)
                    Me.AtivarSom(True)
                End If
            End If
            ' Fiscal-files notice, shown only once. ArquivosFiscaisJaAvisado is set right after it
            ' is shown, so later passes skip it even while the count stays positive. Like the
            ' coupon notice, a click on it opens the fiscal menu.
            If ArquivosFiscaisJaAvisado = False And QtdArquivosFiscais > 0 Then
                Dim c = alertMsg.AlertFormList
                If c.Count > 0 Then
                Else
                    exibirFormSpool = False
                    alertMsg.Show(formularioChamada, "Arquivos Fiscais", "Existe " & _qtdArquivosFiscais & " arquivo(s) não sincronizado(s) com o provedor.", "Existe " & _qtdArquivosFiscais & " arquivo(s) não sincronizado(s) com o provedor.", _
            My.Resources.CancelarPadrao32x32, msg)
                    ArquivosFiscaisJaAvisado = True
                    Me.AtivarSom(True)
                End If
            End If
        Catch ex As Exception
            ' Failures are logged and not rethrown, so a failed check does not reach the caller.
            GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Starts or stops the looping delivery sound. A new player is built on each start. Stopping
    ''' uses the last player built and does nothing when none exists. Any exception is swallowed.
    ''' </summary>
    Public Sub AtivarSom(ByVal ativar As Boolean)
        Try
            If ativar Then
                tocaSom = New System.Media.SoundPlayer(My.Resources.delivery)
                tocaSom.PlayLooping()
            Else
                If Not IsNothing(tocaSom) Then tocaSom.Stop()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Centres the visible buttons of a layout by sizing a left spacer to half the free width. Only
    ''' items tagged "btn" with LayoutVisibility.Always are counted. Example: a 1000-wide form with
    ''' three 200-wide buttons leaves 400, so the spacer gets 200 as both its minimum and maximum
    ''' width, which fixes it in place.
    ''' </summary>
    Public Sub CentralizaBotoesMenuNovo(ByVal formulario As Form, ByVal layoutControlBase As DevExpress.XtraLayout.LayoutControl, ByVal lciEspacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem)
        Try
            Dim larguraForm = formulario.Width
            Dim larguraBotoes = 0
            Dim espacoRestante = 0
            For I = 0 To layoutControlBase.Items.Count - 1
                If layoutControlBase.Items(I).Tag = "btn" And layoutControlBase.Items(I).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    larguraBotoes = larguraBotoes + layoutControlBase.Items(I).Width
                End If
            Next
            espacoRestante = larguraForm - larguraBotoes
            ' espacoRestante is an Integer, so the halved value is rounded back to a whole number.
            ' An odd 401 gives 200.5, which is stored as 200 under banker's rounding.
            espacoRestante = espacoRestante / 2
            lciEspacoEsquerdo.MinSize = New System.Drawing.Size(espacoRestante, 0)
            lciEspacoEsquerdo.MaxSize = New System.Drawing.Size(espacoRestante, 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one column to a LookUpEdit dropdown. Passing limparColunas as True starts a new column
    ''' set and makes this column the key: ValueMember and DisplayMember both become
    ''' nomeCampoVisivel, or nomeBd when that is empty. Calls with False only append columns and
    ''' leave the key alone, so the first call for a combo must pass True. Example: ("id", "Código")
    ''' with True, then ("nome", "Nome") with False, gives two columns with id as both members.
    ''' </summary>
    Public Sub CriaColunaLookEdit(ByVal combo As LookUpEdit, ByVal limparColunas As Boolean, ByVal nomeBd As String, ByVal Caption As String, Optional ByVal nomeCampoVisivel As String = "", Optional ByVal alinhamento As HorzAlignment = HorzAlignment.Default, Optional ByVal formatacao As String = "",
                                  Optional ByVal tipoFormatacao As FormatType = FormatType.None, Optional ByVal ordenacao As DevExpress.Data.ColumnSortOrder = DevExpress.Data.ColumnSortOrder.None, Optional ByVal visivel As Boolean = True)
        Try
            Dim Coluna As New LookUpColumnInfo
            If limparColunas Then combo.Properties.Columns.Clear()
            With Coluna
                .Alignment = alinhamento
                .Caption = Caption
                .FieldName = nomeBd
                .FormatString = formatacao
                .FormatType = tipoFormatacao
                .SortOrder = ordenacao
                .Visible = visivel
            End With
            ' The placeholder text is set again on every call, whatever limparColunas says.
            combo.Properties.NullText = "Selecione..."
            If limparColunas Then
                If nomeCampoVisivel = "" Then nomeCampoVisivel = nomeBd
                combo.Properties.ValueMember = nomeCampoVisivel
                combo.Properties.DisplayMember = nomeCampoVisivel
            End If
            combo.Properties.Columns.Add(Coluna)
        Catch ex As Exception
            GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Handles a click on the alert body. The alert closes and the sound stops before the modal
    ''' screen opens, and exibirFormSpool, as left by the notice that was shown, picks that screen.
    ''' spoolAberto stays True for the whole ShowDialog and is reset on both the normal and the
    ''' error path.
    ''' </summary>
    Private Sub alertMsg_ButtonClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertClickEventArgs)
        Try
            spoolAberto = True
            e.AlertForm.Close()
            Me.AtivarSom(False)
            If exibirFormSpool Then
                ' Screens are created once and kept in their global variables, so later clicks
                ' reopen the same instance.
                If IsNothing(form_impressor_spool) Then form_impressor_spool = New frm_impressor_spool
                form_impressor_spool.ShowDialog()
            Else
                If IsNothing(form_menu_fiscal) Then form_menu_fiscal = New frm_menu_fiscal
                form_menu_fiscal.ShowDialog()
            End If
            spoolAberto = False
        Catch ex As Exception
            spoolAberto = False
        End Try
    End Sub

    ''' <summary>
    ''' Routes the two alert buttons by name to print-all or clear-all. Exceptions from either
    ''' method are not caught here.
    ''' </summary>
    Private Sub alertMsg_ButtonsClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertButtonClickEventArgs)
        If e.ButtonName = "btnImprimir" Then SpoolImpressaoImrpimir()
        If e.ButtonName = "btnLimparImpressao" Then SpoolExcluirOcorrencias()
    End Sub

    ''' <summary>
    ''' Runs whenever an alert form closes, including after a body click. It hides both buttons
    ''' again and stops the sound, so the next notice starts silent and without buttons unless its
    ''' own branch turns them on.
    ''' </summary>
    Private Sub alertMsg_Close(sender As Object, e As DevExpress.XtraBars.Alerter.AlertFormClosingEventArgs)
        Try
            alertMsg.Buttons.Item("btnImprimir").Visible = False
            alertMsg.Buttons.Item("btnLimparImpressao").Visible = False
            Me.AtivarSom(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Brings the application's main window to the foreground, then puts keyboard focus on the
    ''' given form's handle. Failures are rethrown as a new exception that carries only the message.
    ''' </summary>
    Public Sub FocaFormulario(ByVal form As Form)
        Try
            Dim p As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()
            SetForegroundWindow(p.MainWindowHandle)
            SetFocus(form.Handle)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a print preview of a grid on A4, in portrait or landscape, optionally with a chart
    ''' above it. The chart is copied through a memory stream into a separate ChartControl, so the
    ''' copy can be resized for paper while the on-screen control keeps its size. The store logo
    ''' comes from a local cache, is downloaded when missing and falls back to an embedded image. It
    ''' goes into the page header next to period, print time, operator and store name.
    ''' </summary>
    Public Sub ImpressaoDocumento80Col(ByVal grdControl As DevExpress.XtraGrid.GridControl, ByVal grdViewRelatorio As GridView, ByVal tituloRelatorio As String, ByVal periodoImpressao As String, Optional ByVal grafico As ChartControl = Nothing, Optional ByVal modoPaisagem As Boolean = False)
        Try
            'Instância um link de impressão composto
            Dim cpsLink = New CompositeLink(New DevExpress.XtraPrinting.PrintingSystem())
            Dim grafLink As New PrintableComponentLink 'grafico
            Dim compLink As New PrintableComponentLink 'grid
            Dim pageHeaderFooter As PageHeaderFooter
            Dim enderecoLogoMarca As String = ""
            Dim logoMarca As String = ""
            Dim dadosCliente As String
            Dim logoMarcaImagem As Image
            Dim ponteiroInserirImagem As Integer

            Dim printTool As DevExpress.XtraPrinting.PrintTool

            Dim nomeFonte As String = ""
            Dim imgLogoCliente As Bitmap
            Dim grafPrint As ChartControl
            Dim ms As New System.IO.MemoryStream

            'Definindo o nome da fonte
            nomeFonte = "Cambria"
            'Atribui o componente ao link

            link.Component = grdControl

            'Definir o papel como A4
            link.PaperKind = System.Drawing.Printing.PaperKind.A4
            'Definir o modo paisagem
            link.Landscape = modoPaisagem

            ' The chart copy is forced to 930x250 in landscape or 600x250 in portrait and printed
            ' with Zoom, so it scales to fit the page. Its link is added to the composite before
            ' the grid link, so it prints above the grid.
            If Not IsNothing(grafico) Then
                grafPrint = New ChartControl
                ' The stream has to be rewound after saving, or LoadFromStream would start reading
                ' at its end.
                grafico.SaveToStream(ms)
                ms.Position = 0
                grafPrint.LoadFromStream(ms)
                'Força o diagrama para 600x250 apenar para a impressão
                If modoPaisagem Then
                    grafPrint.Width = 930
                    grafPrint.Height = 250
                Else
                    grafPrint.Width = 600
                    grafPrint.Height = 250
                End If
                'Define o tamanho de impressão para o encaixar no papel
                grafPrint.OptionsPrint.SizeMode = PrintSizeMode.Zoom
                'Agora garina que a miniatura no compoente não seja afetada
                grafico.OptionsPrint.SizeMode = PrintSizeMode.Zoom

                'Define o papel como A4
                grafLink.PaperKind = System.Drawing.Printing.PaperKind.A4
                grafLink.Component = grafPrint
                'definindo o link em paisagem
                grafLink.Landscape = modoPaisagem
                cpsLink.Links.Add(grafLink)
            End If
            'Adicionando os links
            cpsLink.Links.Add(link)

            ' The logo step has its own Try. Any failure here, such as a failed download or an
            ' unreadable file, is only written to the debug output, and the report is still built.
            Try
                'Agora baixar a imagem caso não exista no temporario
                If Not File.Exists(Application.StartupPath & "\TempImg\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg") Then
                    utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & "/gwfuncoes/imagens/logo/" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg", Application.StartupPath & "\TempImg\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg")
                End If
                If File.Exists(Application.StartupPath & "\TempImg\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg") Then
                    imgLogoCliente = New Bitmap(Application.StartupPath & "\TempImg\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg")
                Else
                    imgLogoCliente = New Bitmap(My.Resources.logoGw)
                End If

                Dim myCallBack As Image.GetThumbnailImageAbort = AddressOf ThumbnailCallback
                ' A 100x60 thumbnail becomes the composite link's first image, index 0, which the
                ' "[Image 0]" header placeholder below refers to. The full bitmap is disposed
                ' right away, which releases the lock GDI+ holds on the cached file.
                Dim mysmallImage As Image = imgLogoCliente.GetThumbnailImage(100, 60, myCallBack, IntPtr.Zero)
                imgLogoCliente.Dispose()
                cpsLink.Images.Add(mysmallImage)

            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try

            ''' Agora definir o papel de cada link para A4

            cpsLink.PaperKind = System.Drawing.Printing.PaperKind.A4

            'Agora definir o modo paisagem
            cpsLink.Landscape = modoPaisagem


            pageHeaderFooter = TryCast(cpsLink.PageHeaderFooter, PageHeaderFooter)


            logoMarca = "[Image 0]"
            ' Four header lines separated by CR+LF. The operator shown is the manager name held in
            ' vendasFuncoes.Abertura, which VerificaNivelAcessoUsuario fills in.
            dadosCliente = "Período: " & periodoImpressao & Chr(13) & Chr(10) & "Data Impressão: " & DateTime.Now & Environment.NewLine & "Operador: " & vendasFuncoes.Abertura.NomeCompletoGerente & Chr(13) & Chr(10) & "Empresa: " & licenca.Cliente(0).DadosFiscais.Fantasia

            pageHeaderFooter.Header.Content.Clear()
            ' The three strings fill the header's left, centre and right sections in that order:
            ' client data, report title, logo. LineAlignment Far pushes them to the bottom of the
            ' header band.
            pageHeaderFooter.Header.Content.AddRange(New String() {dadosCliente, tituloRelatorio, logoMarca})
            pageHeaderFooter.Header.LineAlignment = BrickAlignment.Far
            pageHeaderFooter.Header.Font = New Font("Tahoma", 8.25, FontStyle.Regular)
            'Eventos da geração do relatório
            AddHandler cpsLink.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

            ' The footer handler is attached to this composite link before CreateDocument, which
            ' raises CreateMarginalFooterArea while the pages are built.
            cpsLink.CreateDocument()

            ' The preview opens in the ribbon dialog, from which the user prints or exports.
            printTool = New PrintTool(cpsLink.PrintingSystemBase)
            printTool.ShowRibbonPreviewDialog()

        Catch ex As Exception
            ' Rethrown as a new exception with the same message, so callers see this method as
            ' where it was thrown.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Abort callback that Image.GetThumbnailImage requires. Returning False never asks for an
    ''' abort.
    ''' </summary>
    Public Function ThumbnailCallback() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Draws the footer on every page of the report. A "Página {0} de {1}" counter, current page of
    ''' total, is aligned to the far side, and the system's full version text to the near side. Both
    ''' use 8-point Tahoma on a transparent background, and the zero-width rectangle with AutoWidth
    ''' lets each brick size itself to its text.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Try
            'Definir o formato que o texto de páginação deve apareser seguindo o padrão da página de erros
            Dim pageInfoFormat As String = "Página {0} de {1}"
            e.Graph.Font = New Font("Tahoma", 8, FontStyle.Regular)
            e.Graph.BackColor = Color.Transparent

            'Constrói a área da página
            Dim rec = New RectangleF(0, 0, 0, e.Graph.Font.Height)

            'Instância a variável que irá chamar todo o processamento de impressão
            Dim PageInfoBrickLeft As PageInfoBrick

            'Instância a variável que irá chamar todo o processamento de impressão

            Dim PageInfoBrickRight As PageInfoBrick

            'Definy que o alinhamento será dado pópr um objeto de páginação


            PageInfoBrickLeft = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, pageInfoFormat, Color.Black, rec,
                                                     BorderSide.None)
            PageInfoBrickLeft.Alignment = BrickAlignment.Far
            PageInfoBrickLeft.AutoWidth = True

            PageInfoBrickRight = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, mdl_formularios.utilitarios.VersaoSistemaCompleto, Color.Black, rec,
                                                     BorderSide.None)
            PageInfoBrickRight.Font = New Font("Tahoma", 8, FontStyle.Regular)
            PageInfoBrickRight.Alignment = BrickAlignment.Near
            PageInfoBrickRight.AutoWidth = True

        Catch ex As Exception
            GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides (True) or shows (False) the cart panel and the bill-closing panel of the touch sales
    ''' form. The form is created first if it does not exist yet.
    ''' </summary>
    Public Sub OcultaCamposFormVendas(ByVal ocultar As Boolean)
        Try
            If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
            form_mesa_cartao_balcao_touch.lciPnlCarrinho.Visibility = IIf(ocultar, DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)
            form_mesa_cartao_balcao_touch.lciFechamentoConta.Visibility = IIf(ocultar, DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)
        Catch ex As Exception
            GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the product list used by the sales combos and the subgroup ordering for the licensed
    ''' store. The store id is set before the loads because they read it. Errors are logged, and the
    ''' caller carries on without the data.
    ''' </summary>
    Public Sub CarregaCadastrosPadroes()
        Try
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.COMBO, "")
            cadastro.Produtos.CarregaSubGrupoPorOrdem()
        Catch ex As Exception
            GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Shuts the application down. Open forms are walked from the last index to the first because
    ''' disposing one removes it from Application.OpenForms, and a forward loop would skip entries.
    ''' The loading form and the two sales forms are not disposed here and are left to
    ''' Application.Exit. A failure on one form is ignored so the rest are still disposed.
    ''' </summary>
    Public Sub FechaSistema()
        Try
            Try
                For I = Application.OpenForms.Count - 1 To 0 Step -1
                    Try
                        If Application.OpenForms(I).Name = "frm_load_sistema" Or Application.OpenForms(I).Name = "frm_mesa_cartao_balcao_teclado" Or Application.OpenForms(I).Name = "frm_mesa_cartao_balcao_touch" Then

                        Else
                            Application.OpenForms(I).Dispose()
                        End If
                    Catch ex As Exception
                        Debug.Print("")
                    End Try
                Next
            Catch ex As Exception
            End Try
            Application.Exit()
        Catch exError As Exception
            ' If Exit itself throws, the error is logged and End stops the process at once.
            utilitarios.GravaErroGeral(exError, CytaRio.ModuloSistema.Vendas, True)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Logs the exception through utilitarios under the sales module. If logging itself fails, End
    ''' terminates the process immediately, so any caller of this method can be ended here.
    ''' </summary>
    Public Sub GravaErroGeral(ByVal exError As Exception, Optional ByVal apenasGravaErrorSemFechar As Boolean = False)
        Try
            utilitarios.GravaErroGeral(exError, CytaRio.ModuloSistema.Vendas, True)
        Catch ex As Exception
            End
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sales screen for the module chosen at opening. Configuration is reloaded first so
    ''' the choice follows the current settings. Portaria takes over when its registration is
    ''' enabled, set to open its screen, and the session runs the sales module. The generation
    ''' screen opens if cards are generated already validated, the validation screen otherwise, and
    ''' the method then returns.
    ''' </summary>
    Public Sub AbreTelaVendasSelecionada()
        Try
            configuracao.ObterConfiguracao(0)
            If configuracao.Geral.HabilitarCadastroPortaria = True And configuracao.Geral.PortariaAbrirTelaCadastro = True And vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.Vendas Then
                If configuracao.Geral.PortariaGerarCartaoJaValidado Then
                    If IsNothing(form_portaria_geracao) Then form_portaria_geracao = New frm_portaria_geracao
                    ' The portaria form is turned into an ordinary window, sizable, with a control
                    ' box and a taskbar button, and then shown non-modally.
                    form_portaria_geracao.FormBorderStyle = FormBorderStyle.Sizable
                    form_portaria_geracao.ControlBox = True
                    form_portaria_geracao.MinimizeBox = True
                    form_portaria_geracao.MaximizeBox = True
                    form_portaria_geracao.ShowInTaskbar = True
                    form_portaria_geracao.Show()
                Else
                    If IsNothing(form_portaria_validacao) Then form_portaria_validacao = New frm_portaria_validacao
                    form_portaria_validacao.FormBorderStyle = FormBorderStyle.Sizable
                    form_portaria_validacao.ControlBox = True
                    form_portaria_validacao.MinimizeBox = True
                    form_portaria_validacao.MaximizeBox = True
                    form_portaria_validacao.ShowInTaskbar = True
                    form_portaria_validacao.Show()
                End If
                Exit Sub
            End If
            ' Mesa, cartão and balcão share two forms, one keyboard and one touch. The module only
            ' changes how OcultaCamposFormTeclado sets them up. BILHETERIA opens nothing, and any
            ' unlisted module throws.
            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem
                Case TorvaBex.ModuloCaixaSelecionado.MESA_TECLADO
                    If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
                    form_mesa_cartao_balcao_teclado.Show()
                Case TorvaBex.ModuloCaixaSelecionado.MESA_TOUCH
                    If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
                    form_mesa_cartao_balcao_touch.Show()
                Case TorvaBex.ModuloCaixaSelecionado.BALCAO_TECLADO
                    If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
                    form_mesa_cartao_balcao_teclado.Show()
                Case TorvaBex.ModuloCaixaSelecionado.BALCAO_TOUCH
                    If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
                    form_mesa_cartao_balcao_touch.Show()
                Case TorvaBex.ModuloCaixaSelecionado.BILHETERIA
                Case TorvaBex.ModuloCaixaSelecionado.CARTAO_TECLADO
                    If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
                    form_mesa_cartao_balcao_teclado.Show()
                Case TorvaBex.ModuloCaixaSelecionado.CARTAO_TOUCH
                    If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
                    form_mesa_cartao_balcao_touch.Show()
                Case TorvaBex.ModuloCaixaSelecionado.DELIVERY
                    If IsNothing(form_delivery) Then form_delivery = New frm_delivery
                    form_delivery.Show()
                Case Else
                    Throw New Exception("Módulo selecionado não homologado,operação cancelada!")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the sales screens other than the one passed in, after closing the elevated menu if it
    ''' is visible. The keyboard form is created if missing so the Select Case can read its Name.
    ''' Each form is closed through its own method, and closing the keyboard form also hides the map
    ''' form.
    ''' </summary>
    Public Sub FechaFormulariosNaoSelecionados(ByVal formulario As Form)
        Try
            If Not IsNothing(form_menu_elevado) Then
                If form_menu_elevado.Visible Then form_menu_elevado.Close()
            End If
            If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            Dim listaFormularios As New List(Of Form)
            listaFormularios.Add(form_delivery)
            listaFormularios.Add(form_mesa_cartao_balcao_touch)
            listaFormularios.Add(form_mesa_cartao_balcao_teclado)

            For Each a As Form In listaFormularios
                ' Reference comparison, so the form passed in is skipped even though it is in the
                ' list. The others are then matched by Name.
                If a IsNot formulario Then
                    Select Case a.Name
                        Case form_delivery.Name
                            form_delivery.Fechar()
                        Case form_mesa_cartao_balcao_touch.Name
                            form_mesa_cartao_balcao_touch.FecharFormulario()
                        Case form_mesa_cartao_balcao_teclado.Name
                            form_mesa_cartao_balcao_teclado.Fechar()
                            form_mesa_cartao_botao_mapa.Hide()
                    End Select
                End If
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the cash drawer. A print request of type AbreGaveta for all sectors of the store is
    ''' prepared first. Outside gerencial mode with an ECF emitter, the ECF drives the drawer
    ''' directly when it can be activated. Otherwise, and always for NFC-e, NF-e or gerencial mode,
    ''' the request is queued through impressor.GravaSolicitacaoImpressor. Any error, including an
    ''' unsupported emitter, is swallowed, so the caller gets no sign of failure.
    ''' </summary>
    Public Sub AbreGavetaDinheiro()
        Try
            Dim cls_impressao As New MireVel.cls_dados_consulta_impressora
            Dim emitirEstorno As Boolean
            cls_impressao.ModuloVenda = CytaRio.ModuloVendaEnum.LancamentoProdutos
            cls_impressao.NumeroControle = 0
            cls_impressao.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.AbreGaveta
            cls_impressao.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.Todos
            cls_impressao.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.Todos
            cls_impressao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            If Not licenca.Cliente(0).Modulos.ModoGerencial Then
                Select Case configuracao.Caixa.EmissorAtivo
                    Case MireVel.ModeloEmissor.ECF
                        If vendasFuncoes.fiscal.Ecf.AtivarEcf() Then
                            vendasFuncoes.fiscal.Ecf.Desativar()
                            vendasFuncoes.fiscal.Ecf.AbreGaveta()
                        Else
                            impressor.GravaSolicitacaoImpressor(cls_impressao, True)
                        End If
                    Case MireVel.ModeloEmissor.NFCE, MireVel.ModeloEmissor.NFE
                        impressor.GravaSolicitacaoImpressor(cls_impressao, True)
                    Case Else
                        Throw New Exception("Módulo não homologado!")
                End Select
            Else
                impressor.GravaSolicitacaoImpressor(cls_impressao, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds one tile to a TileGroup. Colours come as "R;G;B" strings or as .NET colour names, and
    ''' empty strings become white background and black text. A digit as first character selects the
    ''' RGB path, which needs at least three parts. With fewer parts the colour stays unset, and
    ''' values Color.FromArgb rejects (outside 0 to 255, or not numbers) are ignored. The text is
    ''' put in proper case and reused for the tooltip.
    ''' </summary>
    Public Sub TileAdicionaGrupoItem(ByVal textoGrupo As String, ByVal tagGrupo As String, ByVal ddContainer As DevExpress.XtraBars.Navigation.TileBarDropDownContainer, ByVal grupo As DevExpress.XtraEditors.TileGroup, ByVal indice As Integer, ByVal setor As SetorTileEvento, Optional ByVal corBackColor As String = "", Optional ByVal corForeColor As String = "", Optional ByVal tamanho As TileItemSize = TileItemSize.Wide,
                                     Optional ByVal icone As Bitmap = Nothing, Optional ByVal fonte As Font = Nothing, Optional ByVal tamanhoImagem As Size = Nothing, Optional ByVal alinhamentoImagem As TileItemContentAlignment = TileItemContentAlignment.TopLeft, Optional ByVal posicaoYimagem As Integer = 0, Optional ByVal alinhamentoTexto As TileItemContentAlignment = TileItemContentAlignment.BottomLeft,
                                     Optional ByVal posicaoXimagem As Integer = 0, Optional ByVal alinhamentoTextoHorizontal As HorzAlignment = HorzAlignment.Default)
        Try
            Dim oTileItemElement = New TileItemElement
            Dim oTileItem As New TileItem
            Dim oTileItemBar As New DevExpress.XtraBars.Navigation.TileBarItem
            Dim superTip1 As SuperToolTip = New SuperToolTip
            Dim args1 As SuperToolTipSetupArgs = New SuperToolTipSetupArgs
            Dim margens = New Padding()
            margens.All = 2
            Dim estilo = TileControlImageToTextAlignment.Top

            If corBackColor = "" Then corBackColor = "255;255;255"
            If corForeColor = "" Then corForeColor = "0;0;0"
            ' A default Size has width 0, so an omitted image size becomes 32x32.
            If tamanhoImagem.Width = 0 Then
                tamanhoImagem = New Size With {.Height = 32, .Width = 32}
            End If

            oTileItem.AppearanceItem.Normal.BorderColor = Color.LightGray

            textoGrupo = StrConv(textoGrupo, VbStrConv.ProperCase)
            oTileItemElement.Text = textoGrupo
            oTileItem.Tag = tagGrupo
            oTileItem.ItemSize = tamanho
            args1.ShowFooterSeparator = True
            args1.Title.Text = "Menu"
            args1.Contents.Text = textoGrupo
            args1.Footer.Text = "Gw"
            args1.Contents.ImageOptions.Image = icone
            superTip1.Setup(args1)
            oTileItem.SuperTip = superTip1

            If Not IsNothing(icone) Then
                oTileItemElement.ImageOptions.Image = icone
                oTileItemElement.ImageOptions.ImageAlignment = alinhamentoImagem
                ' An explicit image position is applied only for a positive Y. With Y at 0 the
                ' alignment alone places the image, even if an X was passed.
                If posicaoYimagem > 0 Then oTileItemElement.ImageOptions.ImageLocation = New Point(posicaoXimagem, posicaoYimagem)
                oTileItemElement.ImageOptions.ImageSize = tamanhoImagem
                oTileItemElement.ImageOptions.ImageScaleMode = TileItemImageScaleMode.Stretch
                oTileItemElement.Appearance.Normal.TextOptions.WordWrap = WordWrap.Default
                oTileItemElement.Appearance.Normal.TextOptions.Trimming = Trimming.Default
            End If
            oTileItemElement.TextAlignment = alinhamentoTexto

            oTileItemBar.ShowItemShadow = DefaultBoolean.True
            oTileItemBar.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Medium
            oTileItemBar.Tag = tagGrupo
            oTileItemBar.Text = textoGrupo
            If Not IsNothing(ddContainer) Then oTileItemBar.DropDownControl = ddContainer
            If Not IsNothing(fonte) Then oTileItem.AppearanceItem.Normal.Font = fonte

            oTileItem.AppearanceItem.Normal.TextOptions.HAlignment = alinhamentoTextoHorizontal
            If corBackColor <> "" Then
                ' Example: "0;114;198" starts with a digit and splits into three parts, giving the
                ' RGB background, while pressed, hovered and selected use fixed light blues. "Red"
                ' takes the name path instead, where normal and pressed both get the named colour.
                If IsNumeric(Mid(corBackColor, 1, 1)) Then
                    Dim corTemp() = Split(corBackColor, ";")
                    If corTemp.Length > 2 Then
                        Try
                            oTileItem.AppearanceItem.Normal.BackColor = Color.FromArgb(corTemp(0), corTemp(1), corTemp(2))
                            oTileItem.AppearanceItem.Pressed.BackColor = Color.FromArgb(146, 192, 224)
                            oTileItem.AppearanceItem.Hovered.BackColor = Color.FromArgb(205, 230, 247)
                            oTileItem.AppearanceItem.Selected.BackColor = Color.FromArgb(205, 230, 247)
                            oTileItemBar.AppearanceItem.Normal.BackColor = Color.FromArgb(corTemp(0), corTemp(1), corTemp(2))
                            oTileItemBar.AppearanceItem.Pressed.BackColor = Color.FromArgb(corTemp(0), corTemp(1), corTemp(2))
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    Try
                        oTileItem.AppearanceItem.Normal.BackColor = Color.FromName(corBackColor)
                        oTileItem.AppearanceItem.Pressed.BackColor = Color.FromName(corBackColor)
                        oTileItemBar.AppearanceItem.Normal.BackColor = Color.FromName(corBackColor)
                        oTileItemBar.AppearanceItem.Pressed.BackColor = Color.FromName(corBackColor)
                    Catch ex As Exception
                    End Try
                End If
            Else
                oTileItem.AppearanceItem.Normal.BackColor = Color.DarkGreen
                oTileItem.AppearanceItem.Pressed.BackColor = Color.DarkGreen
            End If

            If corForeColor <> "" Then
                ' Same split for the text colour. On the RGB path the pressed state is always
                ' white.
                If IsNumeric(Mid(corForeColor, 1, 1)) Then
                    Dim corTemp() = Split(corForeColor, ";")
                    If corTemp.Length > 2 Then
                        Try
                            oTileItem.AppearanceItem.Normal.ForeColor = Color.FromArgb(corTemp(0), corTemp(1), corTemp(2))
                            oTileItem.AppearanceItem.Pressed.ForeColor = Color.FromArgb(255, 255, 255)
                            oTileItemBar.AppearanceItem.Normal.ForeColor = Color.FromArgb(corTemp(0), corTemp(1), corTemp(2))
                            oTileItemBar.AppearanceItem.Pressed.ForeColor = Color.FromArgb(corTemp(0), corTemp(1), corTemp(2))
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    Try
                        oTileItem.AppearanceItem.Normal.ForeColor = Color.FromName(corForeColor)
                        oTileItem.AppearanceItem.Pressed.ForeColor = Color.FromName(corForeColor)
                        oTileItemBar.AppearanceItem.Normal.ForeColor = Color.FromName(corForeColor)
                        oTileItemBar.AppearanceItem.Pressed.ForeColor = Color.FromName(corForeColor)
                    Catch ex As Exception
                    End Try
                End If
            End If

            ' The element is attached only after all appearance is set, and only the TileItem is
            ' added to the group.
            oTileItem.Elements.Add(oTileItemElement)
            grupo.Items.Add(oTileItem)

        Catch ex As Exception
            GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts one TileBarItem, indigo with white text, into the inner bar of a dropdown container,
    ''' with the bar docked to fill it and laid out horizontally. Each call adds a new empty group,
    ''' but the item always goes into group 0, so repeated calls collect their items in the first
    ''' group. An empty tag falls back to the description.
    ''' </summary>
    Public Sub TileAdicionaItensNoGrupo(ByVal descricao As String, ByVal tagItem As String, ByVal indice As Integer, ByVal innerBar As DevExpress.XtraBars.Navigation.TileBar, ByVal ddContainer As DevExpress.XtraBars.Navigation.TileBarDropDownContainer)
        Try
            If tagItem = "" Then tagItem = descricao
            Dim fruitsItem As New DevExpress.XtraBars.Navigation.TileBarItem
            fruitsItem.Text = descricao
            fruitsItem.Tag = tagItem
            fruitsItem.AppearanceItem.Normal.BackColor = Color.Indigo
            fruitsItem.AppearanceItem.Normal.ForeColor = Color.White
            fruitsItem.ShowItemShadow = DefaultBoolean.True
            fruitsItem.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Medium
            fruitsItem.DropDownOptions.AutoHeight = DefaultBoolean.True
            innerBar.Parent = ddContainer
            innerBar.Dock = System.Windows.Forms.DockStyle.Fill

            innerBar.Orientation = System.Windows.Forms.Orientation.Horizontal
            innerBar.Groups.Add(New DevExpress.XtraEditors.TileGroup())
            innerBar.Groups(0).Items.Add(fruitsItem)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the current sale state. With limparNumeroPedido True the whole order is cleared:
    ''' numbers, totals, table and position, attendant, client and delivery data, and both client
    ''' objects are replaced. Item-level fields are cleared on every call, so the method also works
    ''' between items of one order. Afterwards the terminal number is refilled from the license, and
    ''' the extras, assembly, mandatory-item and observation tables and the item list are emptied.
    ''' </summary>
    Public Sub LimpaVariaveisVenda(ByVal limparNumeroPedido As Boolean)
        Try
            If limparNumeroPedido Then
                vendasFuncoes.LancamentoDados.JaValidado = False
                vendasFuncoes.LancamentoDados.NumeroPedido = 0
                vendasFuncoes.LancamentoDados.NumeroPessoas = 0
                vendasFuncoes.LancamentoDados.NumeroIdAdicional = 0
                vendasFuncoes.LancamentoDados.NumeroIdMontagem = 0
                vendasFuncoes.LancamentoDados.NumeroIdObrigatorio = 0
                vendasFuncoes.LancamentoDados.NumeroIdPrincipal = 0
                vendasFuncoes.LancamentoDados.NumeroMesa = 0
                vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = 0
                vendasFuncoes.LancamentoDados.SubTotal = 0
                vendasFuncoes.LancamentoDados.Desconto = 0
                vendasFuncoes.LancamentoDados.Total = 0
                vendasFuncoes.LancamentoDados.Servico = 0
                vendasFuncoes.LancamentoDados.TotalComServico = 0
                vendasFuncoes.LancamentoDados.SenhaPedido = 0
                vendasFuncoes.LancamentoDados.MesaCartao = 0
                vendasFuncoes.LancamentoDados.PosicaoMesa = 0
                vendasFuncoes.LancamentoDados.EntregarMesa = 0
                vendasFuncoes.LancamentoDados.CodigoAtendente = 0
                vendasFuncoes.LancamentoDados.NomeAtendente = ""
                vendasFuncoes.LancamentoDados.CodigoCliente = 0
                vendasFuncoes.LancamentoDados.NomeCompletoCliente = ""
                vendasFuncoes.LancamentoDados.NumeroSequenciaPedido = 0
                vendasFuncoes.LancamentoDados.NumeroControleDelivery = 0
                vendasFuncoes.LancamentoDados.CodigoEntregador = 0
                vendasFuncoes.cadastro.Cliente = New cls_clientes
                cadastro.Cliente = New cls_clientes
            End If


            vendasFuncoes.LancamentoDados.CodigoProduto = 0
            vendasFuncoes.LancamentoDados.Quantidade = 0
            vendasFuncoes.LancamentoDados.ObservacaoPedido = ""
            vendasFuncoes.LancamentoDados.AcrescimoAutomatico = 0
            vendasFuncoes.LancamentoDados.DescontoAutiomatico = 0
            vendasFuncoes.LancamentoDados.QuantidadeTexto = ""
            vendasFuncoes.LancamentoDados.NumeroIdAdicional = 0
            vendasFuncoes.LancamentoDados.NumeroIdObrigatorio = 0
            vendasFuncoes.LancamentoDados.NumeroIdPrincipal = 0
            vendasFuncoes.LancamentoDados.NumeroIdMontagem = 0
            vendasFuncoes.LancamentoDados.Acrescimo = 0
            vendasFuncoes.LancamentoDados.AcrescimoAutomatico = 0
            vendasFuncoes.LancamentoDados.Desconto = 0
            vendasFuncoes.LancamentoDados.DescontoAutiomatico = 0

            ' License data is loaded when empty because the next line reads Cliente(0).
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa

            If Not IsNothing(cadastro.Produtos.DtProdutosAdicionais) Then cadastro.Produtos.DtProdutosAdicionais.Rows.Clear()
            If Not IsNothing(cadastro.Produtos.DtProdutosMontagem) Then cadastro.Produtos.DtProdutosMontagem.Rows.Clear()
            If Not IsNothing(cadastro.Produtos.DtProdutosObrigatorios) Then cadastro.Produtos.DtProdutosObrigatorios.Rows.Clear()
            If Not IsNothing(cadastro.Produtos.Observacao.DtPesquisaObs) Then cadastro.Produtos.Observacao.DtPesquisaObs.Rows.Clear()
            If Not IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
                vendasFuncoes.LancamentoDados.ListagemLancamento.Clear()
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or updates a progress form embedded in the calling form. The form is created on first
    ''' use and reused until BarraFechar drops it. SetParent makes it a child of the caller, so its
    ''' location is in the caller's coordinates: centred horizontally, with its top at half the
    ''' caller's height. An 800x600 caller with a 400-wide bar puts it at (200, 300).
    ''' </summary>
    Public Sub BarraStatus(ByVal formChamada As Form, ByVal valorAtual As Integer, ByVal valorMaximo As Integer, ByVal textoStatus As String)
        Try
            If IsNothing(form_barra_progresso) Then form_barra_progresso = New frm_barra_progresso
            form_barra_progresso.prbStatus.Properties.Maximum = valorMaximo
            form_barra_progresso.prbStatus.EditValue = valorAtual
            form_barra_progresso.lblTexto.Text = textoStatus
            SetParent(form_barra_progresso.Handle, formChamada.Handle)
            form_barra_progresso.Location = New Point(formChamada.Width / 2 - form_barra_progresso.Width / 2, formChamada.Height / 2)
            form_barra_progresso.Show()
            ' DoEvents lets the bar repaint while a long loop holds the UI thread.
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            BarraFechar()
            GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the progress form and drops the reference, so the next BarraStatus builds a fresh one.
    ''' </summary>
    Public Sub BarraFechar()
        Try
            If Not IsNothing(form_barra_progresso) Then form_barra_progresso.Hide()
            form_barra_progresso = Nothing
        Catch ex As Exception
            GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Arranges the sales forms for the selected module, creating both forms if missing.
    ''' Keyboard-form buttons for transfer, ungrouping, unlocking and summaries start visible, and
    ''' the portaria and service items start hidden. Each module then overrides what it needs. Touch
    ''' modules only change the caption beside the number field, and BILHETERIA and DELIVERY keep
    ''' the base state.
    ''' </summary>
    Public Sub OcultaCamposFormTeclado()
        Try
            If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
            form_mesa_cartao_balcao_teclado.lciBtnTransferencia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            form_mesa_cartao_balcao_teclado.lciBtnDesagrupar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            form_mesa_cartao_balcao_teclado.lciBtnDesbloquearLancamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            form_mesa_cartao_balcao_teclado.lciBtnResumoComissoes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            form_mesa_cartao_balcao_teclado.lciBtnResumoMovimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            form_mesa_cartao_balcao_teclado.lciChkBtnPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            form_mesa_cartao_balcao_teclado.lciBtnGerarCartaoPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            form_mesa_cartao_balcao_teclado.lciValidarCartaoPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            form_mesa_cartao_balcao_teclado.lciServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem
                Case TorvaBex.ModuloCaixaSelecionado.MESA_TECLADO
                    form_mesa_cartao_balcao_teclado.lciMesa.Text = "Mesa"
                    form_mesa_cartao_balcao_teclado.lciMesaLancamento.Text = Space(5) & "Mesa"
                    form_mesa_cartao_balcao_teclado.lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciQuantidadeProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciMapaSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciBtnBloquearCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciPctImagemProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciBtnResumoSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciBtnCancelarUltimo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    ' The configuration decides the final visibility of position and attendant.
                    ' The Always values set just above are overwritten either way.
                    If configuracao.Geral.MesaPosicaoMesa Then
                        form_mesa_cartao_balcao_teclado.lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        form_mesa_cartao_balcao_teclado.lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                    If configuracao.Geral.PedirAtendenteModuloCartao Then
                        form_mesa_cartao_balcao_teclado.lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        form_mesa_cartao_balcao_teclado.lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                    form_mesa_cartao_balcao_teclado.lciBtnConsumo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Case TorvaBex.ModuloCaixaSelecionado.MESA_TOUCH
                    form_mesa_cartao_balcao_touch.lcilblNumeroMesaCartao.Text = Space(4) & "Mesa"
                ' Balcão hides every field and button tied to tables and to table management. It
                ' shows the product image and the cancel-last button, and shows service only when
                ' service at the counter is enabled.
                Case TorvaBex.ModuloCaixaSelecionado.BALCAO_TECLADO
                    form_mesa_cartao_balcao_teclado.lciMesaLancamento.Text = Space(5) & "Balcão"
                    form_mesa_cartao_balcao_teclado.lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciQuantidadeProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciMapaSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciBtnBloquearCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciBtnTransferencia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciBtnDesagrupar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciBtnDesbloquearLancamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciBtnResumoComissoes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciBtnResumoSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciPctImagemProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciBtnCancelarUltimo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    If configuracao.Geral.HabilitarServicoBalcao Then
                        form_mesa_cartao_balcao_teclado.lciServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If
                Case TorvaBex.ModuloCaixaSelecionado.BALCAO_TOUCH
                    If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
                    form_mesa_cartao_balcao_touch.lcilblNumeroMesaCartao.Text = Space(4) & "Balcão"
                Case TorvaBex.ModuloCaixaSelecionado.BILHETERIA
                ' Cartão first shows all table-related fields, then narrows them by configuration:
                ' position by MesaPosicaoMesa, deliver-to-table by AgrupaPedidoPelaMesa, attendant
                ' by PedirAtendenteModuloCartao, and consumption by portaria or club integration.
                Case TorvaBex.ModuloCaixaSelecionado.CARTAO_TECLADO
                    form_mesa_cartao_balcao_teclado.lciMesa.Text = "Cartão"
                    form_mesa_cartao_balcao_teclado.lciMesaLancamento.Text = Space(5) & "Cartão"
                    form_mesa_cartao_balcao_teclado.lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciQuantidadeProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciMapaSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciBtnBloquearCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    form_mesa_cartao_balcao_teclado.lciPctImagemProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    form_mesa_cartao_balcao_teclado.lciBtnResumoSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    If configuracao.Geral.MesaPosicaoMesa Then
                        form_mesa_cartao_balcao_teclado.lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        form_mesa_cartao_balcao_teclado.lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                    If configuracao.Geral.AgrupaPedidoPelaMesa Then
                        form_mesa_cartao_balcao_teclado.lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        form_mesa_cartao_balcao_teclado.lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                    If configuracao.Geral.PedirAtendenteModuloCartao Then
                        form_mesa_cartao_balcao_teclado.lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        form_mesa_cartao_balcao_teclado.lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                    If configuracao.Geral.HabilitarCadastroPortaria Or configuracao.Geral.clubeIntegracao Then
                        form_mesa_cartao_balcao_teclado.lciBtnConsumo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        form_mesa_cartao_balcao_teclado.lciBtnConsumo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                    ' Portaria buttons appear only with portaria enabled. Validation is then
                    ' hidden when cards are generated already validated, and generation is hidden
                    ' when PortariaSemGerarCartao is set. With both flags set, only the portaria
                    ' check button remains.
                    If configuracao.Geral.HabilitarCadastroPortaria Then
                        form_mesa_cartao_balcao_teclado.lciChkBtnPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_mesa_cartao_balcao_teclado.lciBtnGerarCartaoPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_mesa_cartao_balcao_teclado.lciValidarCartaoPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        If configuracao.Geral.PortariaGerarCartaoJaValidado Then form_mesa_cartao_balcao_teclado.lciValidarCartaoPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        If configuracao.Geral.PortariaSemGerarCartao Then form_mesa_cartao_balcao_teclado.lciBtnGerarCartaoPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                Case TorvaBex.ModuloCaixaSelecionado.CARTAO_TOUCH
                    form_mesa_cartao_balcao_touch.lcilblNumeroMesaCartao.Text = Space(4) & "Cartão"
                Case TorvaBex.ModuloCaixaSelecionado.DELIVERY
            End Select
        Catch ex As Exception
            GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the observation editor modally for a product and returns the edited text with trailing
    ''' spaces removed. A code of 0 or less throws before any form is shown. The form is reused
    ''' between calls, and idProdutoLancado is written only for a positive id, so with 0 the form
    ''' holds whatever id it had before.
    ''' </summary>
    Public Function ObservacaoAbreTelaEdicao(ByVal codigoProduto As Int64, ByVal idProduto As Int64, ByVal observacao As String) As String
        Try
            If codigoProduto <= 0 Then
                Throw New Exception("Código do Produto não foi intformado!")
            End If
            If IsNothing(form_observacao_edicao) Then form_observacao_edicao = New frm_observacao_edicao
            If idProduto > 0 Then
                form_observacao_edicao.idProdutoLancado = idProduto
            End If
            form_observacao_edicao.codigoProdutoSelecionado = codigoProduto
            form_observacao_edicao.observacao = observacao.TrimEnd
            form_observacao_edicao.ShowDialog()
            observacao = form_observacao_edicao.observacao.TrimEnd
            Return observacao
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the hamburger assembly dialog for a main product. A code of 0 or less throws before
    ''' the form exists, and the error is logged rather than rethrown. The base quantity is whatever
    ''' LancamentoDados.Quantidade holds at call time.
    ''' </summary>
    Public Sub AbreFormularioHamburguer(ByVal zerarCodigoProduto As Boolean, ByVal idLancamentoEdicao As Double, ByVal codigoProdutoSelecionado As Int64, Optional ByVal parent As Object = Nothing)
        Try
            If IsNothing(form_hamburguer_lancamento) Then

            End If
            If codigoProdutoSelecionado <= 0 Then Throw New Exception("Código do produto principal não informado!")
            ' Created on every call, replacing any earlier instance, and released after ShowDialog
            ' returns, so no state carries over between calls.
            form_hamburguer_lancamento = New frm_hamburguer_lancamento
            If zerarCodigoProduto Then
                vendasFuncoes.LancamentoDados.CodigoProduto = 0
            End If
            form_hamburguer_lancamento.idLancamentoEdicao = idLancamentoEdicao
            form_hamburguer_lancamento.opcaoProduto = OpcaoProdutosEspeciais.HAMBURGUER
            form_hamburguer_lancamento.codigoProdutoPrincipal = codigoProdutoSelecionado
            form_hamburguer_lancamento.qtdBaseProduto = vendasFuncoes.LancamentoDados.Quantidade
            form_hamburguer_lancamento.Owner = parent
            form_hamburguer_lancamento.ShowDialog()
            form_hamburguer_lancamento = Nothing
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub AbreFormularioPizza(ByVal zerarCodigoProduto As Boolean, ByVal idLancamentoEdicao As Double, ByVal codigoProdutoSelecionado As Int64, Optional ByVal parent As Object = Nothing)
        Try
            ' Both pizza forms are created fresh on each call. The assembly form is switched to
            ' manual mode before the launch form is shown modally, and both globals are cleared
            ' when it returns.
            form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            form_pizza_montagem_touch = New frm_pizza_montagem_touch
            ' The settings are reloaded before the pizza forms read them (the price rule among them).
            configuracao.ObterConfiguracao(0)
            If zerarCodigoProduto Then vendasFuncoes.LancamentoDados.CodigoProduto = 0
            form_pizza_lancamento_touch.idLancamentoEdicao = idLancamentoEdicao
            form_pizza_lancamento_touch.codigoProdutoPrincipal = codigoProdutoSelecionado
            form_pizza_montagem_touch.montagemManual = True

            ' Setting the owner keeps the dialog above the calling form.
            form_pizza_lancamento_touch.Owner = parent
            form_pizza_lancamento_touch.ShowDialog()
            form_pizza_lancamento_touch = Nothing
            form_pizza_montagem_touch = Nothing
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints every pending spool document one by one. Each row's text, with the
    ''' "&lt;/corte_parcial&gt;" tag removed, becomes the only content of the print buffer. The row
    ''' is marked done, with the opening operator, only when printing reports success. Failed rows
    ''' stay pending and their text is collected for one error box at the end. With no failures a
    ''' success box appears, and an empty spool shows nothing.
    ''' </summary>
    Public Sub SpoolImpressaoImrpimir()
        Try
            Dim spoolTable As DataTable = impressor.SpoolImpressorCarregaListagem()
            Dim msgErro As String = ""
            If spoolTable.Rows.Count > 0 Then
                For I = 0 To spoolTable.Rows.Count - 1
                    ' The buffer is cleared for each row, so a document never carries lines from
                    ' the previous one.
                    vendasFuncoes.Impressao.Conteudo.Clear()
                    vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(Replace(spoolTable.Rows(I)("documento").ToString, "</corte_parcial>", "")))
                    If vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(Nothing, Nothing, "", 0) Then
                        impressor.SpoolBaixaImpressaoPendente(spoolTable.Rows(I)("id").ToString, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeCompletoOperadorAbertura)
                    Else
                        msgErro = msgErro & "Erro na impressão do documento: " & spoolTable.Rows(I)("documento").ToString
                    End If
                Next
                If msgErro <> "" Then
                    MessageBox.Show("Ocorreu ocorrencia na impressão do pedido!" & Chr(13) & Chr(10) & msgErro, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then marks every pending spool row of this store and register as
    ''' printed in the local database instead of deleting the rows. Answering No leaves everything
    ''' unchanged. The license object is created if missing, before its client data is read.
    ''' </summary>
    Public Sub SpoolExcluirOcorrencias()
        Try
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            If MessageBox.Show("Tem certeza de que deseja excluir todas as impressões pendentes?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_impressor_ocorrencia SET impresso=1 WHERE impresso=0 AND idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " AND numero_caixa=" & licenca.Cliente(0).DadosFiscais.NumeroCaixa, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Retorna a cor, para setar em um tile, para a cor do background, e na proxima chamada o forecolor automaticamente, tendo em vista que tem todas as cores básicas
    Public Function GeraCorDinamicaTile() As String
        ' Each call returns the next background in a fixed cycle of 17 and sets CorForeColorTile
        ' to the matching text colour. The first call gives "0;114;198" with white text, the sixth
        ' "205;211;223" with "52;73;94", the only dark text, and the eighteenth wraps back to the
        ' first. Entries 12 and 13 are colour names, which TileAdicionaGrupoItem handles on its
        ' name path.
        Try
            Dim corRetorno As String = ""
            Select Case contadorCoresTile
                Case 1
                    corRetorno = "0;114;198"
                    _corForeColorTile = "255;255;255"
                Case 2
                    corRetorno = "22;160;133"
                    _corForeColorTile = "255;255;255"
                Case 3
                    corRetorno = "142;68;173"
                    _corForeColorTile = "255;255;255"
                Case 4
                    corRetorno = "251;145;80"
                    _corForeColorTile = "255;255;255"
                Case 5
                    corRetorno = "251;201;90"
                    _corForeColorTile = "255;255;255"
                Case 6
                    corRetorno = "205;211;223"
                    _corForeColorTile = "52;73;94"
                Case 7
                    corRetorno = "100;152;206"
                    _corForeColorTile = "255;255;255"
                Case 8
                    corRetorno = "238;94;100"
                    _corForeColorTile = "255;255;255"
                Case 9
                    corRetorno = "152;200;146"
                    _corForeColorTile = "255;255;255"
                Case 10
                    corRetorno = "198;147;198"
                    _corForeColorTile = "255;255;255"
                Case 11
                    corRetorno = "91;179;180"
                    _corForeColorTile = "255;255;255"
                Case 12
                    corRetorno = "Red"
                    _corForeColorTile = "255;255;255"
                Case 13
                    corRetorno = "Green"
                    _corForeColorTile = "255;255;255"
                Case 14
                    corRetorno = "221;128;25"
                    _corForeColorTile = "255;255;255"
                Case 15
                    corRetorno = "97;179;41"
                    _corForeColorTile = "255;255;255"
                Case 16
                    corRetorno = "255;102;0"
                    _corForeColorTile = "255;255;255"
                Case 17
                    corRetorno = "52;73;94"
                    _corForeColorTile = "255;255;255"
            End Select
            ' The counter moves on before returning, so all callers share one sequence.
            contadorCoresTile += 1
            If contadorCoresTile > 17 Then contadorCoresTile = 1
            Return corRetorno
        Catch ex As Exception
            GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Decodes a 13-digit scale label. The text must be numeric, exactly 13 long and start with the
    ''' configured BalancaDigitoVerificador digit. Characters 3 to 7 give the product code, which
    ''' must exist for the store. All three output properties are zeroed first, so a False result
    ''' never leaves values from an earlier label. Example: "2012345012508" with leading digit 2
    ''' gives product 12345.
    ''' </summary>
    Public Function TrataCodigoBarrasBalanca(ByVal codigoProdutoSelecionado As String) As Boolean
        Try
            _qtdProdutoBarras = 0
            _codigoProdutoBarras = 0
            _valorProdutoBarras = 0
            If IsNumeric(codigoProdutoSelecionado) Then
                If Len(codigoProdutoSelecionado) = 13 Then
                    If CInt(Mid(codigoProdutoSelecionado, 1, 1)) = configuracao.Geral.BalancaDigitoVerificador Then
                        _codigoProdutoBarras = CInt(Mid(codigoProdutoSelecionado, 3, 5))
                        cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        cadastro.Produtos.DadosGerais.CodigoProduto = _codigoProdutoBarras
                        If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False, "", False) = False Then
                            Return False
                        End If
                        Select Case configuracao.Geral.BalancaModeloEtiqueta

                            ' For a Quilogramas label, characters 8 to 12 are the quantity. With a
                            ' fractional unit, "01" and "250" are joined with a comma and read as
                            ' 1.250 under a culture with a comma decimal separator; otherwise they
                            ' become 1250. The value is price times quantity rounded to two
                            ' places: 1.250 at 10.00 a unit gives 12.50.
                            Case MireVel.BalancaModeloEtiquetaEnum.Quilogramas

                                If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                                    _qtdProdutoBarras = CDec(Mid(codigoProdutoSelecionado, 8, 2) & "," & Mid(codigoProdutoSelecionado, 10, 3)) 'define a quantidade baseada nas casas quantidade e valor
                                Else
                                    _qtdProdutoBarras = CDec(Mid(codigoProdutoSelecionado, 8, 2) & Mid(codigoProdutoSelecionado, 10, 3)) 'define a quantidade baseada nas casas quantidade e valor
                                End If
                                _valorProdutoBarras = CDec(utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * _qtdProdutoBarras, True, 2))
                                Return True
                            ' For a Reais label the same characters are the price: "012" and "50"
                            ' give 12.50, or 1250 without fractions. Quantity is price over unit
                            ' price to three places, 1.250 at 10.00. A zero unit price makes the
                            ' decimal division throw, which lands in the Catch and returns False.
                            Case MireVel.BalancaModeloEtiquetaEnum.Reais
                                If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                                    _valorProdutoBarras = CDec(Mid(codigoProdutoSelecionado, 8, 3) & "," & Mid(codigoProdutoSelecionado, 11, 2))
                                Else
                                    _valorProdutoBarras = CDec(Mid(codigoProdutoSelecionado, 8, 3) & Mid(codigoProdutoSelecionado, 11, 2))
                                End If
                                _qtdProdutoBarras = CDec(utilitarios.FormataMoedaBrasil(_valorProdutoBarras / cadastro.Produtos.DadosGerais.PrecoVenda, True, 3))
                                Return True
                            ' Any other label model is rejected.
                            Case Else
                                Return False
                        End Select
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the weight from the serial scale, or returns 0 when the register has no scale enabled.
    ''' The port is set up with the configured model, port and baud rate at 8 data bits, no parity
    ''' and one stop bit. It is read once with 1000 passed to LePeso and closed again, so it is not
    ''' held between reads.
    ''' </summary>
    Public Function LerBalanca() As Decimal
        Try
            Dim valor As Decimal = 0
            If configuracao.Caixa.Balanca = False Then Return 0
            ' The driver is created once. Later calls reuse it and only refresh its settings, so
            ' configuration changes apply on the next read.
            If IsNothing(balancaAcbr) Then balancaAcbr = New BAL.ACBrBAL
            balancaAcbr.Modelo = utilitarios.GetModeloBalancaEnum(configuracao.Caixa.BalancaModelo)
            balancaAcbr.Porta = configuracao.Caixa.BalancaPorta

            With balancaAcbr.Device
                .Baud = configuracao.Caixa.BalancaVelocidade
                .Parity = SerialParity.None
                .DataBits = 8
                .StopBits = SerialStopBits.One
            End With

            balancaAcbr.Ativar()

            valor = balancaAcbr.LePeso(1000)

            balancaAcbr.Desativar()

            ' Negative readings are reported as 0.
            If valor < 0 Then valor = 0

            Return valor


        Catch ex As Exception
            ' On failure the driver is closed and discarded so the next call starts fresh, and the
            ' error is rethrown with its message only.
            balancaAcbr.Desativar()
            balancaAcbr = Nothing
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Checks whether the opening operator's profile may use a sector and, if so, opens that
    ''' sector's screen. Profile flags are cleared first so nothing remains from an earlier check,
    ''' and a failed profile check ends with a message and False. When view rights are missing a
    ''' login prompt appears. A master user gets every right, and an unconfirmed login returns
    ''' False. The authorised operator then becomes manager of the opening and the sale, and True is
    ''' returned once the sector's code returns.
    ''' </summary>
    Public Function VerificaNivelAcessoUsuario(ByVal setorAcesso As GwOffice.EnumGw.DescricaoPerfilEnum) As Boolean
        Try
            cadastro.Operadores.PerfilEditar = False
            cadastro.Operadores.PerfilExcluir = False
            cadastro.Operadores.PerfilGravar = False
            cadastro.Operadores.PerfilVisualizar = False

            cadastro.Operadores.SetorPermissao = setorAcesso

            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Operadores.Perfil = vendasFuncoes.Abertura.PerfilOperadorCaixa
            If cadastro.Operadores.VerificaPerfil(True) = False Then
                MsgBox("Nível de acesso insuficiente!", MsgBoxStyle.Critical, "Gw")
                Return False
            Else
                If cadastro.Operadores.PerfilVisualizar = False Then
Relogar:
                    cadastro.Operadores.AbreTelaLogin()
                    If cadastro.Operadores.ConfirmacaoSenha Then
                        If cadastro.Operadores.UsuarioMasterAtivo Then
                            'Usuário master não necessita ter niveis de autorizações.
                            cadastro.Operadores.PerfilEditar = True
                            cadastro.Operadores.PerfilExcluir = True
                            cadastro.Operadores.PerfilGravar = True
                            cadastro.Operadores.PerfilVisualizar = True
                        End If
                    Else
                        Return False
                    End If
                End If
            End If
            ' Reached on both paths. If view rights are still missing the prompt repeats, so the
            ' loop ends only on an unconfirmed login or an operator with view rights.
            If Not cadastro.Operadores.PerfilVisualizar Then
                MsgBox("Nível de acesso insuficiente!", MsgBoxStyle.Critical, "Gw")
                GoTo Relogar
            End If
            ' Loads the full operator record. A missing record throws, and the Catch turns that
            ' into a logged error and False.
            If Not cadastro.Operadores.CarregaDadosOperador Then
                Throw New Exception("Operador código: " & cadastro.Operadores.CodigoOperador & " não encontrado!")
            End If

            '-------------------------------------------------------------------------------------------

            If setorAcesso = GwOffice.EnumGw.DescricaoPerfilEnum.FECHAR_CAIXA Then
                ' Closing the cash register records the authorising manager on the opening before
                ' the closing screen appears.
                vendasFuncoes.Abertura.GravaGerenteAbertura(licenca.Cliente(0).DadosFiscais.IdLoja, vendasFuncoes.Abertura.NumeroFechamento, cadastro.Operadores.CodigoOperador, cadastro.Operadores.NomeCompleto)
            End If

            ' These manager fields are read later, for example by the operator line of the report
            ' header in ImpressaoDocumento80Col.
            vendasFuncoes.Abertura.CodigoGerente = cadastro.Operadores.CodigoOperador
            vendasFuncoes.Abertura.NomeGerente = cadastro.Operadores.Nome
            vendasFuncoes.Abertura.SobrenomeGerente = cadastro.Operadores.SobreNome
            vendasFuncoes.Abertura.NomeCompletoGerente = cadastro.Operadores.NomeCompleto
            vendasFuncoes.Abertura.PerfilGerente = cadastro.Operadores.Perfil

            vendasFuncoes.LancamentoDados.CodigoGerente = cadastro.Operadores.CodigoOperador
            vendasFuncoes.LancamentoDados.NomeGerente = cadastro.Operadores.NomeCompleto
            ' Each sector opens its screen or action. PERFIL_OPERADOR_GRAVAR,
            ' PERFIL_OPERADOR_VISUALIZAR and unlisted sectors open nothing and just return True,
            ' leaving the caller to act on the rights granted.
            Select Case setorAcesso

                Case GwOffice.EnumGw.DescricaoPerfilEnum.PERFIL_OPERADOR_GRAVAR 'verifica se pode faze realateraçoes etc...so segue pro resto
                    'Não faz nada, só prossegue para manutenção no cadastro externo
                Case GwOffice.EnumGw.DescricaoPerfilEnum.CADASTRO_CLIENTES_INSERIR
                    cadastro.Operadores.AbreTelaNovoCadastroCliente(0, vendasFuncoes.Abertura.ETelaTouch)
                Case GwOffice.EnumGw.DescricaoPerfilEnum.NOVO_DESCONTO
                    cadastro.Operadores.AbreTelaCadastroDesconto()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.NOVA_OBSERVACAO
                    cadastro.Operadores.AbreTelaCadastroObservacao()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.EMITIR_CFOP
                    cadastro.Operadores.AbreTelaCadastroCfop()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.EMITIR_CODIGO_CEST
                    cadastro.Operadores.AbreTelaCadastroCest()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.EMITIR_CODIGO_NCM
                    cadastro.Operadores.AbreTelaCadastroNcm()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.CADASTRO_PRODUTO_NOVO
                    cadastro.Operadores.AbreTelaCadastroProduto(False)
                Case GwOffice.EnumGw.DescricaoPerfilEnum.CADASTRO_GRUPO_FISCAL
                    cadastro.Operadores.AbreTelaCadastroGrupoFiscal()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.ABRIR_GAVETA_DINHEIRO
                    Call AbreGavetaDinheiro()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.FECHAR_CAIXA
                    If IsNothing(form_fechamento_caixa) Then form_fechamento_caixa = New frm_fechamento_caixa
                    form_fechamento_caixa.ShowDialog()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.FECHAR_COMPROVANTE
                    If IsNothing(form_fechamento_reimpressao) Then form_fechamento_reimpressao = New frm_fechamento_reimpressao
                    form_fechamento_reimpressao.ShowDialog()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.PERFIL_OPERADOR_VISUALIZAR

                Case GwOffice.EnumGw.DescricaoPerfilEnum.MESA_SOLICITAR_CONTA
                    If IsNothing(form_controle_troco) Then form_controle_troco = New frm_controle_troco
                    form_controle_troco.ShowDialog()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.PAGAR_RETIRADA
                    If IsNothing(form_controle_pagamento_retirada) Then form_controle_pagamento_retirada = New frm_pagamento_retirada
                    form_controle_pagamento_retirada.ShowDialog()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.REIMPRIMIR_CUPONOM_URL
                    If IsNothing(form_controle_cupons) Then form_controle_cupons = New frm_cupons_emitidos
                    form_controle_cupons.isPosPdv = True
                    form_controle_cupons.ShowDialog()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.REIMPRIMIR_CUPONOM
                    If IsNothing(form_controle_cupons) Then form_controle_cupons = New frm_cupons_emitidos
                    form_controle_cupons.isPosPdv = False
                    form_controle_cupons.ShowDialog()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.EMITIR_TEF_ADM
                    vendasFuncoes.TefADM()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.IMPRESSORA_DPTO_SETOR_CADASTRO
                    cadastro.Operadores.AbreTelaCadastroSetoresImpressao()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.GRUPO_SUBGRUPO_CADASTRO
                    cadastro.Operadores.AbreTelaCadastroGrupoSubgrupo()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.UNIDADE_MEDIDA_CADASTRO
                    cadastro.Operadores.AbreTelaCadastroUnidades()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.CADASTRO_OPERADOR_NOVO
                    cadastro.Operadores.AbreTelaOperadorCadastro()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.CADASTRO_OPERADOR_PERFIL
                    ' The perfil screen receives the authorised manager, the rights just granted
                    ' and whether a master user is logged in at the opening.
                    cadastro.Operadores.PerfilCadastro.CodigoOperador = vendasFuncoes.Abertura.CodigoGerente
                    cadastro.Operadores.PerfilCadastro.NomeOperador = vendasFuncoes.Abertura.NomeGerente
                    cadastro.Operadores.PerfilCadastro.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    cadastro.Operadores.PerfilCadastro.PerfilEditar = cadastro.Operadores.PerfilEditar
                    cadastro.Operadores.PerfilCadastro.PerfilGravar = cadastro.Operadores.PerfilGravar
                    cadastro.Operadores.PerfilCadastro.PerfilVisualizar = cadastro.Operadores.PerfilVisualizar
                    cadastro.Operadores.PerfilCadastro.PerfilExcluir = cadastro.Operadores.PerfilExcluir
                    cadastro.Operadores.PerfilCadastro.UsuarioMasterlogado = vendasFuncoes.Abertura.UsuarioMasterAtivo
                    cadastro.Operadores.PerfilCadastro.AbreTelaOperadorPerfil()
                Case GwOffice.EnumGw.DescricaoPerfilEnum.CADASTRO_FORMAS_RECEBIMENTO
                    cadastro.Operadores.AbreTelaCadastroFormasRecebimento()
            End Select

            Return True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reports whether a sale is in progress: a positive order number or a positive table or card
    ''' number counts. By default the operator is also told to finish it first. If an exception
    ''' occurs it is logged, and the function falls through and returns False.
    ''' </summary>
    Public Function VerificaVendaAberta(Optional ByVal exibirMsg As Boolean = True) As Boolean
        Try
            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Or vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                If exibirMsg Then MsgBox("Finalize a venda primeiro!", MsgBoxStyle.Critical, "Gw")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Checks whether the module chosen at opening appears in the grid's "Módulos" column. The
    ''' module is mapped to its exact label, including the function-key suffix, for example DELIVERY
    ''' to "DELIVERY(F7)", and compared case-sensitively row by row. Any exception is logged and the
    ''' whole application is shut down through FechaSistema.
    ''' </summary>
    Public Function VerificaOpcaoDisponivel(ByVal GridViewEntrada As GridView) As Boolean
        Try

            Dim textoPesquisa As String = ""

            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem
                Case TorvaBex.ModuloCaixaSelecionado.MESA_TOUCH
                    textoPesquisa = "MESA TOUCH(F1)"
                Case TorvaBex.ModuloCaixaSelecionado.MESA_TECLADO
                    textoPesquisa = "MESA TECLADO(F2)"
                Case TorvaBex.ModuloCaixaSelecionado.CARTAO_TOUCH
                    textoPesquisa = "CARTAO TOUCH(F3)"
                Case TorvaBex.ModuloCaixaSelecionado.CARTAO_TECLADO
                    textoPesquisa = "CARTAO TECLADO(F4)"
                Case TorvaBex.ModuloCaixaSelecionado.BALCAO_TOUCH
                    textoPesquisa = "BALCAO TOUCH(F5)"
                Case TorvaBex.ModuloCaixaSelecionado.BALCAO_TECLADO
                    textoPesquisa = "BALCAO TECLADO(F6)"
                Case TorvaBex.ModuloCaixaSelecionado.DELIVERY
                    textoPesquisa = "DELIVERY(F7)"
                Case TorvaBex.ModuloCaixaSelecionado.BILHETERIA
                    textoPesquisa = "BILHETERIA(F8)"
            End Select

            For i = 0 To GridViewEntrada.RowCount - 1
                If GridViewEntrada.GetRowCellValue(i, "Módulos").ToString = textoPesquisa Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
            FechaSistema()
        End Try
    End Function

    ''' <summary>
    ''' Lists the sales modules this register may offer. A module is included only when the license
    ''' grants it and the register's configuration enables it. The order is mesa, cartão, delivery,
    ''' bilheteiro, balcão, with keyboard before touch within each. License data is loaded if empty
    ''' and the register's module flags are reloaded on every call. On error it logs and returns
    ''' Nothing.
    ''' </summary>
    Public Function ObterModulosHabilitados() As List(Of ModuloCaixaSelecionado)
        Try
            Dim indice As Integer = 0

            Dim lstModulos As New List(Of ModuloCaixaSelecionado)
            'Verifica licença do cliente, módulos liberados
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()


            'Verifica os módulos habilitados no caixa
            configuracao.CarregaModulosVendasHabilitados()

            'Carrega mesa caso esteja liberado na licença e esteja habilitado no caixa
            If licenca.Cliente(0).Modulos.Mesa Or licenca.Cliente(0).Modulos.MesaLancamento Then
                ' Mesa is granted by either the Mesa or the MesaLancamento license flag, and
                ' cartão likewise by Cartao or CartaoLancamento.
                If configuracao.Caixa.ModuloMesaTeclado Then lstModulos.Add(ModuloCaixaSelecionado.MESA_TECLADO)
                If configuracao.Caixa.ModuloMesaTouch Then lstModulos.Add(ModuloCaixaSelecionado.MESA_TOUCH)
            End If
            If licenca.Cliente(0).Modulos.Cartao Or licenca.Cliente(0).Modulos.CartaoLancamento Then
                If configuracao.Caixa.ModuloCartaoTeclado Then lstModulos.Add(ModuloCaixaSelecionado.CARTAO_TECLADO)
                If configuracao.Caixa.ModuloCartaoTouch Then lstModulos.Add(ModuloCaixaSelecionado.CARTAO_TOUCH)
            End If
            If licenca.Cliente(0).Modulos.Delivery Then
                If configuracao.Caixa.ModuloDeliveryTeclado Then lstModulos.Add(ModuloCaixaSelecionado.DELIVERY)
            End If
            If licenca.Cliente(0).Modulos.Bilheteiro Then
                If configuracao.Caixa.ModuloBilheteiro Then lstModulos.Add(ModuloCaixaSelecionado.BILHETEIRO)
            End If
            If licenca.Cliente(0).Modulos.Balcao Then
                If configuracao.Caixa.ModuloBalcaoTeclado Then lstModulos.Add(ModuloCaixaSelecionado.BALCAO_TECLADO)
                If configuracao.Caixa.ModuloBalcaoTouch Then lstModulos.Add(ModuloCaixaSelecionado.BALCAO_TOUCH)
            End If
            Return lstModulos
        Catch ex As Exception
            GravaErroGeral(ex, True)
        End Try
    End Function

End Class
