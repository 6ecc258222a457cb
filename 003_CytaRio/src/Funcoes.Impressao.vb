Imports System.Drawing
Imports System.IO
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting

' Funcoes: printed documents: a grid (with an optional chart) as a report preview, the digital menu's
' QR code and several PDF files joined into one.
Partial Public Class Funcoes

    ''' <summary>
    ''' Shows the print preview of a grid on A4 (landscape with modoPaisagem), with the chart above it when
    ''' one is given. The header carries the period, the print time, the operator, the store's name, the
    ''' title and the store's logo (downloaded from the server's imagens/logo/&lt;idloja&gt;.jpg when it is not in
    ''' TempImg yet); the footer carries the page numbers.
    ''' </summary>
    Public Sub ImpressaoDocumento80Col(grdControl As GridControl, grdView As GridView, titulo As String, periodo As String, idLoja As Object,
                                       nomeOperador As String, fantasia As String, Optional grafico As ChartControl = Nothing,
                                       Optional modoPaisagem As Boolean = False)
        Dim documento As CompositeLink = MontaDocumento80Col(grdControl, titulo, periodo, idLoja, nomeOperador, fantasia, grafico, modoPaisagem)
        Dim ferramenta As New PrintTool(documento.PrintingSystemBase)
        ferramenta.ShowRibbonPreviewDialog()
    End Sub

    ''' <summary>The composite document of ImpressaoDocumento80Col, created and ready to preview.</summary>
    Friend Function MontaDocumento80Col(grdControl As GridControl, titulo As String, periodo As String, idLoja As Object, nomeOperador As String,
                                        fantasia As String, grafico As ChartControl, modoPaisagem As Boolean) As CompositeLink
        If grdControl Is Nothing Then Throw New ArgumentNullException("grdControl")
        Dim documento As New CompositeLink(New PrintingSystem())
        documento.PaperKind = System.Drawing.Printing.PaperKind.A4
        documento.Landscape = modoPaisagem
        If grafico IsNot Nothing Then
            documento.Links.Add(New PrintableComponentLink() With {.Component = grafico, .PaperKind = System.Drawing.Printing.PaperKind.A4, .Landscape = modoPaisagem})
        End If
        documento.Links.Add(New PrintableComponentLink() With {.Component = grdControl, .PaperKind = System.Drawing.Printing.PaperKind.A4, .Landscape = modoPaisagem})

        Dim logo As Image = LogoLoja(idLoja)
        If logo IsNot Nothing Then documento.Images.Add(logo)
        Dim dados As String = "Período: " & periodo & vbCrLf & "Data Impressão: " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & vbCrLf &
                              "Operador: " & nomeOperador & vbCrLf & "Empresa: " & fantasia
        Dim cabecalho As PageHeaderFooter = TryCast(documento.PageHeaderFooter, PageHeaderFooter)
        cabecalho.Header.Content.Clear()
        cabecalho.Header.Content.AddRange(New String() {dados, titulo, If(logo IsNot Nothing, "[Image 0]", "")})
        cabecalho.Header.LineAlignment = BrickAlignment.Far
        cabecalho.Header.Font = New Font("Tahoma", 8.25, FontStyle.Regular)
        cabecalho.Footer.Content.Clear()
        cabecalho.Footer.Content.AddRange(New String() {"", "", "Página [Page # of Pages #]"})
        documento.CreateDocument()
        Return documento
    End Function

    ''' <summary>The store's logo as a 100x60 thumbnail, Nothing when the server has none.</summary>
    Private Function LogoLoja(idLoja As Object) As Image
        Try
            Dim pasta As String = Path.Combine(Application.StartupPath, "TempImg")
            Dim arquivo As String = Path.Combine(pasta, Convert.ToString(idLoja) & ".jpg")
            If Not File.Exists(arquivo) AndAlso CaminhoCompletoServidorWamp <> "" Then
                Directory.CreateDirectory(pasta)
                DownLoadArquivo(CaminhoCompletoServidorWamp & "/GwFuncoes/imagens/logo/" & Convert.ToString(idLoja) & ".jpg", arquivo)
            End If
            If Not File.Exists(arquivo) Then Return Nothing
            Using original As New Bitmap(arquivo)
                Return New Bitmap(original, New Size(100, 60))
            End Using
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Makes the QR code of the store's digital menu (its link on the ordering site, ?cardapio_digital=true),
    ''' saves it as Temp\QrCodeCardapio&lt;idloja&gt;.png beside the program, opens it with the system's viewer
    ''' and returns the file's path.
    ''' </summary>
    Public Function GerarQrCode(idLoja As Object) As String
        Dim pasta As String = Path.Combine(Application.StartupPath, "Temp")
        Directory.CreateDirectory(pasta)
        Dim arquivo As String = Path.Combine(pasta, "QrCodeCardapio" & Convert.ToString(idLoja) & ".png")
        Using imagem As Bitmap = GerarQrCodeImagem("https://loja.example/loja/" & Convert.ToString(idLoja) & "?cardapio_digital=true")
            imagem.Save(arquivo, Imaging.ImageFormat.Png)
        End Using
        Try
            Process.Start(New ProcessStartInfo(arquivo) With {.UseShellExecute = True})
        Catch ex As Exception
            GravaErroGeral(ex, ModuloSistema.GERAL, False)
        End Try
        Return arquivo
    End Function

    ''' <summary>The QR code of texto (error correction M, 10 pixels a module), drawn by QRCoder.</summary>
    Public Function GerarQrCodeImagem(texto As String, Optional pixelsPorModulo As Integer = 10) As Bitmap
        Using gerador As New QRCoder.QRCodeGenerator(),
              dados As QRCoder.QRCodeData = gerador.CreateQrCode(If(texto, ""), QRCoder.QRCodeGenerator.ECCLevel.M),
              codigo As New QRCoder.QRCode(dados)
            Return codigo.GetGraphic(pixelsPorModulo)
        End Using
    End Function

    ''' <summary>
    ''' Joins the PDF files named in arquivos (paths separated by "|", in that order) into the one file
    ''' destino (replaced when it exists). A file that is missing or is not a PDF raises an exception that
    ''' names it.
    ''' </summary>
    Public Sub GeraVariosPdfsEmUm(arquivos As String, destino As String)
        Dim lista As String() = If(arquivos, "").Split({"|"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(a) a.Trim()).Where(Function(a) a <> "").ToArray()
        If lista.Length = 0 Then Throw New Exception("Nenhum arquivo informado!")
        Using saida As New PdfSharp.Pdf.PdfDocument()
            For Each arquivo In lista
                If Not File.Exists(arquivo) Then Throw New FileNotFoundException("Arquivo não encontrado: " & arquivo, arquivo)
                Try
                    Using entrada As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(arquivo, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
                        For Each pagina As PdfSharp.Pdf.PdfPage In entrada.Pages
                            saida.AddPage(pagina)
                        Next
                    End Using
                Catch ex As Exception When Not TypeOf ex Is FileNotFoundException
                    Throw New Exception("Não foi possível ler o PDF " & arquivo & ": " & ex.Message, ex)
                End Try
            Next
            If File.Exists(destino) Then File.Delete(destino)
            saida.Save(destino)
        End Using
    End Sub

End Class
