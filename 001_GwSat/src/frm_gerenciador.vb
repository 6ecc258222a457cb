' Keeps a status window that polls numbered terminals for pending requests, carries them out and
' logs each step in a grid. On first show it loads the license and configuration, clears old
' requests for every terminal slot, creates the shared DataTable behind the grid and starts a
' timer. Each tick runs one full sweep over the terminals, adding a "Processando..." row before a
' request and a result row after it. Closing always asks for confirmation first, and minimizing
' hides the window behind a tray icon.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Public Class frm_gerenciador
    Public Sub New()
        InitializeComponent()
        ' The grid columns are built in the constructor, before the Shown event, so they already
        ' exist when the first rows are bound.
        CriaGrid()
    End Sub
    Public Sub CriaGrid()
        Try
            ' The field names "requisicao", "data" and "resposta" must match the DataTable columns
            ' created in CriaColunasdtGrid, or bound values will not appear.
            utilitarios.CriaColunaGridGeral(grdViewStatus, grdControlStatus, True, "requisicao", "Requisição", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewStatus, grdControlStatus, False, "data", "Data Hora", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewStatus, grdControlStatus, False, "resposta", "Resposta", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            grdViewStatus.BestFitColumns()
        Catch ex As Exception
            funcoes.GravaErro(ex)
        End Try
    End Sub
    Public Sub NovoFormLoad()
        Try

            ' Carregando Informações
            CarregaDadosLicenca()
            CarregaDadosConfiguracao()

            ' Terminals are numbered from 1 up to the maximum, inclusive. The maximum is never
            ' below 1 here, because CarregaDadosConfiguracao replaces a value of 0 with 50.
            For x As Integer = 1 To configuracao.Caixa.SatMaximoTerminal
                funcoes.LimpaSolicitacoesRealizadas(x)
            Next

            ' The table must exist before the timer starts, because GravaDadosGrid adds rows to it
            ' on every request.
            CriaColunasdtGrid()

            ' Verificacao de solicitacoes pelo timer
            tmrSolicitacoes.Enabled = True

        Catch ex As Exception
            funcoes.GravaErro(ex)
        End Try
    End Sub
    Sub CriaColunasdtGrid()
        Try
            ' Replaces any earlier table, so rows from a previous load are discarded.
            funcoes.DtDadosGrid = New Data.DataTable

            funcoes.DtDadosGrid.Columns.Add("requisicao", GetType(String))
            funcoes.DtDadosGrid.Columns.Add("data", GetType(Date))
            funcoes.DtDadosGrid.Columns.Add("resposta", GetType(String))
        Catch ex As Exception
            funcoes.GravaErro(ex)
        End Try
    End Sub

#Region "Configuração Gerenciador"
    Public Sub CarregaDadosConfiguracao()
        Try
            If Not configuracao.ObterConfiguracao(0L) Then
                MsgBox("Não foi possível obter os dados da configuração do sistema!", MsgBoxStyle.Critical, "Cydarel")
                Me.Fechar()
                Exit Sub
            End If
            utilitarios.ObterConfigServidor()
            utilitarios.ObterVersaoSistema()

            utilitarios.CriaPastaPadraoSistema()

            ' Any non-positive maximum, such as 0 or -3, becomes 50, so the clearing and polling
            ' loops always cover at least one terminal.
            If Not (configuracao.Caixa.SatMaximoTerminal > 0) Then
                configuracao.Caixa.SatMaximoTerminal = 50
            End If

            Me.lblLimitador.Caption = "Máximo: " & configuracao.Caixa.SatMaximoTerminal
            Me.lblServidor.Caption = "Servidor: " & utilitarios.NomeServidor
            Me.lblVersao.Caption = "Versão: " & utilitarios.VersaoSistemaSomenteNumero
        Catch ex As Exception
            funcoes.GravaErro(ex)
        End Try
    End Sub
#End Region

#Region "Licença"
    Public Sub CarregaDadosLicenca()
        Try
            If Not licenca.ObterDadosLicenca() Then

                MsgBox("Não foi possível obter os dados da licença!" & vbNewLine & licenca.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")

                Me.Fechar()
                Exit Sub
            End If

            ' The company caption comes from the first client entry of the license only.
            Me.lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

        Catch ex As Exception
            funcoes.GravaErro(ex)
        End Try
    End Sub
#End Region

#Region "Solicitações"
    Public Sub Fechar()
        Try
            ' DefaultButton2 makes "No" the default, so pressing Enter keeps the manager open.
            ' Only a "Yes" answer reaches FecharForms.
            If MsgBox("Você deseja realmente fechar o gerenciador?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If

            funcoes.FecharForms()

        Catch ex As Exception

        End Try
    End Sub
    Public Sub VerificaSolicitacoes()
        Try
            ' The timer is stopped during the sweep because DoEvents pumps messages. A Tick
            ' arriving in the middle could otherwise start a second, overlapping sweep.
            tmrSolicitacoes.Enabled = False

            For x As Integer = 1 To configuracao.Caixa.SatMaximoTerminal
                ' Each terminal has its own handler, so a failure is logged and reported to that
                ' terminal while the loop continues with the next one.
                Try
                    Application.DoEvents()
                    ' A fresh request object is made for each terminal. GravaDadosGrid reads its
                    ' Soliciatcao field to name the grid row.
                    funcoes.Requisicao = New cls_requisicao

                    If funcoes.ObtemDadosRequisicao(x) Then

                        GravaDadosGrid("Processando...")
                        Application.DoEvents()

                        ' The Boolean returned by EfetuaRequisicaoSolicitada is passed back to the
                        ' terminal together with the Ocorrencia and MsgSefazRetorno left in
                        ' funcoes afterwards.
                        funcoes.GravaRetornoTerminal(x, funcoes.EfetuaRequisicaoSolicitada(), funcoes.Ocorrencia, funcoes.MsgSefazRetorno)

                        GravaDadosGrid(funcoes.Ocorrencia)
                    End If
                Catch ex As Exception
                    GravaDadosGrid(ex.Message)
                    ' On an exception, the terminal receives False and the exception text, with an
                    ' empty Sefaz message.
                    funcoes.GravaRetornoTerminal(x, False, ex.Message, "")
                End Try
            Next
            tmrSolicitacoes.Enabled = True

        Catch ex As Exception
            funcoes.GravaErro(ex)
            ' The timer is re-enabled here as well, so polling resumes even after an unexpected
            ' error outside the per-terminal handler.
            tmrSolicitacoes.Enabled = True
        End Try

    End Sub
    Public Sub GravaDadosGrid(resposta As String)
        Try
            ' The values are added in the same order as the table columns: request name, current
            ' time, response.
            funcoes.DtDadosGrid.Rows.Add(fiscal.Sat.ObteNomeRequisicaoTexto(funcoes.Requisicao.Soliciatcao), Date.Now, resposta)
            grdControlStatus.DataSource = funcoes.DtDadosGrid

            ' A descending sort on the time puts the newest row at handle 0, so focusing row 0
            ' below selects the latest entry.
            grdViewStatus.Columns("data").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewStatus.BestFitColumns()

            If grdViewStatus.RowCount > 0 Then
                grdViewStatus.FocusedRowHandle = 0
            End If

        Catch ex As Exception
            funcoes.GravaErro(ex)
        End Try
    End Sub
    Public Sub OcultaMostraForm(mostrar As Boolean)
        Try
            If mostrar Then
                Me.Visible = True
                Me.WindowState = FormWindowState.Normal
                notificacao.Visible = False
            Else

                ' Resize fires on every size change, but the window only hides to the tray when it
                ' is minimized.
                If Me.WindowState = FormWindowState.Minimized Then
                    notificacao.Visible = True
                    notificacao.BalloonTipTitle = "Gerenciador de Cupom Fiscal(Cydarel)"
                    notificacao.BalloonTipText = "Aguardando Requisição"
                    Me.Visible = False
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub frm_gerenciador_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub
    Private Sub frm_gerenciador_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The close is always cancelled first, so every close attempt goes through Fechar's
        ' confirmation, and FecharForms does the actual closing.
        e.Cancel = True
        Fechar()
    End Sub
    Private Sub tmrSolicitacoes_Tick(sender As Object, e As EventArgs) Handles tmrSolicitacoes.Tick
        VerificaSolicitacoes()
    End Sub
    Private Sub notificacao_Click(sender As Object, e As EventArgs) Handles notificacao.Click
        OcultaMostraForm(True)
    End Sub
    Private Sub frm_gerenciador_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        OcultaMostraForm(False)
    End Sub
    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

#End Region

End Class
