''' <summary>
''' Shows the store's company data and logo, and lets the user pick, clear and save a new logo. On
''' load it sets the title, fills an HTML label with the license's formatted company data and shows
''' the logo, downloading it once into the Temp folder under the first client's store id. Gravar
''' saves whatever image the picture box holds to Temp\Logo, uploads it and records its download
''' path in the configuration, or records an empty path when the box is empty. Fechar only hides the
''' form, so the instance and its picture survive closing, and every other public procedure passes
''' its exceptions to the general error logger.
''' </summary>
Public Class frm_dados_empresa
    Sub New()
        InitializeComponent()
    End Sub
#Region "Procedimentos Comuns"
    ''' <summary>
    ''' Procedimento para fechar o form
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Fechar()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Procedimento para os procedimentos comuns que são feitos quando é criado um novo cadastro
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NovoFormLoad()
        Try
            txtTitulo.lblTituloBrancoSuperior.Text = "   Dados da Empresa"
            CarregaDadosEmpresa()
            CarregaLogoEmpresa()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Carrega a logo da empresa na tela
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregaLogoEmpresa()
        Try
            ' An empty configured logo path skips both the download and the display, so the
            ' picture box keeps whatever it already shows.
            If configuracao.Geral.LogoEmpresa <> "" Then
                ' A cached file from an earlier load is reused; the download from the server base
                ' path plus the configured path happens only when the file is absent.
                If IO.File.Exists(Application.StartupPath & "\Temp\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg") = False Then
                    utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & configuracao.Geral.LogoEmpresa, Application.StartupPath & "\Temp\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg")
                End If

                ' This is checked again because the download may not have produced the file, in
                ' which case nothing is shown.
                If IO.File.Exists(Application.StartupPath & "\Temp\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg") = True Then
                    pcLogo.Image = Image.FromFile(Application.StartupPath & "\Temp\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg")
                End If

            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Procedimento para carregar a licença do cliente
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregaDadosEmpresa()
        Try
            ' HTML is enabled because the text comes from FormataDadosEmpresa(True); no wrapping
            ' with vertical autosize lets the label grow in height to fit each line.
            lblDadosEmpresa.AllowHtmlString = True
            lblDadosEmpresa.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
            lblDadosEmpresa.Appearance.Options.UseTextOptions = True
            lblDadosEmpresa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            lblDadosEmpresa.Text = licenca.FormataDadosEmpresa(True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Procedimento para selecionar o caminho da logo da empresa
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AbreCaminhoLogo()
        Try
            Dim ofd As OpenFileDialog = New OpenFileDialog()
            ofd.Filter = "JPEG files (*.jpg;*.jpeg;)|*.jpg;*.jpeg"
            ofd.FilterIndex = 2
            ofd.RestoreDirectory = True

            ' Only the preview changes here and nothing is saved until Gravar runs; cancelling the
            ' dialog keeps the current image.
            If ofd.ShowDialog() = DialogResult.OK Then
                pcLogo.Image = Nothing
                pcLogo.Image = Image.FromFile(ofd.FileName)
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Procedimento para excluir a logo da empresa
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluiLogo()
        Try
            ' With the preview cleared, the next Gravar records an empty logo path instead of
            ' uploading a file.
            pcLogo.Image = Nothing
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Procedimento para gravar a logo da empresa
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Gravar()
        Try
            Dim arquivoTemp As String = ""
            Dim nomeArquivo As String = System.DateTime.Now.Minute & System.DateTime.Now.Millisecond & ".jpg"

            ' The form stays disabled during saving and uploading, so the KeyDown handler ignores
            ' F5 and Escape; both the success path and the Catch enable it again.
            Me.Enabled = False

            If Not IsNothing(pcLogo.Image) Then
                If IO.Directory.Exists(Application.StartupPath & "\Temp\Logo") = False Then
                    IO.Directory.CreateDirectory(Application.StartupPath & "\Temp\Logo")
                End If

                ' The file name is the store id, so each save overwrites the previous file; for
                ' example, store 15 always writes Temp\Logo\15.jpg.
                pcLogo.Image.Save(Application.StartupPath & "\Temp\Logo\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg")

                arquivoTemp = Application.StartupPath & "\Temp\Logo\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"

                If IO.File.Exists(arquivoTemp) Then
                    utilitarios.SalvaArquivoParaServidor("imagens/logo/", arquivoTemp)
                    ' The recorded path points the API download endpoint at the same imagens/logo/
                    ' name that was just uploaded; CInt throws on a non-numeric id, which ends in
                    ' the Catch.
                    configuracao.GravarLogo("/GwApiPdv/api/util/download/?arquivo=imagens/logo/" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg", CInt(licenca.Cliente(0).DadosFiscais.IdLoja))
                End If
            Else
                configuracao.GravarLogo("", CInt(licenca.Cliente(0).DadosFiscais.IdLoja))
            End If

            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
#End Region

#Region "Botões"
    ''' <summary>
    ''' Procedimentos para os botões das teclas de atalho
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_dados_empresa_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Shortcuts are ignored while Gravar has the form disabled.
        If Me.Enabled = False Then
            Return
        End If

        ' F5 saves the logo and Escape hides the form.
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
#End Region

#Region "Load"
    Private Sub frm_dados_empresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub
#End Region

#Region "Botoes"
    Private Sub btnNovoLogo_Click(sender As Object, e As EventArgs) Handles btnNovoLogo.Click
        AbreCaminhoLogo()
    End Sub

    Private Sub btnExcluiLogo_Click(sender As Object, e As EventArgs) Handles btnExcluiLogo.Click
        ExcluiLogo()
    End Sub
#End Region

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub
End Class
