' Draws the form's chart from a DataTable, either summing one value column per distinct key of
' another column or plotting each row as it stands. MontaGrafico clears the chart, builds
' SeriesPoint objects in a chosen order and adds them as series. It then shows the chart's layout
' item only when at least one series exists. Any exception is handed to
' funcoesLocais.GravaErroGeral instead of reaching the caller.
Imports DevExpress.XtraCharts
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub MontaGrafico(ByVal campoAgrupamento As String, ByVal campoValor As String, ByVal campoOrdenacao As String, _
                            ByVal dtDados As DataTable, Optional ByVal ordenacao As OrdenacaoGeralEnum = OrdenacaoGeralEnum.DESC, _
                            Optional ByVal tipoGrafico As ViewType = ViewType.Bar, Optional ByVal realizarAgrupamento As Boolean = True, _
                            Optional ByVal tipoVariavel As TipoVariavelEnum = TipoVariavelEnum.TEXTO)
        Try
            Dim dtAgrupado As Object
            ' Created before the loops so that chart types other than Bar reuse this one series
            ' and collect every point in it.
            Dim sr As Series = New Series(campoAgrupamento, tipoGrafico)
            ' Clearing the data source and series makes the chart show only the points added
            ' below, with nothing left from an earlier call.
            chcGrafico.DataSource = Nothing
            chcGrafico.Series.Clear()

            ' With no rows, no series is added and the chart is hidden further down.
            If dtDados.Rows.Count > 0 Then
                If realizarAgrupamento Then

                    'realiza um agrupamento
                    Select Case tipoVariavel
                        Case TipoVariavelEnum.LONGVAR
                            ' The key is cast to the type chosen by tipoVariavel and the value
                            ' column is summed as Double. A failed cast throws and ends in the
                            ' Catch block.
                            Dim iAgrupado = (From dr As DataRow In dtDados Group dr By Ph = CType(dr(campoAgrupamento), ULong) Into d = Group Select Ph, LengthSum = d.Sum(Function(dr2) CType(dr2(campoValor), Double)))
                            ' DESC orders groups by their sum, largest first. Any other value
                            ' orders them by key, ascending. Example: groups B=13 and A=5 give B,
                            ' A under DESC and A, B otherwise.
                            If ordenacao = OrdenacaoGeralEnum.DESC Then
                                dtAgrupado = From s In iAgrupado Order By s.LengthSum Descending Select s
                            Else
                                dtAgrupado = From s In iAgrupado Order By s.Ph Select s
                            End If
                        Case TipoVariavelEnum.VALOR
                            Dim iAgrupado = (From dr As DataRow In dtDados Group dr By Ph = CType(dr(campoAgrupamento), Double) Into d = Group Select Ph, LengthSum = d.Sum(Function(dr2) CType(dr2(campoValor), Double)))
                            If ordenacao = OrdenacaoGeralEnum.DESC Then
                                dtAgrupado = From s In iAgrupado Order By s.LengthSum Descending Select s
                            Else
                                dtAgrupado = From s In iAgrupado Order By s.Ph Select s
                            End If
                        Case TipoVariavelEnum.INTEIRO64
                            Dim iAgrupado = (From dr As DataRow In dtDados Group dr By Ph = CType(dr(campoAgrupamento), Long) Into d = Group Select Ph, LengthSum = d.Sum(Function(dr2) CType(dr2(campoValor), Double)))
                            If ordenacao = OrdenacaoGeralEnum.DESC Then
                                dtAgrupado = From s In iAgrupado Order By s.LengthSum Descending Select s
                            Else
                                dtAgrupado = From s In iAgrupado Order By s.Ph Select s
                            End If
                        Case TipoVariavelEnum.TEXTO
                            Dim iAgrupado = (From dr As DataRow In dtDados Group dr By Ph = CType(dr(campoAgrupamento), String) Into d = Group Select Ph, LengthSum = d.Sum(Function(dr2) CType(dr2(campoValor), Double)))
                            If ordenacao = OrdenacaoGeralEnum.DESC Then
                                dtAgrupado = From s In iAgrupado Order By s.LengthSum Descending Select s
                            Else
                                dtAgrupado = From s In iAgrupado Order By s.Ph Select s
                            End If
                        Case TipoVariavelEnum.INTEIRA
                            Dim iAgrupado = (From dr As DataRow In dtDados Group dr By Ph = CType(dr(campoAgrupamento), Integer) Into d = Group Select Ph, LengthSum = d.Sum(Function(dr2) CType(dr2(campoValor), Double)))
                            If ordenacao = OrdenacaoGeralEnum.DESC Then
                                dtAgrupado = From s In iAgrupado Order By s.LengthSum Descending Select s
                            Else
                                dtAgrupado = From s In iAgrupado Order By s.Ph Select s
                            End If
                        Case TipoVariavelEnum.DATA
                            Dim iAgrupado = (From dr As DataRow In dtDados Group dr By Ph = CType(dr(campoAgrupamento), DateTime) Into d = Group Select Ph, LengthSum = d.Sum(Function(dr2) CType(dr2(campoValor), Double)))
                            If ordenacao = OrdenacaoGeralEnum.DESC Then
                                dtAgrupado = From s In iAgrupado Order By s.LengthSum Descending Select s
                            Else
                                dtAgrupado = From s In iAgrupado Order By s.Ph Select s
                            End If
                    End Select

                    ' dtAgrupado is typed Object, so linha.Ph and linha.LengthSum are resolved by
                    ' late binding at run time.
                    For Each linha In dtAgrupado
                        ' For Bar each point gets its own new series, so every bar is a separate
                        ' series with the same name.
                        If tipoGrafico = ViewType.Bar Then sr = New Series(campoAgrupamento, tipoGrafico)
                        ' A key whose text is empty is labelled "EM BRANCO" so the point still has
                        ' a visible argument.
                        sr.Points.Add(New SeriesPoint(IIf(linha.Ph.ToString <> "", linha.Ph.ToString, "EM BRANCO"), New Object() {CDbl(linha.LengthSum)}))
                        sr.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                        ' Bar series are added on every pass. For other types the single shared
                        ' series is added only once, on the first point.
                        If tipoGrafico = ViewType.Bar OrElse chcGrafico.Series.Count = 0 Then chcGrafico.Series.Add(sr)
                    Next
                Else
                    ' Without grouping, each row becomes one point in table order, and repeated
                    ' keys are not merged.
                    Dim x As Integer
                    For x = 0 To dtDados.Rows.Count - 1
                        If tipoGrafico = ViewType.Bar Then sr = New Series(campoAgrupamento, tipoGrafico)
                        ' The raw cell value is passed as the argument. A DBNull cell yields an
                        ' empty ToString, so it is shown as "EM BRANCO". The value column must
                        ' convert with CDbl.
                        sr.Points.Add(New SeriesPoint(IIf(dtDados.Rows(x)(campoAgrupamento).ToString <> "", dtDados.Rows(x)(campoAgrupamento), "EM BRANCO"), New Object() {CDbl(dtDados.Rows(x)(campoValor))}))
                        sr.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                        If tipoGrafico = ViewType.Bar OrElse chcGrafico.Series.Count = 0 Then chcGrafico.Series.Add(sr)
                    Next
                End If
            End If

            chcGrafico.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False

            'Decide se o gráfico é ou não visível na tela
            If chcGrafico.Series.Count > 0 Then
                lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            ' The exception goes to the shared error routine with True, and the method returns
            ' without rethrowing.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
