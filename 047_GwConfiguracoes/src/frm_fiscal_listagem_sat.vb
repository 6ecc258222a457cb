' Lists the SAT driver packages published by a remote provider and installs the one the user
' picks. On Shown, the grid's columns are built, then a JSON list is downloaded and bound to the
' grid. Double-click, the download button, Enter or F5 all run BaixaArquivoZip. That method
' downloads the focused package's zip into Temp, unpacks it into the application folder and copies
' the maker and model into form_fiscal_Nfce_Nfe. The configuracoes field carries the chosen row
' between these steps and is cleared once a step finishes or fails.
Imports CytaRio.Mensagens
Imports GwEnum.Fiscal
Imports MireVel
Imports System.Net
Imports GwFiscal.Sat
Imports GwUtil
Imports System.IO.Compression
Imports System.IO

Public Class frm_fiscal_listagem_sat

    ''' <summary>
    ''' Created fresh on each download attempt and set back to Nothing after success or an error, so
    ''' GravarDadosNaBase only works while a selection is still held here.
    ''' </summary>
    Dim configuracoes As cls_configuracao

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub NovoFormLoad()
        Try
            Call CriaGridGeral()
            Call ObterListagemSatDll()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The field names given here are the member names the code reads from each row object, such as
    ''' fabricante, modelo and diretorio, so they must match cls_fiscal_listagem_sat for the bound
    ''' list to show values.
    ''' </summary>
    Public Sub CriaGridGeral()
        Try
            UtilitariosDll.CriaColunaGridGeral(grdViewBaixarDll, grdControlBaixarDll, True, "fabricante", "Fabricante", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewBaixarDll, grdControlBaixarDll, False, "modelo", "Modelo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewBaixarDll, grdControlBaixarDll, False, "versao", "Versão", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewBaixarDll, grdControlBaixarDll, False, "dataModificacao", "Data Modificação", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewBaixarDll, grdControlBaixarDll, False, "diretorio", "Diretório", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewBaixarDll.BestFitColumns()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub


    Public Sub ObterListagemSatDll()
        Try
            Dim requestWebClient As New System.Net.WebClient, json As String
            ' Clearing the proxy makes the request go straight to the provider instead of through
            ' the system proxy settings.
            requestWebClient.Proxy = Nothing
            json = requestWebClient.DownloadString(UtilitariosGlobal.LinkModelosSatProvedor & "gw.php?acao=LISTAGEM DRIVER SAT")
            ' The response must be a JSON array whose property names match
            ' cls_fiscal_listagem_sat; any parse or network failure is logged and leaves the grid
            ' unloaded.
            Dim expJsonCategoria As List(Of cls_fiscal_listagem_sat) = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of cls_fiscal_listagem_sat))(json)
            Call CarregaGridListagemSat(expJsonCategoria)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaGridListagemSat(listagem As List(Of cls_fiscal_listagem_sat))
        Try
            ' Detaching the old source first makes the grid rebind and rebuild its rows even when
            ' the new list replaces an earlier one.
            grdControlBaixarDll.DataSource = Nothing
            grdControlBaixarDll.DataSource = listagem
            grdViewBaixarDll.BestFitColumns()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub BaixaArquivoZip()
        Try
            lblBarRelalizandoDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' Disabling the form blocks further clicks and keys while the synchronous download
            ' runs on the UI thread; every exit path below turns it back on.
            Enabled = False
            configuracoes = New cls_configuracao
            If grdViewBaixarDll.RowCount > 0 Then
                Dim request As New WebClient
                ' With a List bound, the focused row is the cls_fiscal_listagem_sat item itself,
                ' or Nothing when no data row has focus.
                configuracoes.ListagemSatOnlineDll = grdViewBaixarDll.GetFocusedRow()
                If Not IsNothing(configuracoes.ListagemSatOnlineDll) Then
                    If Not Directory.Exists(Application.StartupPath & "\Temp") Then
                        Directory.CreateDirectory(Application.StartupPath & "\Temp")
                    End If
                    request.Proxy = Nothing
                    ' The row's diretorio is a path relative to the same base link used for the
                    ' listing, and the zip always lands at the fixed name Temp\sat.zip.
                    request.DownloadFile(UtilitariosGlobal.LinkModelosSatProvedor & configuracoes.ListagemSatOnlineDll.diretorio, Application.StartupPath & "\Temp\sat.zip")
                    If Not ExtrairArquivoZip() Then
                        lblBarRelalizandoDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                        Enabled = True
                        Exit Sub
                    End If
                    ' Only the visible controls of the other form are filled; nothing is saved to
                    ' the database here.
                    form_fiscal_Nfce_Nfe.cmbFabricante.Text = configuracoes.ListagemSatOnlineDll.fabricante
                    form_fiscal_Nfce_Nfe.cmbModeloSat.Text = configuracoes.ListagemSatOnlineDll.modelo
                    form_fiscal_Nfce_Nfe.txtOutrosModelosSat.Text = ""
                    Enabled = True
                    lblBarRelalizandoDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    MessageBox.Show("Download Realizado Com Sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Setting DialogResult before closing lets a caller that opened this form
                    ' modally see that a package was installed.
                    DialogResult = DialogResult.OK
                    Call Fechar()
                    configuracoes = Nothing
                End If
            End If
            ' Reached with the form still disabled only when the grid was empty or no row was
            ' focused, so the label and form state are restored here.
            If Not Enabled Then
                lblBarRelalizandoDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Enabled = True
            End If

        Catch ex As Exception
            configuracoes = Nothing
            ErroGeral.GravaErro(ex)
            lblBarRelalizandoDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Enabled = True
        End Try
    End Sub

    Public Sub Fechar()
        Close()
    End Sub

    Public Sub AtalhosTeclado(e As KeyEventArgs)
        Try
            Select Case e.KeyCode
                Case Keys.Enter : Call BaixaArquivoZip()
                Case Keys.F5 : Call BaixaArquivoZip()
                Case Keys.Escape : Call Fechar()
            End Select
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a prior selection in configuracoes; it looks up the register id, copies maker and
    ''' model into the fiscal settings and saves them under that id, returning False after logging
    ''' any error.
    ''' </summary>
    Public Function GravarDadosNaBase() As Boolean
        Try
            configuracoes.ObtemIdConfigCx()
            configuracoes.FiscalNfceNfe.Fabricante = configuracoes.ListagemSatOnlineDll.fabricante.ToString()
            configuracoes.FiscalNfceNfe.Modelo = configuracoes.ListagemSatOnlineDll.modelo
            configuracoes.FiscalNfceNfe.GravarSat(configuracoes.IdConfigCx)
            configuracoes = Nothing
            Return True
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
            Return False
        End Try
    End Function

    Public Function ExtrairArquivoZip() As Boolean
        Try
            ' Adding a trailing separator keeps the prefix test exact, so a base of C:\App\ does
            ' not also accept a sibling folder such as C:\AppX.
            Dim pastaBase As String = Path.GetFullPath(Application.StartupPath)
            If Not pastaBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                pastaBase &= Path.DirectorySeparatorChar
            End If
            Using zip As ZipArchive = ZipFile.OpenRead(Application.StartupPath & "\Temp\sat.zip")
                For Each entry As ZipArchiveEntry In zip.Entries
                    ' GetFullPath resolves segments like "..": an entry named ..\x.dll under
                    ' C:\App\ becomes C:\x.dll, fails the check below and aborts the whole
                    ' extraction.
                    Dim destino As String = Path.GetFullPath(Path.Combine(pastaBase, entry.FullName))
                    If Not destino.StartsWith(pastaBase, StringComparison.OrdinalIgnoreCase) Then
                        Throw New IOException("Entrada do arquivo fora da pasta da aplicação: " & entry.FullName)
                    End If
                    Directory.CreateDirectory(Path.GetDirectoryName(destino))
                    ' Entries with an empty Name are folder entries and only need the directory
                    ' created above; files overwrite any existing copy.
                    If entry.Name <> "" Then entry.ExtractToFile(destino, True)
                Next
            End Using
            Return True
        Catch ex As Exception
            ' After logging, the function ends without Return, so Visual Basic hands back the
            ' default False, which BaixaArquivoZip treats as a failed install.
            ErroGeral.GravaErro(ex)
        End Try
    End Function


    Private Sub frm_fiscal_listagem_sat_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading is deferred to Shown so the form is on screen while the listing downloads.
        If Visible Then Call NovoFormLoad()
    End Sub

    Private Sub grdViewBaixarDll_DoubleClick(sender As Object, e As EventArgs) Handles grdViewBaixarDll.DoubleClick
        Call BaixaArquivoZip()
    End Sub

    Private Sub btnBaixarDll_Click(sender As Object, e As EventArgs) Handles btnBaixarDll.Click
        Call BaixaArquivoZip()
    End Sub

    ''' <summary>
    ''' Enter and F5 both start the download of the focused row, and Escape closes the form.
    ''' </summary>
    Private Sub frm_fiscal_listagem_sat_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Call AtalhosTeclado(e)
    End Sub

    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        Call Fechar()
    End Sub
End Class
