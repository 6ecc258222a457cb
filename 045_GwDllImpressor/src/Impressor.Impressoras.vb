' Routes tagged print text to a production printer and, when printing fails, records it as a
' pending print. ImprimeDocumento picks the master, contingency or copy printer from
' dadosImpressora and DadosPesquisa, and each attempt goes through Envia. Envia repeats the print
' once per copy and uses the Windows spooler for RAW connections, the WelvoVan Bematech driver for
' the two Bematech models, and the ACBr POS printer for any other model. The print routines report
' failures as exceptions, which Envia turns into False plus a message. ImprimeDocumento then
' stores the text through GravaOcorrencia and throws.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports GwEnum.Enuns
Imports MireVel

''' <summary>
''' The printer models: the Bematech DLL (018 WelvoVan) and the ACBr POS printer for printers reached by
''' port or address ("DLL" communication), the Windows spool for printers named by the spooler (RAW).
''' </summary>
Partial Public Class Impressor

    ''' <summary>
    ''' Prints the tagged text on the printer chosen by ConfigurarImpressora: the master (or the copy /
    ''' contingency printer that DadosPesquisa asks for), the contingency printer when the master fails,
    ''' and the copy printer besides. When no printer takes it the document goes to the spool of pending
    ''' prints and the error reaches the caller.
    ''' </summary>
    Private Function ImprimeDocumento(texto As String) As Boolean
        ' Stored before anything can fail, so the text is kept on the instance whatever the
        ' outcome.
        ConteudoImpressao = texto
        ' The printer configuration is loaded lazily on the first print and reused by later calls
        ' and by AbreGaveta.
        If IsNothing(dadosImpressora) Then ConfigurarImpressora()
        Dim imp As cls_dados_impressora = dadosImpressora
        ' A production sector switched off in the configuration prints nothing.
        If imp.SetorDesabilitado Then Return True

        ' With no DadosPesquisa the master printer is used. A Copia or Contingencia request whose
        ' printer is not enabled falls through to the master branch below, which may then also
        ' print the copy.
        Dim modo As MasterCopiaContingenciaEnum = MasterCopiaContingenciaEnum.Master
        If Not IsNothing(DadosPesquisa) Then modo = DadosPesquisa.MasterCopiaOuContingencia
        Dim ocorrencia As String = ""
        Dim impresso As Boolean = False

        If modo = MasterCopiaContingenciaEnum.Copia AndAlso imp.ImpressoraCopia Then
            impresso = Envia(texto, imp.ModeloCopia, imp.PortaCopia, imp.TipoConexaoCopia, imp.BipCopia, imp.EspacoEntreCupomCopia, ColunasOu(imp.QtdColunasCopia, imp.QtdColunas), imp.QtdCopiasCopia, ocorrencia)
        ElseIf modo = MasterCopiaContingenciaEnum.Contingencia AndAlso imp.ImpressoraContingencia Then
            impresso = Envia(texto, imp.ModeloContingencia, imp.PortaContingencia, imp.TipoConexaoContingencia, imp.BipContingencia, imp.EspacoEntreCupomContingencia, ColunasOu(imp.QtdColunasContingencia, imp.QtdColunas), imp.QtdCopiasContingencia, ocorrencia)
        Else
            ' The contingency attempt below overwrites ocorrencia, so the thrown message reports
            ' the last printer tried.
            impresso = Envia(texto, imp.ModeloImpressora, imp.Porta, imp.TipoConexao, imp.Bip, imp.EspacoEntreCupom, imp.QtdColunas, imp.QtdCopias, ocorrencia)
            If Not impresso AndAlso imp.ImpressoraContingencia Then
                impresso = Envia(texto, imp.ModeloContingencia, imp.PortaContingencia, imp.TipoConexaoContingencia, imp.BipContingencia, imp.EspacoEntreCupomContingencia, ColunasOu(imp.QtdColunasContingencia, imp.QtdColunas), imp.QtdCopiasContingencia, ocorrencia)
            End If
            ' A failed copy only stores a pending print; it does not change the result, so the
            ' call still returns True.
            If impresso AndAlso imp.ImpressoraCopia Then
                Dim ocorrenciaCopia As String = ""
                If Not Envia(texto, imp.ModeloCopia, imp.PortaCopia, imp.TipoConexaoCopia, imp.BipCopia, imp.EspacoEntreCupomCopia, ColunasOu(imp.QtdColunasCopia, imp.QtdColunas), imp.QtdCopiasCopia, ocorrenciaCopia) Then
                    GravaOcorrencia(texto)
                End If
            End If
        End If

        If Not impresso Then
            GravaOcorrencia(texto)
            ' Reached only when neither master nor contingency printed. The exception carries the
            ' master port even when the failing printer was another one.
            Throw New Exception("Não foi possível imprimir em " & imp.NomeLocalImpressao & " (" & imp.Porta & "): " & ocorrencia & " O documento ficou no spool de impressões pendentes.")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Zero or a negative width falls back to the main printer's width, e.g. ColunasOu(0, 42) gives
    ''' 42 and ColunasOu(32, 42) gives 32.
    ''' </summary>
    Private Shared Function ColunasOu(colunas As Integer, padrao As Integer) As Integer
        If colunas > 0 Then Return colunas
        Return padrao
    End Function

    ''' <summary>Sends the text to one printer, vias times; False with the reason when it fails.</summary>
    Private Function Envia(texto As String, modelo As ModeloImpressoraProducaoEnum, porta As String, tipoConexao As TipoConexaoImpressoraEnum,
                           bip As Boolean, espaco As Integer, colunas As Integer, vias As Integer, ByRef ocorrencia As String) As Boolean
        Try
            ' Any failure in this block, including this check, is caught below and reported
            ' through ocorrencia rather than thrown.
            If String.IsNullOrEmpty(porta) Then Throw New Exception("Impressora sem porta configurada.")
            If colunas <= 0 Then colunas = 48
            ' The spacing is appended as line feeds, e.g. espaco = 3 adds three blank lines; a
            ' negative value adds none.
            Dim textoFinal As String = texto & New String(CChar(vbLf), Math.Max(0, espaco))
            ' At least one pass is made, so vias = 0 prints one copy. If a later copy fails, the
            ' earlier ones have already printed.
            For via As Integer = 1 To Math.Max(1, vias)
                Select Case tipoConexao
                    Case TipoConexaoImpressoraEnum.RAW
                        ImprimeSpoolWindows(porta, TextoPlano(textoFinal, colunas))
                    Case Else
                        Select Case modelo
                            Case ModeloImpressoraProducaoEnum.Bematech, ModeloImpressoraProducaoEnum.BematechMP2800TH
                                ImprimeBematech(porta, TextoPlano(textoFinal, colunas), bip)
                            Case Else
                                ' Only this path receives the tagged text; the spooler and
                                ' Bematech paths get it through TextoPlano.
                                ImprimeAcbr(modelo, porta, textoFinal, colunas, bip)
                        End Select
                End Select
            Next
            Return True
        Catch ex As Exception
            ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>The document in the spool of pending prints (gw_impressor_ocorrencia, impresso=0).</summary>
    Private Sub GravaOcorrencia(texto As String)
        Try
            CarregaLicenca()
            Dim numeroPedido As Long = 0
            Dim modulo As String = ""
            If Not IsNothing(DadosPesquisa) Then
                ' A non-numeric control number is stored as 0.
                If IsNumeric(DadosPesquisa.NumeroControle) Then numeroPedido = CLng(DadosPesquisa.NumeroControle)
                modulo = DadosPesquisa.ModuloVenda.ToString
            End If
            ' The row is inserted with impresso = 0, which marks it as pending. The licence data
            ' comes from CarregaLicenca above.
            Consulta("insert into gw_impressor_ocorrencia (numero_caixa,idloja,fantasia,razao_social,numero_pedido,modulo,datahora,documento,impresso,data_base) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,0,@p8)",
                     NumeroCaixaLicenca, IdLojaLicenca, licenca.Cliente(0).DadosFiscais.Fantasia, licenca.Cliente(0).DadosFiscais.RazaoSocial,
                     numeroPedido, modulo, utilitarios.ObterDataHoraPadraoMysql(), texto, Date.Today)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The text without the printer tags, for printers that take plain lines: the double and single
    ''' lines become rows of '=' and '-' of the printer's width, the other tags are dropped.
    ''' </summary>
    Public Shared Function TextoPlano(texto As String, colunas As Integer) As String
        If String.IsNullOrEmpty(texto) Then Return ""
        ' Width comes from the caller, e.g. with colunas = 48 each double-line tag becomes 48 '='
        ' characters.
        Dim resultado As String = texto.Replace("</linha_dupla>", New String("="c, colunas)).Replace("</linha_simples>", New String("-"c, colunas))
        ' Strips any opening or closing tag of letters or underscores with optional trailing
        ' digits, such as <negrito> or </linha2>. Text that does not match this shape stays in the
        ' output.
        resultado = Regex.Replace(resultado, "</?[A-Za-z_]+[0-9]*>", "")
        ' Line endings are first unified to LF and then expanded, so "a\r\nb\rc\n" becomes
        ' "a\r\nb\r\nc\r\n" with no doubled CR.
        Return resultado.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbLf, vbCrLf)
    End Function

    Private Sub ImprimeBematech(porta As String, texto As String, bip As Boolean)
        Dim bematech As New WelvoVan.ImpressoraGeral
        ' The connection is made outside the Try, so a failed connect throws without calling
        ' BematechDesconectar.
        If Not bematech.BematechConecta(porta) Then Throw New Exception("Sem comunicação com a impressora Bematech na porta " & porta & ".")
        Try
            If Not bematech.ImprimeTexto(texto) Then Throw New Exception("A impressora Bematech não imprimiu o documento.")
            If bip Then bematech.AcionaBuzzerBematechMp4000()
            ' Cutting happens after the buzzer. The Finally disconnects even when ImprimeTexto
            ' fails and throws.
            bematech.BematechAcionaGuilhotina(True)
        Finally
            bematech.BematechDesconectar()
        End Try
    End Sub

    Private Sub ImprimeAcbr(modelo As ModeloImpressoraProducaoEnum, porta As String, texto As String, colunas As Integer, bip As Boolean)
        ' The model name is passed as the enum member's name, so the enum members must match names
        ' that ACBr accepts.
        Using posPrinter As New ACBrLib.Core.PosPrinter.ACBrPosPrinter()
            posPrinter.Modelo = modelo.ToString
            posPrinter.Porta = porta
            posPrinter.Colunas = colunas
            posPrinter.Ativar()
            Try
                posPrinter.Imprimir(texto)
                If bip Then posPrinter.Bipe()
                posPrinter.CortarPapel()
            Finally
                posPrinter.Desativar()
            End Try
        End Using
    End Sub

    ''' <summary>Opens the cash drawer through the till's printer.</summary>
    Private Sub AbreGaveta()
        ' Uses the master printer settings only, and assumes dadosImpressora is already loaded
        ' (for example by an earlier ImprimeDocumento).
        Dim imp As cls_dados_impressora = dadosImpressora
        Select Case imp.TipoConexao
            Case TipoConexaoImpressoraEnum.RAW
                ' ESC p 0: the drawer pulse that the printer passes on.
                ImprimeSpoolWindows(imp.Porta, Chr(27) & "p" & Chr(0) & Chr(25) & Chr(250))
            Case Else
                Select Case imp.ModeloImpressora
                    Case ModeloImpressoraProducaoEnum.Bematech, ModeloImpressoraProducaoEnum.BematechMP2800TH
                        Dim bematech As New WelvoVan.ImpressoraGeral
                        If Not bematech.BematechConecta(imp.Porta) Then Throw New Exception("Sem comunicação com a impressora Bematech na porta " & imp.Porta & ".")
                        Try
                            bematech.AcionaGaveta()
                        Finally
                            bematech.BematechDesconectar()
                        End Try
                    Case Else
                        Using posPrinter As New ACBrLib.Core.PosPrinter.ACBrPosPrinter()
                            posPrinter.Modelo = imp.ModeloImpressora.ToString
                            posPrinter.Porta = imp.Porta
                            posPrinter.Ativar()
                            Try
                                posPrinter.AbrirGaveta()
                            Finally
                                posPrinter.Desativar()
                            End Try
                        End Using
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Prints plain lines on a printer of the Windows spooler, in a fixed-width font, page after page.
    ''' Where that printer is not installed, the spool's stand-in takes the page (ImpressorSpoolArquivo).
    ''' </summary>
    Private Sub ImprimeSpoolWindows(nomeImpressora As String, texto As String)
        ' Names are compared without regard to case. A failure while listing printers counts as
        ' not installed, so the text goes to ImpressorSpoolArquivo.Grava.
        If Not ImpressoraInstalada(nomeImpressora) Then
            ImpressorSpoolArquivo.Grava(nomeImpressora, texto)
            Exit Sub
        End If
        ' CRs are removed so each LF-separated line is drawn once with DrawString; the CRLF
        ' endings from TextoPlano become plain line breaks here.
        Dim linhas() As String = texto.Replace(vbCr, "").Split(CChar(vbLf))
        ' Declared outside the handler so that the position survives between PrintPage calls; each
        ' page resumes at the first undrawn line.
        Dim proxima As Integer = 0
        Using documento As New PrintDocument
            documento.PrinterSettings.PrinterName = nomeImpressora
            documento.DocumentName = "GwImpressor"
            AddHandler documento.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    Using fonte As New Font("Courier New", 8)
                        Dim altura As Single = fonte.GetHeight(e.Graphics)
                        Dim y As Single = e.MarginBounds.Top
                        ' A line is drawn only if it fits entirely above the bottom margin, and
                        ' the remaining lines move to the next page.
                        While proxima < linhas.Length AndAlso y + altura <= e.MarginBounds.Bottom
                            e.Graphics.DrawString(linhas(proxima), fonte, Brushes.Black, e.MarginBounds.Left, y)
                            y += altura
                            proxima += 1
                        End While
                        ' Setting HasMorePages makes the print controller raise PrintPage again
                        ' until all lines are drawn.
                        e.HasMorePages = proxima < linhas.Length
                    End Using
                End Sub
            ' Print runs the page handler for this document before the Using block disposes it.
            documento.Print()
        End Using
    End Sub

    Private Shared Function ImpressoraInstalada(nome As String) As Boolean
        Try
            For Each instalada As String In PrinterSettings.InstalledPrinters
                If String.Equals(instalada, nome, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
        Catch ex As Exception
        End Try
        Return False
    End Function

End Class
