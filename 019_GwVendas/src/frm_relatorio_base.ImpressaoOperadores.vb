' Builds plain-text printouts from the rows currently in grdViewRelatorio and sends each one as a
' non-fiscal document. Each routine starts from the GeraCabecalhoRelatorio header, appends one
' line per grid row, then adds a closing marker and the full system version. The finished text
' replaces the shared vendasFuncoes.Impressao content before printing. The perfil and recebimento
' printouts read group values, so they only print rows for which GetGroupRowValue returns
' something.
Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub GeraImpressaoOperadores()

        Try

            Dim texto As String = GeraCabecalhoRelatorio("Cadastro Operadores", False)
            Dim espaco As Integer = 0

            For i = 0 To grdViewRelatorio.RowCount - 1
                ' Pads the code to eight columns so the names line up. For example, code "123"
                ' gives 8 - 3 = 5 spaces, so the name starts at column 9. Codes of eight or more
                ' characters get a single space instead.
                espaco = (8 - (Len(grdViewRelatorio.GetRowCellValue(i, "codigo").ToString)))
                If espaco <= 0 Then espaco = 1
                texto = texto & grdViewRelatorio.GetRowCellValue(i, "codigo").ToString &
                        Space(espaco) & grdViewRelatorio.GetRowCellValue(i, "nome").ToString & " " &
                        grdViewRelatorio.GetRowCellValue(i, "sobrenome").ToString & vbCrLf
            Next

            texto &= "</linha_simples>" & vbCrLf
            texto &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf

            ' Replaces the list rather than adding to it, so content left by an earlier print does
            ' not go out with this report.
            vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(texto))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, 0, "", 0)

        Catch ex As Exception
            ' Errors are logged here instead of being rethrown, so a failed print does not end the
            ' caller's flow.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub GeraImpressaoPerfil()

        Try

            Dim texto As String = GeraCabecalhoRelatorio("Cadastro Perfil", False)
            Dim grupoAtual As String = ""

            For i = 0 To grdViewRelatorio.RowCount - 1
                ' Rows with no group value add nothing. A heading is written only when the group
                ' differs from the one written last, so grouped rows must be adjacent to share a
                ' heading.
                If Not IsNothing(grdViewRelatorio.GetGroupRowValue(i)) Then

                    If grupoAtual <> grdViewRelatorio.GetGroupRowValue(i).ToString Then
                        grupoAtual = grdViewRelatorio.GetGroupRowValue(i).ToString
                        texto = texto & "<e>" & grdViewRelatorio.GetGroupRowValue(i).ToString & "</e>" & vbCrLf
                    End If

                    texto = texto & grdViewRelatorio.GetRowCellValue(i, "nome_operador_uso").ToString & vbCrLf

                End If
            Next

            texto &= "</linha_simples>" & vbCrLf
            texto &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf

            vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(texto))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, 0, "", 0)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub GerarImpressaoFormasRecebimento()

        Try

            Dim texto As String = GeraCabecalhoRelatorio("Cadastro Recebimentos", False)
            Dim grupoAtual As String = ""

            For i = 0 To grdViewRelatorio.RowCount - 1
                If Not IsNothing(grdViewRelatorio.GetGroupRowValue(i)) Then

                    If grupoAtual <> grdViewRelatorio.GetGroupRowValue(i).ToString Then
                        grupoAtual = grdViewRelatorio.GetGroupRowValue(i).ToString
                        texto = texto & "<e>" & grdViewRelatorio.GetGroupRowValue(i).ToString & "</e>" & vbCrLf
                    End If

                    ' Items are listed under their group heading, one description per line.
                    texto = texto & grdViewRelatorio.GetRowCellValue(i, "descricao").ToString & vbCrLf

                End If
            Next

            texto &= "</linha_simples>" & vbCrLf
            texto &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf

            vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(texto))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, 0, "", 0)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
