''' <summary>
''' Shows orders being prepared and orders that are ready in two card grids, and keeps both lists
''' refreshed. On Shown it exits if another process with the same name is running. Otherwise it
''' loads the license and configuration, sets the border style, does a first load, fills the grids
''' and starts a worker thread that reloads both tables. A timer polls that thread; once it has
''' stopped, the grids are rebound to the new tables and another thread and the timer are started.
''' Ready rows with painel_novo set to 1 play an alert sound and draw with swapped green and white
''' colours.
''' </summary>
Public Class frm_gerenciador
    Private utilitarios As New CytaRio.Funcoes
    Private versaoSistema As GwEnum.Enuns.VersaoSistemaEnum
    Private dtDadosPedidoPreparando As DataTable
    Private dtDadosPedidosProntos As DataTable
    Private theadPainel As Threading.Thread
    Private tocaSom As Media.SoundPlayer

    Public Sub LoadSistema()
        Try
            Dim Proc As Process = Process.GetCurrentProcess
            ' Any other process sharing this process's name counts as a running instance, and the
            ' application then exits before loading anything.
            Dim Count As Boolean = Process.GetProcessesByName(Proc.ProcessName).Any(Function(P) P.Id <> Proc.Id)
            If Count = True Then
                Call FechaSistema()
                Exit Sub
            End If
            ' versaoSistema must be set before CarregaPedidos runs, because both queries receive
            ' it.
            versaoSistema = utilitarios.VerificaVersaoNovaAntiga
            If licenca.ObterDadosLicenca = False Then
                MessageBox.Show("Erro ao obter os dados da licença!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Call FechaSistema()
                Exit Sub
            End If
            ' Item(0) needs at least one client; an empty list throws into the Catch below.
            lblFantasia.Text = "SENHA " & licenca.Cliente.Item(0).DadosFiscais.Fantasia
            configuracao.ObterConfiguracao(0)
            If configuracao.Caixa.PainelTela = GwEnum.Enuns.PainelTela.PainelSemBorda Then
                Me.FormBorderStyle = FormBorderStyle.None
            Else
                Me.FormBorderStyle = FormBorderStyle.FixedSingle
            End If
            Call CarregaPedidos()
            Call AjustaTamanhoFonte()
            Call PreencheDadosGrid()
            Call IniciaThead()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PainelDeSenha, True)
        End Try
    End Sub
    Public Sub CarregaPedidos()
        Try
            ' This runs on the UI thread at startup and on the worker thread afterwards. It only
            ' replaces the two table fields and touches no control, leaving the binding to
            ' PreencheDadosGrid.
            dtDadosPedidoPreparando = vendas.PainelPedidos(GwEnum.Enuns.PainelStatusPedido.FAZER, configuracao.Caixa.painelModulo, versaoSistema, False, configuracao.Caixa.PainelControle)
            dtDadosPedidosProntos = vendas.PainelPedidos(GwEnum.Enuns.PainelStatusPedido.ENTREGUE, configuracao.Caixa.painelModulo, versaoSistema, False, configuracao.Caixa.PainelControle)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PainelDeSenha, True)
        End Try
    End Sub
    Public Sub PreencheDadosGrid()
        Try
            Dim PedidoNovo As Boolean = False
            ' Binding picks up whatever tables the last load left. If no load has ever succeeded,
            ' the ready table is Nothing and the loop below throws into the Catch.
            grdControlPreparando.DataSource = dtDadosPedidoPreparando
            grdControlPronto.DataSource = dtDadosPedidosProntos
            For i As Integer = 0 To dtDadosPedidosProntos.Rows.Count - 1
                ' One flagged row is enough. For example, three ready rows flagged 0, 1, 1 stop
                ' the loop at the second row and play the sound once.
                If dtDadosPedidosProntos.Rows(i).Item("painel_novo") = 1 Then
                    PedidoNovo = True
                    Exit For
                End If
            Next
            If PedidoNovo = True Then Call AcionaSomAviso()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PainelDeSenha, True)
        End Try
    End Sub
    Public Sub AcionaSomAviso()
        Try
            If IsNothing(tocaSom) Then
                ' The player is built once from the alerta resource and then reused. After an
                ' error it is cleared so the next call builds a new one.
                tocaSom = New Media.SoundPlayer(My.Resources.alerta)
            End If
            tocaSom.Play()
        Catch ex As Exception
            tocaSom = Nothing
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PainelDeSenha, True)
        End Try
    End Sub
    Public Sub IniciaThead()
        Try
            ' Each refresh cycle needs a new thread object because a finished thread cannot be
            ' started again. The timer enabled below is what later notices that this thread has
            ' ended.
            theadPainel = New Threading.Thread(AddressOf CarregaPedidos)
            theadPainel.Start()
            tmrMonitora.Enabled = True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PainelDeSenha, True)
        End Try
    End Sub
    Public Sub FechaSistema()
        Application.Exit()
    End Sub
    Public Sub MonitoraThead()
        Try
            ' Only the Stopped state acts. Every other state leaves the timer running so the next
            ' tick checks again.
            Select Case theadPainel.ThreadState
                Case Threading.ThreadState.Aborted

                Case Threading.ThreadState.AbortRequested

                Case Threading.ThreadState.Background

                Case Threading.ThreadState.Running

                Case Threading.ThreadState.Stopped
                    ' The timer is switched off before the grids are refilled, so no tick repeats
                    ' this work; IniciaThead switches it back on with the next thread.
                    tmrMonitora.Enabled = False
                    Call PreencheDadosGrid()
                    Call IniciaThead()
                Case Threading.ThreadState.StopRequested

                Case Threading.ThreadState.Suspended

                Case Threading.ThreadState.SuspendRequested

                Case Threading.ThreadState.Unstarted

                Case Threading.ThreadState.WaitSleepJoin

            End Select
            Application.DoEvents()
        Catch ex As Exception
            ' After an error the timer is switched on again so polling continues.
            tmrMonitora.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PainelDeSenha, True)
        End Try
    End Sub
    Public Sub AjustaTamanhoFonte()
        Try
            ' With the Uni area setting, both card views hide their captions.
            If configuracao.Caixa.PainelAreaControle = GwEnum.Enuns.PainelAreaControle.Uni Then
                grdViewPreparando.OptionsView.ShowCardCaption = False
                grdViewPronto.OptionsView.ShowCardCaption = False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PainelDeSenha, True)
        End Try
    End Sub
    Private Sub frm_gerenciador_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frm_gerenciador_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Loading runs from Shown, after the form is first displayed, rather than from the empty
        ' Load handler.
        Call LoadSistema()
    End Sub

    Private Sub tmrMonitora_Tick(sender As Object, e As EventArgs) Handles tmrMonitora.Tick
        Call MonitoraThead()
    End Sub

    Private Sub grdViewPronto_CustomDrawCardFieldValue(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewPronto.CustomDrawCardFieldValue
        Try
            If grdViewPronto.RowCount <= 0 Then Exit Sub
            Dim R As DataRow = grdViewPronto.GetDataRow(e.RowHandle)
            If IsNothing(R) Then Exit Sub
            ' Each draw of a flagged field flips between white on DarkGreen and DarkGreen on
            ' white, depending on the background colour the appearance currently holds. Errors
            ' while drawing are ignored.
            If R("painel_novo").ToString = "1" Then
                If e.Appearance.BackColor = Color.DarkGreen Then
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.DarkGreen
                Else
                    e.Appearance.BackColor = Color.DarkGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdViewPreparando_CustomDrawCardCaption(sender As Object, e As DevExpress.XtraGrid.Views.Card.CardCaptionCustomDrawEventArgs) Handles grdViewPreparando.CustomDrawCardCaption
        Try
            If grdViewPreparando.RowCount <= 0 Then Exit Sub
            ' The card caption is replaced with the row's fantasia value.
            e.CardCaption = grdViewPreparando.GetRowCellValue(e.RowHandle, "fantasia").ToString
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdViewPronto_CustomDrawCardCaption(sender As Object, e As DevExpress.XtraGrid.Views.Card.CardCaptionCustomDrawEventArgs) Handles grdViewPronto.CustomDrawCardCaption
        Try
            If grdViewPronto.RowCount <= 0 Then Exit Sub
            ' Same caption rule as the preparing view, applied to ready cards.
            e.CardCaption = grdViewPronto.GetRowCellValue(e.RowHandle, "fantasia").ToString
        Catch ex As Exception

        End Try
    End Sub
End Class
