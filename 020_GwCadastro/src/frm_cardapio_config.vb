''' <summary>
''' Edits the digital menu settings, which are the menu sector, the company name and a logo image,
''' through one lazily created cls_cardapio_digital object. Loading fills the fields from it, or
''' seeds defaults when no saved configuration loads. Double-clicking the logo stages a new image in
''' imgTemp and nomeArquivoTemp. Saving (button or F5) validates, copies the fields, the staged
''' image and the operator properties into the object, persists them and reloads. Every public
''' routine logs its own exceptions instead of raising them.
''' </summary>
Public Class frm_cardapio_config
    Private utilitarios As New CytaRio.Funcoes
    Private cadastro As cls_cardapio_digital

    ''' <summary>
    ''' Path returned by SalvarEditarImagem for the image picked in this session; it is emptied if
    ''' processing fails and is sent as Icone on save.
    ''' </summary>
    Private imgTemp As String
    ''' <summary>
    ''' Short file name of the picked image, without its folder.
    ''' </summary>
    Private nomeArquivoTemp As String

    Public Property SetorCardapio As String
    Public Property NomeUsuario As String
    Public Property CodigoUsuario As Integer


    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub CarragarDados()
        Try
            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If

            ' _setorCardapio is the compiler-generated backing field of the SetorCardapio
            ' auto-property, so it holds whatever the caller assigned to SetorCardapio.
            cadastro.SetorCardapio = _setorCardapio
            CarregarConfig()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub CarregarConfig()
        Try
            If IsNothing(cadastro) Then cadastro = New cls_cardapio_digital

            If cadastro.CarregarConfig(False, False) Then
                cboSetorCardapio.Text = cadastro.SetorCardapio
                txtRazao.Text = cadastro.RazaoSocialTabletMesa
                ' ImgLogo is copied into ImgSubMenu before GetImagemProvedor runs, and the picture
                ' box then loads whatever ImgSubMenu holds after that call.
                cadastro.ImgSubMenu = cadastro.ImgLogo

                cadastro.GetImagemProvedor()
                pieLogo.LoadAsync(cadastro.ImgSubMenu)
            Else
                ' When no saved configuration loads, Inicializar supplies defaults, and only the
                ' company name is shown; the logo is left unchanged.
                cadastro.Inicializar()

                txtRazao.Text = cadastro.RazaoSocialTabletMesa
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub AbrirImagem()
        Try
            ' The form is disabled while the dialog and image processing run, and re-enabled after
            ' the dialog is disposed.
            Me.Enabled = False
            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If


            Dim myStream As System.IO.Stream = Nothing
            Dim openFileDialog1 As New OpenFileDialog()


            openFileDialog1.Filter = "Images (*.BMP;*.JPG;*.GIF,*.PNG,*.TIFF)|*.BMP;*.JPG;*.GIF;*.PNG;*.TIFF"
            openFileDialog1.FilterIndex = 2
            openFileDialog1.RestoreDirectory = True

            If (openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Try

                    If (System.IO.File.Exists(openFileDialog1.FileName)) Then
                        ' The current sector text is put in Icone before the image is processed,
                        ' so SalvarEditarImagem sees it. The image is processed with the 1024 and
                        ' 1024 size arguments.
                        cadastro.Icone = cboSetorCardapio.Text
                        imgTemp = cadastro.SalvarEditarImagem(openFileDialog1, 1024, 1024, "ICONE TABLET")
                        nomeArquivoTemp = openFileDialog1.SafeFileName
                        pieLogo.LoadAsync(imgTemp)
                    End If
                Catch ex As Exception
                    imgTemp = ""
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
                End Try

            End If
            openFileDialog1.Dispose()
            Me.Enabled = True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub Gravar()
        Try
            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If

            If Not Validar() Then
                Exit Sub
            End If

            cadastro.RazaoSocialTabletMesa = txtRazao.Text

            cadastro.SetorCardapio = _setorCardapio
            cadastro.CodigoOperador = _codigoUsuario
            ' VB names are case-insensitive, so _nomeUSuario is the backing field of NomeUsuario.
            cadastro.NomeOperador = _nomeUSuario



            cadastro.Icone = imgTemp
            ' ImgLogo holds the picked file name only until the next line replaces it with the
            ' value returned by SalvarImgProvedor.
            cadastro.ImgLogo = nomeArquivoTemp

            cadastro.ImgLogo = cadastro.SalvarImgProvedor(True, "")

            cadastro.GravarCardapioConfig()
            ' Reloading re-reads the saved values so the form shows what was actually stored.
            CarregarConfig()

            MessageBox.Show("Concluído com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub Fechar()
        Try
            ' The form is hidden, not closed, so its state survives. Load, and with it
            ' CarragarDados, does not run again when it is shown later.
            Me.Hide()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Function Validar() As Boolean
        Try

            ' An empty or missing company name stops the save. If an exception is thrown here, the
            ' function ends without a Return and yields False, which also cancels Gravar.
            If String.IsNullOrEmpty(txtRazao.Text) Then
                MessageBox.Show("Razão Social não informada, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRazao.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Function

    Private Sub frm_cardapio_config_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarragarDados()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub PictureEdit1_DoubleClick(sender As Object, e As EventArgs) Handles pieLogo.DoubleClick
        AbrirImagem()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Gravar()
    End Sub

    Private Sub frm_cardapio_config_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

End Class
