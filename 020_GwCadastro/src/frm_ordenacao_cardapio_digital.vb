' Lets the user reorder digital-menu entries (menus, categories or highlights) by dragging tiles,
' then saves each entry's new position. The caller sets SetorCardapio and TipoOrdenacao. Loading
' and the "new" button then run CarregarGrid and CarregarCombo in that order. CarregarGrid picks
' the title, the image column kept in campo and the data source from TipoOrdenacao. Each tile is
' then drawn through CustumizarItemOrdenacao, which reads campo. Gravar walks the view's rows in
' their on-screen order and stores each row index as that entry's order.
Option Compare Text
Imports System.Net
Public Class frm_ordenacao_cardapio_digital

#Region "Atributos"
    Private _setorCardapio As String
    Private _tipoOrdenacao As String
    ''' <summary>
    ''' Created on first use by whichever method needs it first, then shared by all of them, so the
    ''' sector set on it stays in place between calls.
    ''' </summary>
    Dim cadastroDigital As cls_cardapio_digital
    Dim utilitarios As New CytaRio.Funcoes

#End Region

#Region "Propriedades"
    ''' <summary>
    ''' Name of the image column for the current type. CarregarGrid sets it and the tile
    ''' customization reads it to find each tile's picture.
    ''' </summary>
    Dim campo As String
    Public Property SetorCardapio As String
        Get
            Return _setorCardapio
        End Get
        Set(value As String)
            _setorCardapio = value
        End Set
    End Property
    Public Property TipoOrdenacao As String
        Get
            Return _tipoOrdenacao
        End Get
        Set(value As String)
            _tipoOrdenacao = value
        End Set
    End Property
#End Region

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
    End Sub
#Region "Metodos"
    Public Sub Carregar()
        ' Each called method catches and logs its own errors, so a failure while loading the grid
        ' does not stop the combo from loading.
        Try
            CarregarGrid()
            CarregarCombo()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Aplicacao, True)
        End Try

    End Sub
    Public Sub CarregarCombo()
        Try

            ' A blank sector raises here, and the catch below logs it. The combo is then left as
            ' it was.
            If String.IsNullOrWhiteSpace(_setorCardapio) Then
                Throw New Exception("Setor de cardapio não informado!")
            End If
            If IsNothing(cadastroDigital) Then
                cadastroDigital = New cls_cardapio_digital
            End If
            Dim dt As DataTable = cadastroDigital.CarregarComboTitulo()

            Dim Table As New DataTable
            ' Clear runs only when rows came back, so an empty result keeps the previous items in
            ' the combo.
            If dt.Rows.Count > 0 Then
                Me.cboDescricao.Properties.Items.Clear()

                ' Grouping by descricao yields distinct, sorted values. For example, rows
                ' "Bebidas", "Almoço", "Bebidas" become "Almoço", "Bebidas".
                Dim novosDados = From row In dt Order By row.Field(Of String)("descricao") Group By descricao = row.Field(Of String)("descricao") Into Group Select New With {
                       descricao}

                Table.Columns.Add("descricao", GetType(System.String))

                For Each item In novosDados
                    Dim row As DataRow = Table.NewRow()
                    row("descricao") = item.descricao

                    Table.Rows.Add(row)
                Next
                If (Table.Rows.Count > 0) Then
                    For i As Integer = 0 To Table.Rows.Count - 1
                        Me.cboDescricao.Properties.Items.Add(Table.Rows(i)("descricao"))
                    Next
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Aplicacao, True)
        End Try


    End Sub
    Public Sub CarregarGrid()
        Try
            ' With no type set, nothing is loaded and the grid keeps whatever data it had.
            If Not String.IsNullOrEmpty(_tipoOrdenacao) Then
                If IsNothing(cadastroDigital) Then
                    cadastroDigital = New cls_cardapio_digital
                End If
                tvOrdenacao.OptionsDragDrop.AllowDrag = True
                ' Option Compare Text makes these cases ignore letter case, so "menu" matches
                ' "MENU". A value that matches no case changes nothing apart from turning dragging
                ' on.
                Select Case _tipoOrdenacao
                    Case "MENU"
                        campo = "icone"
                        Me.Text = "Ordenação dos menus"
                        lciDescricao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        cadastroDigital.SetorCardapio = _setorCardapio
                        ' campo is assigned before DataSource, so tile customization triggered by
                        ' the new data reads the matching image column.
                        grdControlOrdenacao.DataSource = cadastroDigital.CarregarOrdenacaoMenu()
                    Case "Categorias"
                        campo = "img_categoria"
                        Me.Text = "Ordenação das categorias"
                        ' Only categories show the description field and are loaded without
                        ' passing the sector.
                        lciDescricao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        grdControlOrdenacao.DataSource = cadastroDigital.CarregarOrdenacaoCategorias()
                    Case "DESTAQUES"
                        campo = "thumbnail_url"
                        Me.Text = "Ordenação dos Destaques"
                        lciDescricao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        cadastroDigital.SetorCardapio = _setorCardapio
                        grdControlOrdenacao.DataSource = cadastroDigital.CarregarOrdenacaoDestaques()
                End Select
            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Aplicacao, True)
        End Try

    End Sub
    Public Sub Gravar()
        Try
            If IsNothing(cadastroDigital) Then
                cadastroDigital = New cls_cardapio_digital
            End If
            ' The loop index follows the view's current row order after dragging. A tile dragged
            ' to the front is saved with position 0, the next one with 1, and so on.
            For i As Integer = 0 To tvOrdenacao.DataRowCount - 1
                Dim row As DataRow = tvOrdenacao.GetDataRow(i)
                ' Menus and highlights are identified by descricao, categories by categoria. The
                ' last argument is always an empty string here.
                Select Case TipoOrdenacao
                    Case "MENU"
                        cadastroDigital.GravarOrdenacao(_tipoOrdenacao, i, row("descricao"), "")
                    Case "Categorias"
                        cadastroDigital.GravarOrdenacao(_tipoOrdenacao, i, row("categoria"), "")
                    Case "DESTAQUES"
                        cadastroDigital.GravarOrdenacao(_tipoOrdenacao, i, row("descricao"), "")
                End Select
            Next
            ' Shown even when the grid has no rows. If one save throws, the loop stops early, rows
            ' already saved stay saved, and this message is skipped.
            MessageBox.Show("Ordenação concluída com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Aplicacao, True)
        End Try
    End Sub

    Public Sub CustumizarItemOrdenacao(e As DevExpress.XtraGrid.Views.Tile.TileViewItem)
        Try

            ' RowHandle ties the tile being drawn to its data row.
            Dim dr As DataRow = tvOrdenacao.GetDataRow(e.RowHandle)
            ' The inner catch logs with False instead of True. A bad image only leaves that tile
            ' without a picture, while the outer catch covers failures in reading the row.
            Try
                Select Case TipoOrdenacao
                    Case "MENU"
                        ' Menu icons are local PNG files named after the icone value. For example,
                        ' "pizza" resolves to the "Biblioteca\Icone\Cardapio Digital\pizza.png"
                        ' folder path under the startup path.
                        e.Image = Image.FromFile(Application.StartupPath + "\Biblioteca\Icone\Cardapio Digital\" & dr(campo) & ".png")
                    Case "Categorias"
                        Using wc As WebClient = New WebClient()
                            ' Server settings are read before CaminhoCompletoServidorWamp is used,
                            ' and this happens once for every tile drawn.
                            utilitarios.ObterConfigServidor()
                            Using ms As New System.IO.MemoryStream(wc.DownloadData(utilitarios.CaminhoCompletoServidorWamp & dr(campo).ToString))
                                e.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Default
                                e.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                ' Image.FromStream needs its stream to stay open. Copying into a
                                ' new Bitmap gives the tile an image that outlives the disposed
                                ' MemoryStream and source image.
                                Using img As Image = Image.FromStream(ms)
                                    e.Image = New Bitmap(img)
                                End Using
                            End Using
                        End Using

                    Case "DESTAQUES"
                        Using wc As WebClient = New WebClient()
                            utilitarios.ObterConfigServidor()
                            Using ms As New System.IO.MemoryStream(wc.DownloadData(utilitarios.CaminhoCompletoServidorWamp & dr(campo).ToString))
                                e.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Default
                                e.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                Using img As Image = Image.FromStream(ms)
                                    e.Image = New Bitmap(img)
                                End Using
                            End Using
                        End Using
                End Select
            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Aplicacao, False)
            End Try
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Aplicacao, True)
        End Try

    End Sub
    Public Sub Fechar()
        ' Hiding rather than closing keeps this instance and its property values for later reuse.
        Me.Hide()
        utilitarios.FocaFormulario(Me)
    End Sub


#End Region

#Region "Eventos"

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub
    Private Sub tvOrdenacao_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvOrdenacao.ItemCustomize
        CustumizarItemOrdenacao(e.Item)
    End Sub

    ''' <summary>
    ''' Any change in the combo reloads the grid from its data source.
    ''' </summary>
    Private Sub cboDescricao_EditValueChanged(sender As Object, e As EventArgs) Handles cboDescricao.EditValueChanged
        CarregarGrid()
    End Sub
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Carregar()
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub


#End Region

    ''' <summary>
    ''' Opening the form runs the same load as the "new" button.
    ''' </summary>
    Private Sub frm_ordenacao_cardapio_digital_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar()
    End Sub
End Class
