' Manages a list of cancellation reasons shown as tiles: the user can add or edit one via a text
' box, delete one, or reorder them by dragging tiles. Every action goes through a single shared
' cls_motivo_cancelamento instance. Each operation fills that instance's Motivo fields, calls one
' of its save, order or delete methods, then reloads the grid through CarregarMotivos and resets
' the editor with Novo. Callers set CodigoOperador and NomeOperador before any write, because
' every write stamps them onto the record. Text comparison is case-insensitive, which also applies
' to the context-button name match.
Option Compare Text

Imports GwEnum
Imports CytaRio

Public Class frm_cadastro_motivo_cancelamento
    Private utilitario As New Funcoes()
    ''' <summary>
    ''' Shared by every operation; its Motivo object keeps values left by the previous call until
    ''' the next one overwrites them.
    ''' </summary>
    Dim classeMotivo As New cls_motivo_cancelamento
    ''' <summary>
    ''' Id of the reason loaded into the editor; Novo sets it to 0, and CarregarItem sets it from
    ''' the focused row.
    ''' </summary>
    Private _idCarregado As Integer = 0
    Private _nomeOperador As String
    Private _codigoOpedador As Integer

    Public Property CodigoOperador() As Integer
        Get
            Return _codigoOpedador
        End Get
        Set(ByVal value As Integer)
            _codigoOpedador = value
        End Set
    End Property

    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal value As String)
            _nomeOperador = value
        End Set
    End Property

    ''' <summary>
    ''' GridTile runs before Novo so the tile template is complete before Novo's first data load
    ''' fills the grid.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        GridTile()
        Novo()
    End Sub

    ''' <summary>
    ''' Adds an image element to the tile template that draws the "Imagem" column at 48x48, centered
    ''' in the tile's first cell.
    ''' </summary>
    Sub GridTile()
        Try

            '##AJUSTE PARA AUMENTAR A IMAGEM DO BOTÃO DELETAR NO GRID
            Dim tic As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement
            tic.Column = Me.tlvMotivos.Columns("Imagem")
            tic.Image = My.Resources.desabilitarUsuario
            tic.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
            tic.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
            tic.RowIndex = 0
            tic.ColumnIndex = 0
            tic.ImageSize = New Size(48, 48)

            Dim tiqtdItens As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement
            Me.tlvMotivos.TileTemplate.Add(tic)
            '##AJUSTE PARA AUMENTAR A IMAGEM DO BOTÃO NO GRID

        Catch ex As Exception
            utilitario.GravaErroGeral(ex, ModuloSistema.Cadastros, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused tile's text, id and order into the editor so the next Gravar writes back
    ''' to that row; it does nothing when no row is focused.
    ''' </summary>
    Sub CarregarItem()
        Try

            Dim linha = Me.tlvMotivos.GetFocusedDataRow()
            If IsNothing(linha) Then
                Return
            End If

            txtMotivo.Text = linha("motivo_cancelamento")
            _idCarregado = linha("id")
            classeMotivo.Motivo.ordenacao = linha("ordenacao")

        Catch ex As Exception
            utilitario.GravaErroGeral(ex, ModuloSistema.Cadastros, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the editor, then reloads the grid; Gravar, GravarOrdenacao and Excluir all end by
    ''' calling it.
    ''' </summary>
    Sub Novo()
        Try
            txtMotivo.Text = ""
            _idCarregado = 0
            ' The order value for a new entry; CarregarItem replaces it with the loaded row's own
            ' order.
            classeMotivo.Motivo.ordenacao = 9999
            CarregarMotivos()
        Catch ex As Exception
            utilitario.GravaErroGeral(ex, ModuloSistema.Cadastros, True)
        End Try
    End Sub

    Sub CarregarMotivos()
        Try
            grdControlMotivos.DataSource = classeMotivo.CarregarMotivos(False)
        Catch ex As Exception
            utilitario.GravaErroGeral(ex, ModuloSistema.Cadastros, True)
        End Try
    End Sub

    ''' <summary>
    ''' The form is disabled while saving and re-enabled on every exit path, including the
    ''' empty-text return and the catch block.
    ''' </summary>
    Sub Gravar()
        Try
            Me.Enabled = False

            If String.IsNullOrEmpty(txtMotivo.Text) Then
                MessageBox.Show("Motivo não informado!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error,
                    MessageBoxDefaultButton.Button2)
                Me.Enabled = True
                Return
            End If

            ' Caps the text at 99 characters. For example, 120 typed characters keep the first 99,
            ' and 5 keep all 5. IIf returns Object, hence the CInt.
            Dim length = IIf(txtMotivo.Text.Length > 99, 99, txtMotivo.Text.Length)
            Dim campoFiltrado As String = txtMotivo.Text.Substring(0, CInt(length))

            classeMotivo.Motivo.id = _idCarregado
            ' Accents are removed from the trimmed text and the result is upper-cased before it is
            ' stored.
            classeMotivo.Motivo.motivo_cancelamento = UCase(utilitario.RemoveAcentuacao(campoFiltrado, False, True, 0L, False, False, False, False, False))
            classeMotivo.Motivo.nome_operado = _nomeOperador
            classeMotivo.Motivo.codigo_operado = _codigoOpedador
            classeMotivo.GravarMotivos()
            _idCarregado = 0


            CarregarMotivos()
            Novo()

            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True

            utilitario.GravaErroGeral(ex, ModuloSistema.Cadastros, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after a tile drop and rewrites the order of every row to match its current position in
    ''' the view.
    ''' </summary>
    Sub GravarOrdenacao()
        Try
            Me.Enabled = False

            ' Positions are 1-based: with three tiles after a drop, the top one gets 1, the next
            ' 2, and the last 3. One write call is made per row.
            For i As Integer = 0 To tlvMotivos.DataRowCount - 1 Step 1

                Dim linha = Me.tlvMotivos.GetDataRow(i)
                classeMotivo.Motivo.id = CInt(linha.Item("id").ToString)
                classeMotivo.Motivo.nome_operado = _nomeOperador
                classeMotivo.Motivo.codigo_operado = _codigoOpedador
                classeMotivo.Motivo.ordenacao = i + 1
                classeMotivo.GravarOrdenacaoMotivos()

            Next
            CarregarMotivos()
            Novo()

            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True

            utilitario.GravaErroGeral(ex, ModuloSistema.Cadastros, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused reason after a Yes/No confirmation. The default button is No, so
    ''' pressing Enter cancels.
    ''' </summary>
    Sub Excluir()
        Try
            Dim linha = Me.tlvMotivos.GetFocusedDataRow()
            If IsNothing(linha) Then
                MessageBox.Show("Necessário seleciona uma Motivo de Cancelamento, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error,
                    MessageBoxDefaultButton.Button2)
                Me.Enabled = True
                Return
            End If

            If linha.ItemArray.Length <= 0 Then
                MessageBox.Show("Necessário seleciona uma Motivo de Cancelamento, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error,
                    MessageBoxDefaultButton.Button2)
                Me.Enabled = True
                Return
            End If

            ' The focused row's id is the one deleted, the same row shown in the confirmation.
            Dim idExcluir As Integer = CInt(linha.Item("id").ToString)

            Dim conf = MessageBox.Show("Deseja excluir '" & linha.Item("motivo_cancelamento") & "'?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                    MessageBoxDefaultButton.Button2)
            If conf = Windows.Forms.DialogResult.No Then
                Me.Enabled = True
                Return
            End If

            Me.Enabled = False

            classeMotivo.Motivo.id = idExcluir
            classeMotivo.Motivo.nome_operado = _nomeOperador
            classeMotivo.Motivo.codigo_operado = _codigoOpedador
            classeMotivo.ExcluirMotivos()

            _idCarregado = 0

            ' Focus moves to the last row before the reload, so the focus does not stay on the
            ' handle of the row that was removed.
            Me.tlvMotivos.FocusedRowHandle = tlvMotivos.RowCount - 1
            Me.tlvMotivos.SelectRow(tlvMotivos.RowCount - 1)

            CarregarMotivos()
            Novo()

            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True

            utilitario.GravaErroGeral(ex, ModuloSistema.Cadastros, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the same instance and its fields stay available to
    ''' be shown again.
    ''' </summary>
    Sub Fechar()
        Me.Hide()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub frm_cadastro_motivo_cancelamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub frm_cadastro_motivo_cancelamento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

        If e.KeyCode = Keys.F3 Then
            Novo()
        End If

        ' Delete is ignored while the text box has focus, so deleting characters while typing
        ' cannot delete the selected record.
        If e.KeyCode = Keys.Delete AndAlso Not txtMotivo.ContainsFocus Then
            Excluir()
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnExluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExluir.ItemClick
        Excluir()
    End Sub

    Private Sub txtMotivo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMotivo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

    Private Sub grdControlMotivos_DragDrop(sender As Object, e As DragEventArgs) Handles grdControlMotivos.DragDrop


    End Sub

    ''' <summary>
    ''' Dropping a tile saves the new order of all rows right away.
    ''' </summary>
    Private Sub tlvMotivos_ItemDrop(sender As Object, e As DevExpress.XtraGrid.Views.Tile.ItemDropEventArgs) Handles tlvMotivos.ItemDrop
        GravarOrdenacao()
    End Sub

    Private Sub tlvMotivos_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tlvMotivos.ItemClick
        CarregarItem()
    End Sub


    ''' <summary>
    ''' Excluir works on the focused row, so the clicked tile's row is focused first; otherwise a
    ''' different tile could be deleted.
    ''' </summary>
    Private Sub tlvMotivos_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tlvMotivos.ContextButtonClick
        Dim nome As String = e.Item.Name
        Select Case nome
            Case "btn"
                Me.tlvMotivos.FocusedRowHandle = e.DataItem.RowHandle
                Excluir()
        End Select
    End Sub
End Class
