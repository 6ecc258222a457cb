' Builds its icon list and select button in code. Each time the window is shown, the previous
' choice is cleared and the PNG files are read again, so icons added to the folder appear on the
' next showing. Double-clicking an icon or pressing the button stores that icon's full path in
' nomeArquivo and closes the window.
Option Compare Text

''' <summary>
''' Picks a menu icon from the icon library (Biblioteca\Icone\Cardapio Digital, *.png, the folder
''' the tablet menu screens read the icons from). nomeArquivo holds the picked file, or "" when the
''' window was closed without a choice.
''' </summary>
Public Class frm_cardapio_digital_icone
    Inherits DevExpress.XtraEditors.XtraForm

    Public nomeArquivo As String = ""

    Private WithEvents lstIcones As New ListView With {.Dock = DockStyle.Fill, .MultiSelect = False, .View = View.LargeIcon}
    Private WithEvents btnSelecionar As New DevExpress.XtraEditors.SimpleButton With {.Text = "Selecionar", .Dock = DockStyle.Bottom}
    Private ReadOnly imagens As New ImageList With {.ImageSize = New Size(64, 64), .ColorDepth = ColorDepth.Depth32Bit}

    Sub New()
        Text = "Ícones"
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(600, 450)
        lstIcones.LargeImageList = imagens
        Controls.Add(lstIcones)
        Controls.Add(btnSelecionar)
    End Sub

    Public ReadOnly Property PastaIcones As String
        Get
            Return Application.StartupPath + "\Biblioteca\Icone\Cardapio Digital\"
        End Get
    End Property

    Public Sub CarregaIcones()
        lstIcones.Items.Clear()
        imagens.Images.Clear()
        ' A missing folder leaves the list empty rather than failing.
        If Not IO.Directory.Exists(PastaIcones) Then Exit Sub
        For Each arquivo As String In IO.Directory.GetFiles(PastaIcones, "*.png")
            ' The file is copied into a new Bitmap and the original is disposed, so Image.FromFile
            ' does not leave the icon file locked.
            Using img As Image = Image.FromFile(arquivo)
                imagens.Images.Add(arquivo, New Bitmap(img))
            End Using
            ' The full path serves both as the image key added above and as the Tag read by
            ' Selecionar.
            lstIcones.Items.Add(New ListViewItem(IO.Path.GetFileNameWithoutExtension(arquivo), arquivo) With {.Tag = arquivo})
        Next
    End Sub

    Private Sub frm_cardapio_digital_icone_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        nomeArquivo = ""
        CarregaIcones()
    End Sub

    Private Sub Selecionar()
        ' With nothing selected the window stays open and nomeArquivo keeps "".
        If lstIcones.SelectedItems.Count = 0 Then Exit Sub
        nomeArquivo = lstIcones.SelectedItems(0).Tag.ToString
        Close()
    End Sub

    Private Sub lstIcones_DoubleClick(sender As Object, e As EventArgs) Handles lstIcones.DoubleClick
        Selecionar()
    End Sub

    Private Sub btnSelecionar_Click(sender As Object, e As EventArgs) Handles btnSelecionar.Click
        Selecionar()
    End Sub
End Class
