' Shows the store's NFe records for a date range and lets the user import, save or print the XML
' of the focused row. The status combo picks the records: PENDENTES asks `fiscal` for Confirmada
' entries, IMPORTADAS asks for Importada entries, and the grid columns are rebuilt to match before
' each query. `Confirmar`, `Download` and `Impressao` find the XML the same way. They use the
' row's stored path, or they have `fiscal` fetch the file by key and then build a download path.
' The file is then copied from the server base address to a local file. `Confirmar` leaves the
' local path in `caminhoNota` and hides the form, so the caller reads that field after the form
' disappears.
Imports GwEnum
Imports CytaRio
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Public Class frm_nfe_manifestacao_confirmadas

    ''' <summary>
    ''' Created once in the constructor and shared by the listing, XML fetch and print steps.
    ''' </summary>
    Private fiscal As Emissor.Funcoes
    Public _idloja As Long
    Public _codigoOperado As Long
    Public _nomeOperador As String
    ''' <summary>
    ''' Empty unless the last `Confirmar` finished its download; it is cleared on load and at the
    ''' start of each `Confirmar`.
    ''' </summary>
    Public caminhoNota As String = ""
    ''' Construtores
    ''' 
    Sub New(codigoOperador As Long, nomeOperador As String, idloja As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _idloja = idloja
        _codigoOperado = codigoOperador
        _nomeOperador = nomeOperador
        fiscal = New Emissor.Funcoes
        ' The shared helper is created only if no other code has created it yet, so an existing
        ' instance and its state are reused.
        If IsNothing(UtilitariosGlobal) Then UtilitariosGlobal = New CytaRio.Funcoes
        UtilitariosGlobal.ObterConfigServidor()
        ' This runs before the Load event fills `cboStatus`, so the combo is not yet IMPORTADAS
        ' and the two baixa columns are skipped here.
        CriaGrid()
    End Sub

    ''' <summary>
    ''' The column set depends on the combo text at the moment of the call, which is why
    ''' `CarregaListagem` calls this before every query.
    ''' </summary>
    Sub CriaGrid()
        Try

            'Cria colunas do Grid
            UtilitariosGlobal.CriaColunaGridGeral(grdViewNfe, grdControlNfe, True, "cnpj", "Cnpj", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            UtilitariosGlobal.CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "nome", "Razão Social", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosGlobal.CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "chave", "Nº NFe", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosGlobal.CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "data_emissao", "Emissão", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosGlobal.CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "nome_operador", "Operador Ciência", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Import date and import operator exist only for imported notes, so these columns are
            ' added only for that status.
            If cboStatus.Text = "IMPORTADAS" Then
                UtilitariosGlobal.CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "baixa_datahora", "Data Importada", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                UtilitariosGlobal.CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "baixa_nome_operador", "Operador Baixa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            End If
            ' Value is shown as currency with two decimals and gets a sum summary, while the cnpj
            ' column carries a count summary.
            UtilitariosGlobal.CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "valor", "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewNfe.BestFitColumns()
        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the form object and `caminhoNota` stay readable by the caller;
    ''' Escape, the close button and `Confirmar` all end here.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    Sub NovoFormLoad()
        Try
            cboStatus.Properties.Items.Clear()
            cboStatus.Properties.Items.Add("PENDENTES")
            cboStatus.Properties.Items.Add("IMPORTADAS")
            cboStatus.Text = "PENDENTES"

            ' Builds "01/<month>/<year>" and converts it with the current culture, so in March
            ' this gives "01/3/<year>", the first of the month under a day-first culture.
            dtInicial.EditValue = CDate("01/" & Date.Now.Month & "/" & Date.Now.Year)
            dtFinal.EditValue = Date.Now
            CarregaListagem()
            ' Cleared after the list loads, so reopening the form never leaves a path from an
            ' earlier selection.
            caminhoNota = ""

        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Sub CarregaListagem()
        Try
            ' IIf evaluates both branches; every combo text other than PENDENTES is treated as
            ' imported.
            Dim nfeProcurar As Enuns.NfeStatusOperacao = IIf(cboStatus.Text = "PENDENTES", Enuns.NfeStatusOperacao.Confirmada, Enuns.NfeStatusOperacao.Importada)
            ' The grid is rebuilt before validation, so the columns follow the status even when
            ' the dates are rejected.
            CriaGrid()
            ' On invalid dates the method exits and the grid keeps its previous data source.
            If Not ValidacaoConsulta() Then Exit Sub
            grdControlNfe.DataSource = fiscal.GetListagemNotasEmitidas(_idloja, nfeProcurar, dtInicial.EditValue, dtFinal.EditValue)
            grdViewNfe.BestFitColumns()
        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Imports the focused row: asks for confirmation, brings the XML into the local Temp folder
    ''' and hands its path back through `caminhoNota`.
    ''' </summary>
    Sub Confirmar()
        Try
            Dim dr As DataRow
            Dim caminho As String = ""
            caminhoNota = ""
            ' Nothing happens with an empty grid or no focused row, and `caminhoNota` stays empty.
            If grdViewNfe.RowCount <= 0 Then Exit Sub
            dr = grdViewNfe.GetFocusedDataRow()
            If IsNothing(dr) Then Exit Sub

            If MessageBox.Show("Você confirma a importação desta nota fiscal?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' An empty stored path means the XML is not on the server yet, so `fiscal` fetches it
            ' by key and the relative path is built from store and key. For example, store 5 and
            ' key K give arquivo=Compras/5/K-nfe.xml. A stored path is used as it is.
            If String.IsNullOrEmpty(dr.Item("caminho_arquivo").ToString()) Then
                fiscal.DownloadXml(dr.Item("chave").ToString(), _idloja)
                caminho = "/GwApiPdv/api/util/download/?arquivo=Compras/" & _idloja & "/" & dr.Item("chave").ToString() & "-nfe.xml"
            Else
                caminho = dr.Item("caminho_arquivo").ToString()
            End If

            ' The local file is named after the key under Temp, the same name `Impressao` writes,
            ' so both overwrite one file per note.
            UtilitariosGlobal.DownLoadArquivo(UtilitariosGlobal.CaminhoCompletoServidorWamp & caminho, System.Windows.Forms.Application.StartupPath & "\Temp\" & dr.Item("chave").ToString() & ".xml")

            ' Set only after the download returns without an exception; on failure the handler
            ' logs the error, `caminhoNota` stays empty and the form stays open.
            caminhoNota = System.Windows.Forms.Application.StartupPath & "\Temp\" & dr.Item("chave").ToString() & ".xml"
            Fechar()

        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the focused row's XML to a folder the user picks; cancelling the dialog exits before
    ''' anything is fetched.
    ''' </summary>
    Sub Download()
        Try
            If grdViewNfe.RowCount <= 0 Then Exit Sub

            Dim caminho As String = ""
            If grdViewNfe.RowCount <= 0 Then Exit Sub
            Dim folderBrowser As FolderBrowserDialog
            Dim dr As DataRow = grdViewNfe.GetFocusedDataRow()
            If IsNothing(dr) Then Exit Sub

            folderBrowser = New FolderBrowserDialog()
            If folderBrowser.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            ' Same path resolution as `Confirmar`: fetch and build the path when none is stored,
            ' otherwise reuse the stored one.
            If String.IsNullOrEmpty(dr.Item("caminho_arquivo").ToString()) Then
                fiscal.DownloadXml(dr.Item("chave").ToString(), _idloja)
                caminho = "/GwApiPdv/api/util/download/?arquivo=Compras/" & _idloja & "/" & dr.Item("chave").ToString() & "-nfe.xml"
            Else
                caminho = dr.Item("caminho_arquivo").ToString()
            End If

            ' The file is saved as <chave>.xml in the chosen folder.
            UtilitariosGlobal.DownLoadArquivo(UtilitariosGlobal.CaminhoCompletoServidorWamp & caminho, folderBrowser.SelectedPath & "\" & dr.Item("chave").ToString() & ".xml")

            ' Shown only when the copy returns without an exception; an error goes to the catch
            ' and logger instead.
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the focused row's note from a local copy; it neither changes `caminhoNota` nor hides
    ''' the form.
    ''' </summary>
    Sub Impressao()
        Try
            If grdViewNfe.RowCount <= 0 Then Exit Sub

            Dim caminho As String = ""
            If grdViewNfe.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = grdViewNfe.GetFocusedDataRow()
            If IsNothing(dr) Then Exit Sub

            ' Same path resolution as the other actions, so a note never fetched before is fetched
            ' first.
            If String.IsNullOrEmpty(dr.Item("caminho_arquivo").ToString()) Then
                fiscal.DownloadXml(dr.Item("chave").ToString(), _idloja)
                caminho = "/GwApiPdv/api/util/download/?arquivo=Compras/" & _idloja & "/" & dr.Item("chave").ToString() & "-nfe.xml"
            Else
                caminho = dr.Item("caminho_arquivo").ToString()
            End If

            UtilitariosGlobal.DownLoadArquivo(UtilitariosGlobal.CaminhoCompletoServidorWamp & caminho, System.Windows.Forms.Application.StartupPath & "\Temp\" & dr.Item("chave").ToString() & ".xml")

            ' Printing reads the Temp copy just written, so it must follow the download step.
            fiscal.ImpressaoNFe(System.Windows.Forms.Application.StartupPath & "\Temp\" & dr.Item("chave").ToString() & ".xml", _idloja)

        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' Validações
    ''' 

    Private Function ValidacaoConsulta() As Boolean
        ' Checks run in order and the first failure shows a message, focuses the offending editor
        ' and returns False, so only one error is reported per query.
        Try
            If Not IsDate(dtInicial.EditValue) Then
                MessageBox.Show("Data inicial inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtInicial.Focus()
                Return False
            End If

            If Not IsDate(dtFinal.EditValue) Then
                MessageBox.Show("Data final inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtFinal.Focus()
                Return False
            End If

            ' Only the date parts are compared, so a start and end on the same day always pass
            ' whatever their times.
            If CDate(dtInicial.EditValue).Date > CDate(dtFinal.EditValue).Date Then
                MessageBox.Show("Data inicial superior a data final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtInicial.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Rethrows to the caller, whose handler in `CarregaListagem` logs the error.
            Throw ex
        End Try
    End Function

    Private Sub frm_nfe_manifestacao_confirmadas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_nfe_manifestacao_confirmadas_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Keys are ignored while the form is disabled; F5 runs `Confirmar` and Escape hides the
        ' form.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F5 Then Confirmar()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub btnProcura_Click(sender As Object, e As EventArgs) Handles btnProcura.Click
        CarregaListagem()
    End Sub

    Private Sub btnConfirmar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnConfirmar.ItemClick
        Confirmar()
    End Sub

    Private Sub dtFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFinal.KeyDown
        ' Enter in the end date reruns the query, the same as the search button.
        If e.KeyCode = Keys.Enter Then
            CarregaListagem()
        End If
    End Sub

    Private Sub btnDownload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDownload.ItemClick
        Download()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimir.ItemClick
        Impressao()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub
End Class
