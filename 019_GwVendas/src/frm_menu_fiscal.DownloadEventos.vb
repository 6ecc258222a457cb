' Exports the fiscal XML files listed in the grid into zip archives, one set per issuing store,
' and routes the fiscal menu's shortcut keys, buttons and field focus to the ECF, NFC-e, SAT and
' download operations. ExecultaDownloadArquivo reads the grid's DataTable and groups rows by
' idloja_emitente. It downloads each XML into the destination folder and adds it to one of three
' archives: issued documents, cancellation protocols or inutilization protocols. It then saves the
' non-empty archives and deletes the loose XMLs. Problems are collected as text and reported once
' at the end, and the form is re-enabled on both the success and the failure path.
Imports DevExpress.XtraGrid.Views.Base
Imports GwACBr
Imports GwContoles
Imports GwControleGeral
Imports GwDllFiscal
Imports GwDllImpressor
Imports GwEnum
Imports CytaRio
Imports TorvaBex
Imports GwTech.Fintech
Imports DevExpress.XtraEditors.Repository
Imports Ionic.Zip
Imports GwBaseFiscal
Imports DFe.Classes.Flags
Partial Public Class frm_menu_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' caminhoDestino is used without a trailing backslash, because "\" is appended to it
    ''' everywhere. The grid's DataSource must be a DataTable with the columns idloja_emitente,
    ''' fantasia_emitente, caminho_servidor, chave_nfe_nfce, numero_pedido, status, excluido and
    ''' cancelamento_caminho_servidor.
    ''' </summary>
    Public Sub ExecultaDownloadArquivo(caminhoDestino As String)
        Try
            Dim objzipNormal As New ZipFile
            Dim objzipNormalCancelado As New ZipFile
            Dim objzipNormalInutilizado As New ZipFile

            Dim caminhoServidor, pasta, ErrosOcorridos, chaveAcesso As String
            chaveAcesso = ""
            pasta = ""
            ErrosOcorridos = ""
            caminhoServidor = ""
            Dim nomePastaNormal As String = ""
            Dim nomePastaNormalCancelado As String = ""
            Dim nomePastaNormalInutilizado As String = ""

            Dim TabelaArquivos As New DataTable
            ' This replaces the DataTable created on the line above. If DataSource is Nothing or
            ' not a DataTable, the failure surfaces here or at Rows.Count and is handled by the
            ' outer Catch, so nothing is exported.
            TabelaArquivos = grdControlFiscal.DataSource

            If TabelaArquivos.Rows.Count > 0 Then

                ' Field(Of Integer) throws on a DBNull store id, which aborts the whole export
                ' through the outer Catch. Negative ids are excluded, so their rows are never
                ' exported.
                Dim lojas = TabelaArquivos.AsEnumerable().Where(Function(row) row.Field(Of Integer)("idloja_emitente") >= 0).Select(Function(row) row.Field(Of Integer)("idloja_emitente")).Distinct

                ' The ascending order guarantees that id 0 is processed before the licence's own
                ' store, which the skip below depends on. Example: with ids {0,3,7} and licence
                ' IdLoja 3, pass 0 selects rows of stores 0 and 3 together, pass 3 is skipped, and
                ' pass 7 selects only store 7.
                Dim lstLojas As List(Of Integer) = lojas.OrderBy(Function(idloja_emitente) idloja_emitente).ToList

                Dim idLojaLista = ""
                Dim nomeFantasiaLoja = ""
                Dim TemLojaFixa = False
                Dim contadorArquivo As Integer = 0

                For Each idCodigolJoa As Integer In lstLojas
                    objzipNormal = New ZipFile
                    objzipNormalCancelado = New ZipFile
                    objzipNormalInutilizado = New ZipFile

                    ' Store 0 rows are merged with the licence's store rows into a single set of
                    ' archives by appending an OR clause to the row filter.
                    If idCodigolJoa = 0 Then
                        idLojaLista = " OR idloja_emitente= " & licenca.Cliente(0).DadosFiscais.IdLoja
                        TemLojaFixa = True
                    End If

                    ' The licence's store is skipped only after id 0 has already exported its
                    ' rows. Without an id 0, TemLojaFixa stays False and that store gets its own
                    ' pass.
                    If idCodigolJoa = licenca.Cliente(0).DadosFiscais.IdLoja And TemLojaFixa Then
                        Continue For
                    End If

                    ' The filter always matches at least one row, because the id was taken from
                    ' this same table, so Resultados(0) below exists.
                    Dim Resultados As DataRow() = TabelaArquivos.Select(" idloja_emitente='" & idCodigolJoa & "' " & idLojaLista)
                    ' The store name comes from the first selected row and falls back to the
                    ' licence's trade name when it is empty. Accents and asterisks are stripped
                    ' because the name becomes part of a file name.
                    nomeFantasiaLoja = Replace(utilitarios.RemoveAcentuacao(IIf(String.IsNullOrEmpty(Resultados(0)("fantasia_emitente").ToString), licenca.Cliente(0).DadosFiscais.Fantasia, Resultados(0)("fantasia_emitente").ToString)), "*", "")

                    ' Slashes in the dates are turned into dashes because "/" cannot appear in a
                    ' Windows file name. All three names share the document type, store name and
                    ' period and differ only in the category word.
                    nomePastaNormal = "Arquivos fiscais EMITIDOS " & cboTipoDocumento.Text & " " & nomeFantasiaLoja & " Periodo de " & Replace(CDate(dtDataInicial.EditValue).Date, "/", "-") & " a " & Replace(CDate(dtDataFinal.EditValue).Date, "/", "-") & ".zip"
                    nomePastaNormalCancelado = "Arquivos fiscais CANCELADOS PROTOCOLOS " & cboTipoDocumento.Text & " " & nomeFantasiaLoja & " Periodo de " & Replace(CDate(dtDataInicial.EditValue).Date, "/", "-") & " a " & Replace(CDate(dtDataFinal.EditValue).Date, "/", "-") & ".zip"
                    nomePastaNormalInutilizado = "Arquivos fiscais INUTILIZADOS PROTOCOLOS " & cboTipoDocumento.Text & " " & nomeFantasiaLoja & " Periodo de " & Replace(CDate(dtDataInicial.EditValue).Date, "/", "-") & " a " & Replace(CDate(dtDataFinal.EditValue).Date, "/", "-") & ".zip"

                    ' Asterisks are removed again because the document-type text is also embedded
                    ' in the name.
                    nomePastaNormal = nomePastaNormal.Replace("*", "")
                    nomePastaNormalCancelado = nomePastaNormalCancelado.Replace("*", "")
                    nomePastaNormalInutilizado = nomePastaNormalInutilizado.Replace("*", "")

                    For Each Arquivo In Resultados
                        caminhoServidor = Arquivo.Item("caminho_servidor").ToString
                        chaveAcesso = Arquivo.Item("chave_nfe_nfce").ToString & ".xml"
                        ' The counter is not reset per store, so the status bar shows progress
                        ' over the whole export against the grid view's row count.
                        contadorArquivo += 1
                        funcoesLocais.BarraStatus(Me, contadorArquivo, grdViewFiscal.RowCount, "Download arquivo: " & chaveAcesso)
                        ' A row with no server path is reported and skipped entirely, including
                        ' any cancellation protocol it might have.
                        If caminhoServidor = "" Then
                            ErrosOcorridos &= "Arquivo xml não encontrado numero pedido: " & Arquivo.Item("numero_pedido").ToString & vbCrLf
                        Else
                            ' An existing file with the same key name is removed before
                            ' downloading, so a leftover copy is not left at the destination.
                            If IO.File.Exists(caminhoDestino & "\" & chaveAcesso) Then IO.File.Delete(caminhoDestino & "\" & chaveAcesso)

                            ' Inutilized rows have no issued XML. Their caminho_servidor points to
                            ' the inutilization protocol, which is handled further down.
                            If Arquivo.Item("status").ToString <> "INUTILIZADO" Then
                                If utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & caminhoServidor, caminhoDestino & "\" & chaveAcesso) = False Then
                                    ErrosOcorridos &= "Arquivo xml não encontrado numero pedido: " & Arquivo.Item("numero_pedido").ToString & vbCrLf
                                Else
                                    ' An empty directory argument places the entry at the archive
                                    ' root. The entry's FileName is then just the key file name,
                                    ' which the cleanup after Save relies on to rebuild the local
                                    ' path.
                                    objzipNormal.AddFile(caminhoDestino & "\" & chaveAcesso, "")
                                End If
                            End If


                            ' An excluido value of 1 means the cancellation protocol is fetched as
                            ' well. A non-numeric value makes CInt throw, which ends the export
                            ' for all remaining stores.
                            If CInt(Arquivo.Item("excluido").ToString) = 1 Then
                                If utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & Arquivo.Item("cancelamento_caminho_servidor").ToString, caminhoDestino & "\" & Arquivo.Item("chave_nfe_nfce").ToString & "Protocolo.xml") = False Then
                                    ErrosOcorridos &= "Arquivo xml de cancelamento não encontrado numero pedido: " & Arquivo.Item("numero_pedido").ToString & vbCrLf
                                Else
                                    objzipNormalCancelado.AddFile(caminhoDestino & "\" & Arquivo.Item("chave_nfe_nfce").ToString & "Protocolo.xml", "")
                                End If
                            End If

                            ' A separate Try means a failed inutilization download only adds a
                            ' message instead of aborting the remaining rows and stores.
                            If Arquivo.Item("status").ToString = "INUTILIZADO" Then
                                Try
                                    If utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & caminhoServidor, caminhoDestino & "\" & Arquivo.Item("chave_nfe_nfce").ToString & "Protocolo-inu.xml") = False Then
                                        ErrosOcorridos &= "Protocolo de inutilização não encontrado: " & Arquivo.Item("numero_pedido").ToString & vbCrLf
                                    Else
                                        objzipNormalInutilizado.AddFile(caminhoDestino & "\" & Arquivo.Item("chave_nfe_nfce").ToString & "Protocolo-inu.xml", "")
                                    End If

                                Catch ex As Exception
                                    ErrosOcorridos &= "Protocolo de inutilização não encontrado: " & Arquivo.Item("numero_pedido").ToString
                                End Try
                            End If
                        End If

                    Next

                    ' Old archives with the same names are deleted first. Otherwise a category
                    ' that is empty this time would leave a stale archive from an earlier run
                    ' beside the new ones.
                    If IO.File.Exists(caminhoDestino & "\" & nomePastaNormal) Then IO.File.Delete(caminhoDestino & "\" & nomePastaNormal)
                    If IO.File.Exists(caminhoDestino & "\" & nomePastaNormalCancelado) Then IO.File.Delete(caminhoDestino & "\" & nomePastaNormalCancelado)
                    If IO.File.Exists(caminhoDestino & "\" & nomePastaNormalInutilizado) Then IO.File.Delete(caminhoDestino & "\" & nomePastaNormalInutilizado)

                    ' An archive is written only when it has entries. The loose XMLs are deleted
                    ' only after Save, because saving reads them from disk, so only the zips
                    ' remain in the folder.
                    If objzipNormal.Count > 0 Then
                        objzipNormal.Save(caminhoDestino & "\" & nomePastaNormal)
                        For y = 0 To objzipNormal.Count - 1
                            If IO.File.Exists(caminhoDestino & "\" & objzipNormal(y).FileName) Then IO.File.Delete(caminhoDestino & "\" & objzipNormal(y).FileName)
                        Next
                    End If

                    ' A fresh ZipFile is created at the top of the next store's pass, so each
                    ' store's entries stay separate.
                    objzipNormal = Nothing

                    ' The cancellation archive is saved and its loose "Protocolo.xml" files
                    ' removed in the same way as the issued archive.
                    If objzipNormalCancelado.Count > 0 Then
                        objzipNormalCancelado.Save(caminhoDestino & "\" & nomePastaNormalCancelado)
                        For y = 0 To objzipNormalCancelado.Count - 1
                            If IO.File.Exists(caminhoDestino & "\" & objzipNormalCancelado(y).FileName) Then IO.File.Delete(caminhoDestino & "\" & objzipNormalCancelado(y).FileName)
                        Next
                    End If

                    objzipNormalCancelado = Nothing

                    ' The inutilization archive is saved and its loose "Protocolo-inu.xml" files
                    ' removed in the same way.
                    If objzipNormalInutilizado.Count > 0 Then
                        objzipNormalInutilizado.Save(caminhoDestino & "\" & nomePastaNormalInutilizado)
                        For y = 0 To objzipNormalInutilizado.Count - 1
                            If IO.File.Exists(caminhoDestino & "\" & objzipNormalInutilizado(y).FileName) Then IO.File.Delete(caminhoDestino & "\" & objzipNormalInutilizado(y).FileName)
                        Next
                    End If

                    objzipNormalInutilizado = Nothing

                    ' Clearing the OR clause ensures it applies only to the pass for store 0.
                    idLojaLista = ""
                    Resultados = Nothing
                Next


            End If
            ' This is also reached when the table has no rows, and in that case the success
            ' message is shown without any file being written.
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            If ErrosOcorridos = "" Then
                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Collected row errors are passed to GravaErroGeral as one exception whose message
                ' lists each failing order number. The archives already saved are kept.
                funcoesLocais.GravaErroGeral(New Exception("Ocorreram erros na operação:" & vbNewLine & ErrosOcorridos), True)
            End If
        Catch ex As Exception
            ' An unexpected exception stops processing of the remaining stores. Archives saved for
            ' earlier stores stay on disk, and the progress bar is closed and the form re-enabled
            ' as on the normal path.
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' The checks run in order and stop at the first failure: the start date, the end date, then
    ''' their order, then the destination folder. Each failure shows a message and focuses the
    ''' control to correct. If an exception occurs, it is logged and Exit Function returns the
    ''' default False.
    ''' </summary>
    Public Function ValidaCamposDataReducao() As Boolean
        Try
            If Not IsDate(dtpInicioNew.dtp.EditValue) Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Cydarel")
                dtpInicioNew.Focus()
                Return False
            End If

            If Not IsDate(dtpFinalNew.dtp.EditValue) Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Cydarel")
                dtpFinalNew.Focus()
                Return False
            End If

            ' The comparison uses the full date values, so any time component on them also counts.
            If CDate(dtpInicioNew.dtp.EditValue) > CDate(dtpFinalNew.dtp.EditValue) Then
                MsgBox("Data inicial superior a data final!", MsgBoxStyle.Critical, "Cydarel")
                dtpInicioNew.Focus()
                Return False
            End If

            ' A destination folder is required only when the second destination option, index 1,
            ' is selected.
            If opcaoDestino.SelectedIndex = 1 Then
                If txtLocalArquivo.Text = "" Then
                    MsgBox("Necessário selecionar o diretório de destino,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    btnSelecaoPasta.Focus()
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' NovoFormLoad runs when the form is first displayed, and only if it is still visible at that
    ''' moment.
    ''' </summary>
    Private Sub frm_menu_fiscal_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub
    Private Sub frm_menu_fiscal_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While the form is disabled, as it is until the export re-enables it, every shortcut is
        ' ignored.
        If Not Me.Enabled Then Return
        If e.KeyCode = Keys.F1 Then
            EcfLeituraX()
        End If
        If e.KeyCode = Keys.F2 Then
            ' F2 to F4 go through EmissaoRelatorioEcf with an option value, while the newer
            ' buttons further down call EcfLMFS, EcfLMFC and EcfArquivoMemoriaFiscal directly.
            EmissaoRelatorioEcf(OpcaoMenuFiscalEcf.LMFS)
        End If
        If e.KeyCode = Keys.F3 Then
            EmissaoRelatorioEcf(OpcaoMenuFiscalEcf.LMFC)
        End If
        If e.KeyCode = Keys.F4 Then
            EmissaoRelatorioEcf(OpcaoMenuFiscalEcf.ARQUIVO_MFD)
        End If
        If e.KeyCode = Keys.F5 Then
            EmissaoRelatorioEcf(OpcaoMenuFiscalEcf.ESPELHO_MFD)
        End If
        If e.KeyCode = Keys.F6 Then
            EcfReducaoZ()
        End If
        If e.KeyCode = Keys.F7 Then
            NfceSatatusServico()
        End If
        If e.KeyCode = Keys.F8 Then
            NFCeInutilizacao()
        End If
        If e.KeyCode = Keys.F9 Then
            SatAtivo()
        End If

        If e.KeyCode = Keys.F12 Then
            SatStatusOperacional()
        End If

        ' Escape closes the menu through the same Fechar routine as the close buttons.
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub
    Private Sub btnFechar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar()
    End Sub
    Private Sub opcaoIntervalo_SelectedIndexChanged(sender As Object, e As EventArgs)
        HabilitaDesabilitaCampos()
    End Sub
    Private Sub opcaoDestino_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles opcaoDestino.SelectedIndexChanged
        HabilitaDesabilitaCampos()
    End Sub
    Private Sub txtReducaoInicial_GotFocus(sender As Object, e As System.EventArgs)
        ' Each focus handler records which field is active in the shared
        ' funcoesLocais.Teclado.SetorTeclado value, which holds the sector of the field currently
        ' being typed in.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_REDUCAO_INICIAL
    End Sub
    Private Sub txtReducaoFinal_GotFocus(sender As Object, e As System.EventArgs)
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_REDUCAO_FINAL
    End Sub
    Private Sub dtpInicial_GotFocus(sender As Object, e As System.EventArgs)
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_DATA_INICIAL
    End Sub
    Private Sub dtpFinal_GotFocus(sender As Object, e As System.EventArgs)
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_DATA_FINAL
    End Sub
    Private Sub btnLeituraX_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        EcfLeituraX()
    End Sub
    Private Sub btnLMFS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        EmissaoRelatorioEcf(OpcaoMenuFiscalEcf.LMFS)
    End Sub
    Private Sub btnSelecaoPasta_Click(sender As Object, e As EventArgs) Handles btnSelecaoPasta.Click
        AbreDiretorio()
    End Sub
    Private Sub btnLMFC_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        EmissaoRelatorioEcf(OpcaoMenuFiscalEcf.LMFC)
    End Sub
    Private Sub btnArquivoMFD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        EmissaoRelatorioEcf(OpcaoMenuFiscalEcf.ARQUIVO_MFD)
    End Sub
    Private Sub btnEspelhoMFD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        EmissaoRelatorioEcf(OpcaoMenuFiscalEcf.ESPELHO_MFD)
    End Sub
    Private Sub btnReducaoZ_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        EcfReducaoZ()
    End Sub
    Private Sub btnSatAtivo_Click(sender As Object, e As EventArgs)
        SatAtivo()
    End Sub
    Private Sub btnStatusOperacional_Click(sender As Object, e As EventArgs)
        SatStatusOperacional()
    End Sub
    Private Sub btnNfceStatus_Click(sender As Object, e As EventArgs)
        NfceSatatusServico()
    End Sub
    Private Sub txtSerie_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSerie.KeyPress
        ' The key character is replaced by whatever SomenteNumeros returns for this keystroke.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub txtSerie_GotFocus(sender As Object, e As EventArgs) Handles txtSerie.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_SERIE_NFCE
    End Sub
    Private Sub txtInicial_GotFocus(sender As Object, e As EventArgs) Handles txtInicial.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_INICIO_NFCE
    End Sub
    Private Sub txtFinal_GotFocus(sender As Object, e As EventArgs) Handles txtFinal.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_FINAL_NFCE
    End Sub
    Private Sub txtMotivo_GotFocus(sender As Object, e As EventArgs) Handles txtMotivo.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_MOTIVO_NFCE
    End Sub
    Private Sub btnInutilizar_Click(sender As Object, e As EventArgs)
        NFCeInutilizacao()
    End Sub
    Private Sub txtMotivo_KeyDown(sender As Object, e As KeyEventArgs)
        ' Pressing Enter in the reason field starts the same inutilization as the button.
        If e.KeyCode = Keys.Enter Then
            NFCeInutilizacao()
        End If
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    Private Sub btnStatusNFCenew_Click(sender As Object, e As EventArgs) Handles btnStatusNFCenew.Click
        NfceSatatusServico()
    End Sub
    Private Sub btnInutilizarNFCe_Click(sender As Object, e As EventArgs) Handles btnInutilizarNFCe.Click
        NFCeInutilizacao()
    End Sub
    ''' <summary>
    ''' The start and end number fields use the same key filter as the series field.
    ''' </summary>
    Private Sub txtInicial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInicial.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub txtFinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFinal.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub btnSatAtivoNew_Click(sender As Object, e As EventArgs) Handles btnSatAtivoNew.Click
        SatAtivo()
    End Sub
    Private Sub btnSatStatusNew_Click(sender As Object, e As EventArgs) Handles btnSatStatusNew.Click
        SatStatusOperacional()
    End Sub

    Private Sub btnLX_Click(sender As Object, e As EventArgs) Handles btnLX.Click
        EcfLeituraX()
    End Sub
    Private Sub btnLMFSnew_Click(sender As Object, e As EventArgs) Handles btnLMFSnew.Click
        EcfLMFS()
    End Sub
    Private Sub btnLMFCnew_Click(sender As Object, e As EventArgs) Handles btnLMFCnew.Click
        EcfLMFC()
    End Sub
    Private Sub btnArquivoMFDnew_Click(sender As Object, e As EventArgs) Handles btnArquivoMFDnew.Click
        EcfArquivoMemoriaFiscal()
    End Sub
    Private Sub btnReducaoZnew_Click(sender As Object, e As EventArgs) Handles btnReducaoZnew.Click
        EcfReducaoZ()
    End Sub
    Private Sub tabBase_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabBase.SelectedPageChanged
        Try
            Select Case e.Page.Text
                Case "Arquivos Pendentes"
                Case "DownLoad"
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        DownLoadArquivosFiscal()
    End Sub
    ''' <summary>
    ''' Enter on the start date moves focus to the end date.
    ''' </summary>
    Private Sub dtDataInicial_KeyDown(sender As Object, e As KeyEventArgs) Handles dtDataInicial.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtDataFinal.Focus()
        End If
    End Sub
    Private Sub dtDataFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtDataFinal.KeyDown
        ' Enter on the end date starts the download directly, so the whole date range can be
        ' entered from the keyboard.
        If e.KeyCode = Keys.Enter Then
            DownLoadArquivosFiscal()
        End If
    End Sub
    ''' <summary>
    ''' Resending pending files is started only from this button; no shortcut key maps to it.
    ''' </summary>
    Private Sub btnReenviarArquivo_Click(sender As Object, e As EventArgs) Handles btnReenviarArquivo.Click
        ReenviarArquivosPendentes()
    End Sub
End Class
