' Loads report data into the form's grid and highlights grid cells. Each report method writes the
' store id and a start and end date-time to a shared report object, clears the grid, and then
' picks a query by the text of the report selection combo. Exceptions are passed to the general
' error logger and are not rethrown.
Imports System.Data.SqlClient
Imports GwUtil
Imports TorvaBex
Imports DevExpress.XtraGrid.Views.Grid
Imports GwContoles

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub RelatorioCalculoParcial()
        ' The default window spans the whole day. The time editors replace it only when the hour
        ' checkbox is checked.
        Dim horaInicial As String = "00:00:00"
        Dim horaFinal As String = "23:59:59"
        Try

            If chkHabilitaHora.Checked = True Then
                horaInicial = tseHoraInicial.Text
                horaFinal = tseHoraFinal.Text
            End If

            vendasFuncoes.Relatorios.CalculoParcial.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The date text, a space and the time text are joined into one string. An example is
            ' the date text followed by " 00:00:00".
            vendasFuncoes.Relatorios.CalculoParcial.DataInicio = dtpDataInicial.Text & " " & horaInicial
            vendasFuncoes.Relatorios.CalculoParcial.DataFinal = dtpDataFinal.Text & " " & horaFinal
            ' The grid is cleared before the Select, so report text that matches no Case leaves
            ' the grid empty.
            grdControlRelatorio.DataSource = Nothing
            Select Case cboSelecaoRelatorio.Text

                Case "Calculo Parcial Listagem"
                    grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.CalculoParcial.CarregaRelatorioCalculoParcial(cls_relatorios_calculo_parcial.OpcaoPesquisaCalculoParcial.Todos)
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub GerarRelatorioMapaSalaoConfig()
        Dim horaInicial As String = "00:00:00"
        Dim horaFinal As String = "23:59:59"
        Try


            If chkHabilitaHora.Checked = True Then
                horaInicial = tseHoraInicial.Text
                horaFinal = tseHoraFinal.Text
            End If

            ' PRÉ-DEFINIÇÕES
            vendasFuncoes.Relatorios.MapaSalaoConfiguracao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            vendasFuncoes.Relatorios.MapaSalaoConfiguracao.DataInicio = dtpDataInicial.Text & " " & horaInicial
            vendasFuncoes.Relatorios.MapaSalaoConfiguracao.DataFinal = dtpDataFinal.Text & " " & horaFinal
            ' pre-definições

            grdControlRelatorio.DataSource = Nothing
            ' Only these two combo texts load data. Any other text leaves the cleared grid empty.
            Select Case cboSelecaoRelatorio.Text

                Case "Mapa Salão Listagem"
                    grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.MapaSalaoConfiguracao.CarregaRelatorioMapaConfig(OpcaoPesquisaMapaSalaoConfig.MAPA_LISTAGEM)

                Case "Mapa Salão Excluídos Listagem"
                    grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.MapaSalaoConfiguracao.CarregaRelatorioMapaConfig(OpcaoPesquisaMapaSalaoConfig.MAPA_EXCLUIDOS_LISTAGEM)

            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' This is a row-cell style handler. It paints "cartao" cells dark red with white text when
    ''' their value equals the search criterion.
    ''' </summary>
    Public Sub PintarCelulas(sender As Object, e As RowCellStyleEventArgs)
        Try
            Dim View As GridView = TryCast(sender, GridView)

            ' An empty criterion resets the colours of every cell, in any column, and skips the
            ' match check.
            If txtCriterioPesquisa.Text = "" Then
                e.Appearance.BackColor = Nothing
                e.Appearance.ForeColor = Nothing
                Exit Sub
            End If


            If e.Column.FieldName = "cartao" Then
                If e.CellValue = txtCriterioPesquisa.Text Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White

                Else
                    ' Non-matching card cells are reset, so highlights from an earlier criterion
                    ' do not stay.
                    e.Appearance.BackColor = Nothing
                    e.Appearance.ForeColor = Nothing
                End If

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
