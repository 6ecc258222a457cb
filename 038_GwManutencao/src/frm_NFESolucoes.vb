' Loads an authorized NF-e XML chosen from disk, lists its items in a grid and, on save, marks a
' pending note as finished in the MySQL gw_nota_* tables and files copies of the XML and a
' generated PDF. A caller first passes the pending note's control number, note number and store to
' GravarBdNfe, which stores them in fields and shows the form modally. BuscarXml and Xml then fill
' the other fields from the chosen XML, and GravarNfe runs UpdateTabelasNfe, which reads every one
' of those fields. The XML must therefore be loaded before saving; btnGrabar is enabled only after
' a file is picked and disabled again if parsing fails.
Imports GwFiscal
Imports GwFiscal.Emissor
Imports CytaRio
Imports System.IO

Public Class frm_NFESolucoes
    Dim DFe As cls_dfe_acbr
    Dim _nfe As ACBrLib.NFe.ACBrNFe
    ''' <summary>
    ''' Parser whose XmlNfCeNFe property holds the note read by Xml, and the source of every note
    ''' field below.
    ''' </summary>
    Dim clsNfe As New GwFiscal.cls_fiscal_sat
    ''' <summary>
    ''' Full path of the chosen XML, lowercased; it is both parsed and later copied to the output
    ''' folders.
    ''' </summary>
    Dim caminho As String
    Dim chaveNfe As String
    Dim cProd As String
    Dim xProd As String
    Dim vProd As Double
    Dim qCom As Double
    Dim vUnCom As Double
    Dim dhRecbto As Date
    Dim dhEmit As String
    ''' <summary>
    ''' Grid data source; its column names must match the nomeCampoTabela values set in CriarGrid.
    ''' </summary>
    Dim dataT As New DataTable
    Dim dataR As DataRow
    ''' <summary>
    ''' numeroControleNfe, numeroNfe and idloja come only from GravarBdNfe and identify the pending
    ''' note in every UPDATE; nFE is the note number read from the XML.
    ''' </summary>
    Dim numeroControleNfe As Integer
    Dim numeroNfe As Integer
    Dim nFE As Integer
    Dim idloja As Integer
    Dim nProt As String
    Dim cStat As String
    ''' <summary>
    ''' Total already formatted as MySQL number text, because it is inserted unquoted into the
    ''' UPDATE.
    ''' </summary>
    Dim vNF As String
    Dim digVal As String
    Dim xMotivo As String
    Dim stg As String


    'formulário secundario ,feito para cliente sem internet buscar xml amazenado no sistema e baixar do servidor
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Only shows a warning; the constructor carries on either way, and the Load handler is
        ' what closes the form.
        IsServer()

        ' Add any initialization after the InitializeComponent() call.
        LimparFom()
        CriarGrid()
        ' Must run before any row is added, since rows are added by position in the order cProd,
        ' xProd, qCom, vUnCom, vProd.
        ColumnsTable()
    End Sub

    ''' <summary>Cria configuração da grid</summary>
    Public Sub CriarGrid()
        ' The first column passes limparGrid True to drop existing grid columns, and later calls
        ' append. Only vProd gets a footer sum.
        Try
            'Código do produto da nota
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                            .grdControl = gridProdutos,
                                            .grdView = gridviewProdutos,
                                            .limparGrid = True,
                                            .captionDaColuna = "Codigo",
                                            .nomeCampoTabela = "cProd",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .exibirCampoAgrupamento = False,
                                            .exibirRodape = False,
                                            .habilitaSomaDaColuna = False,
                                            .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                                    .tamanhoFonte = 10}})
            'Início Tratamento item(Produto) da nota
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                            .grdControl = gridProdutos,
                                            .grdView = gridviewProdutos,
                                            .limparGrid = False,
                                            .captionDaColuna = "Descrição",
                                            .nomeCampoTabela = "xProd",
                                            .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                                    .tamanhoFonte = 10}})
            'Fim Tratamento item(Produto) da nota
            'Quantidade da nota fiscal
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                            .grdControl = gridProdutos,
                                            .grdView = gridviewProdutos,
                                            .limparGrid = False,
                                            .captionDaColuna = "Quantidade",
                                            .nomeCampoTabela = "qCom",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                                    .tamanhoFonte = 10}})
            'Valor unidade da nota fiscal
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                            .grdControl = gridProdutos,
                                            .grdView = gridviewProdutos,
                                            .limparGrid = False,
                                            .captionDaColuna = "Valor un",
                                            .nomeCampoTabela = "vUnCom",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                                    .tamanhoFonte = 10}})

            'Total produto da nota Fiscal
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                            .grdControl = gridProdutos,
                                            .grdView = gridviewProdutos,
                                            .limparGrid = False,
                                            .captionDaColuna = "Total Produto",
                                            .nomeCampoTabela = "vProd",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitaSomaDaColuna = True,
                                            .exibirRodape = True,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                                                                           .tamanhoFonte = 10}})
        Catch ex As Exception
            ' Errors are logged, not rethrown, so the form still opens with a partial grid.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub

    Public Sub BuscarXml()
        Try
            ' Previous items are cleared even if the dialog is then cancelled.
            dataT.Rows.Clear()
            Dim dialog As OpenFileDialog = New OpenFileDialog()
            If dialog.ShowDialog = DialogResult.OK Then
                ' Lowercasing does not stop the file from opening, because Windows paths are
                ' case-insensitive.
                caminho = dialog.FileName.ToLower
                ' Enabled before parsing; Xml turns it off again if reading the note fails.
                btnGrabar.Enabled = True
                Xml()
            End If
        Catch ex As Exception
            ' Xml catches and logs its own errors, so this message covers only failures outside
            ' it, such as the dialog itself.
            MessageBox.Show("Arquivo corrompido ou inválido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
        End Try
    End Sub

    Public Sub Xml()
        Try
            ' Fills clsNfe.XmlNfCeNFe; each read below depends on this call having succeeded.
            clsNfe.DeserializaXml(caminho, TipoEmissorSistema.NFE, StatusOperacao.EMITIDO, TipoArquivoCupomFiscalEnum.ARQUIVO, False)
            nFE = CInt(clsNfe.XmlNfCeNFe.NFe.infNFe.ide.nNF)
            dhEmit = clsNfe.XmlNfCeNFe.NFe.infNFe.ide.dhEmi.ToString
            ' The Id attribute is "NFe" followed by the access key, so removing the prefix leaves
            ' the bare key used for chNFe and file names.
            chaveNfe = clsNfe.XmlNfCeNFe.NFe.infNFe.Id.Replace("NFe", "")
            ' These protocol fields come from protNFe; any exception while reading them lands in
            ' the Catch and disables saving.
            dhRecbto = clsNfe.XmlNfCeNFe.protNFe.infProt.dhRecbto
            nProt = clsNfe.XmlNfCeNFe.protNFe.infProt.nProt
            digVal = clsNfe.XmlNfCeNFe.protNFe.infProt.digVal
            cStat = CStr(clsNfe.XmlNfCeNFe.protNFe.infProt.cStat)
            xMotivo = clsNfe.XmlNfCeNFe.protNFe.infProt.xMotivo
            ' Formatted to 2 decimals for the SQL text.
            vNF = utilitarios.FormataMoedaMysql(Convert.ToDouble(clsNfe.XmlNfCeNFe.NFe.infNFe.total.ICMSTot.vNF), 2, True)
            lblEmissao.Text = dhEmit
            lbl_n_nota.Text = CStr(nFE)

            ' One grid row per det item. For example, a note with 3 items adds 3 rows.
            For i = 0 To clsNfe.XmlNfCeNFe.NFe.infNFe.det.Count - 1
                xProd = clsNfe.XmlNfCeNFe.NFe.infNFe.det(i).prod.xProd
                cProd = clsNfe.XmlNfCeNFe.NFe.infNFe.det(i).prod.cProd
                qCom = Convert.ToDouble(clsNfe.XmlNfCeNFe.NFe.infNFe.det(i).prod.qCom)
                vUnCom = Convert.ToDouble(clsNfe.XmlNfCeNFe.NFe.infNFe.det(i).prod.vUnCom)
                ' vProd passes through Brazilian currency formatting and CDbl back to a number
                ' before it is stored.
                vProd = CDbl(utilitarios.FormataMoedaBrasil(clsNfe.XmlNfCeNFe.NFe.infNFe.det(i).prod.vProd, True, 2))
                dataT.Rows.Add(cProd, xProd, qCom, vUnCom, vProd)
            Next

            ' Rebinds the same DataTable, so the grid shows the rows just added.
            gridProdutos.DataSource = dataT
        Catch ex As Exception
            btnGrabar.Enabled = False
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row from the current item fields in column order. dataR is filled, but the values
    ''' are added positionally.
    ''' </summary>
    Public Sub RowsTable()
        dataR = dataT.NewRow
        dataR("cProd") = cProd
        dataR("xProd") = xProd
        dataR("qCom") = qCom
        dataR("vUnCom") = vUnCom
        dataR("vProd") = vProd
        dataT.Rows.Add(cProd, xProd, qCom, vUnCom, vProd)
    End Sub
    ''' <summary>
    ''' Runs once from the constructor; a second call would fail because the column names already
    ''' exist.
    ''' </summary>
    Public Sub ColumnsTable()
        dataT.Columns.Add("cProd", GetType(String))
        dataT.Columns.Add("xProd", GetType(String))
        dataT.Columns.Add("qCom", GetType(Double))
        dataT.Columns.Add("vUnCom", GetType(Double))
        dataT.Columns.Add("vProd", GetType(Double))
    End Sub
    ''' <summary>
    ''' Hides and clears the form even when UpdateTabelasNfe cancels or logs an error, and that
    ''' return also ends the caller's ShowDialog.
    ''' </summary>
    Public Sub GravarNfe()
        UpdateTabelasNfe()
        Me.Hide()
        LimparFom()
    End Sub

    ''' <summary>
    ''' Resets only the labels, the grid rows and the save button; the note fields keep their last
    ''' values until the next XML is read.
    ''' </summary>
    Public Sub LimparFom()
        lblEmissao.Text = ""
        lbl_n_nota.Text = ""
        dataT.Rows.Clear()
        btnGrabar.Enabled = False
    End Sub
    Public Sub UpdateTabelasNfe()
        Dim funcoes As GwFiscal.Emissor.Funcoes
        Try
            ' funcoes is always Nothing here, so a new Funcoes instance is created on every save.
            If IsNothing(funcoes) Then funcoes = New GwFiscal.Emissor.Funcoes
            ' Guard against the wrong file. For example, XML nNF 1520 against pending note 1521
            ' shows the message and leaves every table untouched.
            If nFE <> numeroNfe Then
                MessageBox.Show("Xml selecionado não é o mesmo que a nota pendente, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                Exit Sub
            End If
            ' Each row is table, SET clause, control column and number column; gw_nota_produto
            ' sets gerada instead of finalizado.
            Dim tabela As String(,) = {
                                     {"gw_nota_cofins", "finalizado=1", "numero_controle", "numero_nota"},
                                     {"gw_nota_destinatario", "finalizado=1", "numero_controle", "numero_nota"},
                                     {"gw_nota_emitente", "finalizado=1", "numero_controle", "numero_nota"},
                                     {"gw_nota_faturamento", "finalizado=1", "numero_controle", "numero_nota"},
                                     {"gw_nota_frete", "finalizado=1", "numero_controle", "numero_nota"},
                                     {"gw_nota_icms", "finalizado=1", "numero_controle", "numero_nota"},
                                     {"gw_nota_pis", "finalizado=1", "numero_controle", "numero_nota"},
                                     {"gw_nota_produto", "gerada=1", "numero_controle", "numero_nota"},
                                     {"gw_nota_totais", "finalizado=1", "numero_controle", "numero_nota"}
                                }
            ' GetUpperBound(0) is 8, so nine UPDATE statements run, one per table.
            For i = 0 To tabela.GetUpperBound(0)
                ' For example, control 40, note 1521 and store 2 give "update gw_nota_pis set
                ' finalizado=1 where numero_controle=40 and numero_nota=1521 and idloja =2 and
                ' excluido = 0".
                stg = "update " & tabela(i, 0) & " set " & tabela(i, 1) & " where " & tabela(i, 2) & "=" & numeroControleNfe & " and " & tabela(i, 3) & "=" & numeroNfe & " and idloja =" & idloja & " and excluido = 0"
                utilitarios.RealizaConecaoMysqlDataTable(stg, TipoConexaoBancoDados.Mysql, "", "evrafen")
            Next
            stg = ""
            ' String values go through EscapaSql, while numbers, the store and the total are
            ' inserted unquoted. The download paths are built as store/year/month with an unpadded
            ' month; for example, March gives "/3/". caminho_provedor receives the same XML path
            ' as caminho_xml.
            stg = "update gw_nota_identificacao set chNFe= '" & EscapaSql(chaveNfe) & "', dhRecbto= '" & utilitarios.FormataDataHoraMysql(dhRecbto) & "', nProt= '" & EscapaSql(nProt) & "', digVal= '" & EscapaSql(digVal) & "', cStat= '" & EscapaSql(cStat) & "', xMotivo= '" & EscapaSql(xMotivo) & "', caminho_xml='/GwApiPdv/api/util/download/?arquivo=GwFiscal/Emissao/" & idloja & "/" & dhRecbto.Year & "/" & dhRecbto.Month & "/" & EscapaSql(chaveNfe) & "-nfe.xml', caminho_danfe='/GwApiPdv/api/util/download/?arquivo=GwFiscal/Emissao/" & idloja & "/" & dhRecbto.Year & "/" & dhRecbto.Month & "/" & EscapaSql(chaveNfe) & "-nfe.pdf', caminho_provedor='/GwApiPdv/api/util/download/?arquivo=GwFiscal/Emissao/" & idloja & "/" & dhRecbto.Year & "/" & dhRecbto.Month & "/" & EscapaSql(chaveNfe) & "-nfe.xml', gerada=1, total = " & vNF & " where idloja=" & idloja & " and numero_controle= " & numeroControleNfe & " and numero_nota= " & numeroNfe
            utilitarios.RealizaConecaoMysqlDataTable(stg, TipoConexaoBancoDados.Mysql, "", "evrafen")

            'OPERAÇÕES COM XML
            ' xml
            utilitarios.DownLoadArquivo(caminho, Application.StartupPath & "\Sat\NFeNFCe\NFe\NFe\" & chaveNfe & "-nfe.xml")
            ' The same chosen XML is copied to three places named by the access key.
            utilitarios.DownLoadArquivo(caminho, Application.StartupPath & "\TempImg\" & chaveNfe & "-nfe.xml")
            ' This server folder mirrors the store/year/month path written into caminho_xml, using
            ' backslashes.
            utilitarios.DownLoadArquivo(caminho, Application.StartupPath & "\GwServer\Publish\Content\GwFiscal\Emissao\" & idloja & "\" & dhRecbto.Year & "\" & dhRecbto.Month & "\" & chaveNfe & "-nfe.xml")
            'Criação e operações com pdf
            funcoes.GerarPdf(caminho)
            ' The PDF is read from the pdf folder, where this code expects GerarPdf to leave it,
            ' and copied to the same three places as the XML.
            utilitarios.DownLoadArquivo(Application.StartupPath & "\pdf\" & chaveNfe & "-nfe.pdf", Application.StartupPath & "\Sat\NFeNFCe\NFe\NFe\" & chaveNfe & "-nfe.pdf")
            utilitarios.DownLoadArquivo(Application.StartupPath & "\pdf\" & chaveNfe & "-nfe.pdf", Application.StartupPath & "\TempImg\" & chaveNfe & "-nfe.pdf")
            utilitarios.DownLoadArquivo(Application.StartupPath & "\pdf\" & chaveNfe & "-nfe.pdf", Application.StartupPath & "\GwServer\Publish\Content\GwFiscal\Emissao\" & idloja & "\" & dhRecbto.Year & "\" & dhRecbto.Month & "\" & chaveNfe & "-nfe.pdf")
            ' The temporary PDF is removed only after all three copies.
            If File.Exists(Application.StartupPath & "\pdf\" & chaveNfe & "-nfe.pdf") Then
                File.Delete(Application.StartupPath & "\pdf\" & chaveNfe & "-nfe.pdf")
            End If

            ' Reached only if every update and copy above ran without an exception.
            MessageBox.Show("Finalizado com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

        Catch ex As Exception
            ' Errors are logged without a message box, and no rollback is attempted here, so
            ' statements already run stay applied.
            funcoesLocais.GravaErros(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes for a MySQL string literal. For example, O'Neil\A
    ''' becomes O''Neil\\A. Nothing stays Nothing, which &amp; concatenates as an empty string.
    ''' </summary>
    Private Function EscapaSql(valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub IsServer()
        If utilitarios.IsServer() = False Then
            MessageBox.Show("Este formulário só poder ser aberto no servidor, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Closes the form when this machine is not the server, after the constructor's warning.
    ''' </summary>
    Private Sub frm_NFESolucoes_Load(sender As Object, e As EventArgs) Handles Me.Load
        If utilitarios.IsServer() = False Then Me.Close()
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the instance and its grid setup can be shown again by a later
    ''' GravarBdNfe call.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
        LimparFom()
    End Sub

    ''' <summary>
    ''' Returns True once the dialog ends, whether or not the note was saved; it returns False only
    ''' if showing the dialog throws.
    ''' </summary>
    Public Function GravarBdNfe(numeroControleNfP As Integer, numeroNfeP As Integer, idlojaP As Integer) As Boolean
        Try
            numeroControleNfe = numeroControleNfP
            numeroNfe = numeroNfeP
            idloja = idlojaP

            ' Blocks until GravarNfe or Fechar hides the form.
            Me.ShowDialog()
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub btnBuscarXML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBuscarXML.ItemClick
        BuscarXml()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnGrabar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGrabar.ItemClick
        GravarNfe()
    End Sub

    ''' <summary>
    ''' Esc closes, F7 loads an XML and F5 saves. F5 does not check btnGrabar.Enabled, so the nFE
    ''' check in UpdateTabelasNfe is what stops a save without a matching XML.
    ''' </summary>
    Private Sub frm_NFESolucoes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        If e.KeyCode = Keys.F7 Then
            BuscarXml()
        End If
        If e.KeyCode = Keys.F5 Then
            GravarNfe()
        End If
    End Sub
End Class
