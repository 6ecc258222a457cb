' Prepares the micro-terminal settings form. The constructor builds the terminal grid's columns
' once, and NovoForm then loads the saved configuration, fills the option lists, calls
' CarregaGridTerminais and copies the stored connection values into the input boxes. NovoForm's
' order matters in two places. CarregaDadosPadrao reads configuracaoDll.Caixa, which
' ObterConfiguracao fills first. It also runs after PreencheCombos, so the stored protocol
' replaces the VT100 default set there. Each step has its own Try that hands exceptions to
' ErroGeral.GravaErro, so a failing step is logged and NovoForm still runs the later steps.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports GwEnum
Imports GwUtil

Partial Public Class frm_microterminais
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because the grid view and control it configures are
        ' created there.
        CriaGrid()
    End Sub

    Public Sub CriaGrid()
        Try
            ' Only this column passes True as the third argument and SummaryItemType.Count. Every
            ' other column passes False and Sum.
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, True, "numero_terminal", "Nº Terminal", FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Count, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "modulo_terminal", "Módulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "ip", "Endereço Ip", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "datahora", "Data Alteração", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            ' From here on, each column passes False as the tenth argument where the first five
            ' pass True. Each one also uses its field name as its caption.
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "gerar_numero_automatico", "gerar_numero_automatico", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "imprimir_resumo_venda", "imprimir_resumo_venda", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "imprimir_itens_lancados", "imprimir_itens_lancados", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "pedir_senha", "pedir_senha", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "solicitar_atendente", "solicitar_atendente", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "solicitar_entregar_mesa", "solicitar_entregar_mesa", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "solicitar_observacao", "solicitar_observacao", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminais, grdControlTerminais, False, "terminal_validacao", "terminal_validacao", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            ' Pinning the terminal number to the left keeps it in view while scrolling across the
            ' many flag columns. BestFitColumns comes last so widths are computed after every
            ' column exists.
            grdViewTerminais.Columns("numero_terminal").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            grdViewTerminais.BestFitColumns()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub NovoForm()
        Try
            ' Must come before CarregaDadosPadrao, which reads the Caixa values this call loads.
            configuracaoDll.ObterConfiguracao(0)
            PreencheCombos()
            CarregaGridTerminais()
            CarregaDadosPadrao()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaDadosPadrao()
        Try
            ' Copies the stored micro-terminal address and port straight into the text boxes,
            ' replacing whatever they held.
            txtMtIp.Text = configuracaoDll.Caixa.MicroTerminalIp
            txtPortaMicroterminal.Text = configuracaoDll.Caixa.MicroTerminalPorta

            ' If the stored protocol matches neither case, the box keeps its current text. Through
            ' NovoForm that text is the VT100 default from PreencheCombos.
            Select Case configuracaoDll.Caixa.MicroTerminalProtocolo
                Case Enuns.MicroTerminalProtocolo.VT100 : cboProtocolo.Text = "VT100"
                Case Enuns.MicroTerminalProtocolo.GERTEC : cboProtocolo.Text = "GERTEC"
            End Select
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub PreencheCombos()
        ' Serves as both the loop counter and the value added for each terminal number.
        Dim contador As Int64

        Try
            ' The license is created and loaded only on first use. Later calls reuse the object
            ' kept in mdl_formulario.
            If IsNothing(mdl_formulario.LicencaGw) Then
                mdl_formulario.LicencaGw = New GwLicenca.Gw.Licenca
                mdl_formulario.LicencaGw.ObterDadosLicenca()
            End If

            ' Reloads the license data whenever it holds no client. This also covers a first load
            ' that came back empty.
            If mdl_formulario.LicencaGw.Cliente.Count <= 0 Then
                mdl_formulario.LicencaGw.ObterDadosLicenca()
            End If

            ' Every list is cleared before it is filled, so calling this again does not duplicate
            ' entries.
            cboProtocolo.Properties.Items.Clear()
            cboProtocolo.Properties.Items.Add("VT100")
            cboProtocolo.Properties.Items.Add("GERTEC")
            cboProtocolo.Text = "VT100"

            cmbNumeroTerminal.Properties.Items.Clear()
            ' Offers one number per licensed terminal, taken from the first client. A quantity of
            ' 3 gives 1, 2 and 3, and a quantity of 0 skips the loop and leaves the list empty. An
            ' exception here skips every list below, since they share this Try.
            For contador = 1 To LicencaGw.Cliente(0).Modulos.MicroTerminalQtd
                cmbNumeroTerminal.Properties.Items.Add(contador)
            Next

            cmbModulo.Properties.Items.Clear()
            ' Module names are added as plain strings, and the box starts on MESA.
            cmbModulo.Properties.Items.Add("MESA")
            cmbModulo.Properties.Items.Add("CARTAO")
            cmbModulo.Properties.Items.Add("EXPEDICAO")
            cmbModulo.Properties.Items.Add("CONSULTA")
            cmbModulo.Text = "MESA"

            cmbModeloBalanca.Properties.Items.Clear()
            cmbModeloBalanca.Properties.Items.Add("TOLEDO PRIX III")

            cmbPortaSerial.Properties.Items.Clear()
            ' The serial ports and display times are added as numbers, not text, so reading code
            ' gets numeric items back.
            cmbPortaSerial.Properties.Items.Add(1)
            cmbPortaSerial.Properties.Items.Add(2)

            cmbModeloTerminal.Properties.Items.Clear()
            cmbModeloTerminal.Properties.Items.Add("FIT 44")
            cmbModeloTerminal.Properties.Items.Add("WILL TECH 16")
            cmbModeloTerminal.Properties.Items.Add("GERTEC TC506")

            cmbTempoExibi.Properties.Items.Clear()
            ' The display-time choices run from 5 to 10 in steps of one. No default is selected
            ' here.
            cmbTempoExibi.Properties.Items.Add(5)
            cmbTempoExibi.Properties.Items.Add(6)
            cmbTempoExibi.Properties.Items.Add(7)
            cmbTempoExibi.Properties.Items.Add(8)
            cmbTempoExibi.Properties.Items.Add(9)
            cmbTempoExibi.Properties.Items.Add(10)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

End Class
