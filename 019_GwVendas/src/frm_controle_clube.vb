' A search screen that finds a club member by an identification text and passes the chosen
' client's code to the shared registration state. When shown, it sets the title, lays out the
' footer buttons, loads an on-screen keyboard and clears any previous search. A search disables
' the form while the lookup runs, then binds the rows to a tile view whose tiles each download
' their photo from the row's "foto" address. Confirming writes the focused row's "codigo" into
' cadastro.Cliente.CodigoCliente, then clears the search and hides the form instead of closing it.
Imports System.Net
Imports DevExpress.XtraEditors.TileItemContentAlignment
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Data.SqlClient
Imports MireVel.mireVel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile

Public Class frm_controle_clube
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub NovoFormLoad()
        Try
            ' Space(4) indents the title text by four spaces.
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Controle de Clube"
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)
            IncluiTeclado()
            NovaConsulta()
            ' The keyboard panel is always loaded but only made visible on touch terminals.
            If vendasFuncoes.Abertura.ETelaTouch Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
            gwTxtIdentificacao.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Sub IncluiTeclado()
        Try
            funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.CLUBE_IDENTIFICACAO, True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Sub NovaConsulta()
        Try
            ' Clearing the text and detaching the DataSource together empty both the search box
            ' and the tile view.
            gwTxtIdentificacao.txt.Text = ""
            grdControlClientes.DataSource = Nothing
            gwTxtIdentificacao.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Sub Fechar()
        NovaConsulta()
        Me.Hide()
    End Sub
    Sub ProcuraCliente()
        Try
            Dim clube As New DataTable
            grdControlClientes.DataSource = Nothing
            ' Trim makes a whitespace-only entry count as blank, so no lookup is run for it.
            If Trim(gwTxtIdentificacao.txt.Text) = "" Then
                MessageBox.Show("Necessário informar a indentificação!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtIdentificacao.Focus()
                Exit Sub
            End If
            ' The form stays disabled during the lookup, and the form's KeyDown handler ignores
            ' keys while it is disabled; each branch and the Catch turn it back on.
            Me.Enabled = False
            clube = vendasFuncoes.ClubeConsultaCliente(gwTxtIdentificacao.txt.Text)
            If clube.Rows.Count > 0 Then
                Me.Enabled = True
                grdControlClientes.DataSource = clube
                tvClientes.Focus()
            Else
                Me.Enabled = True
                ' With zero rows, the message shown is whatever text vendasFuncoes.Ocorrencia
                ' holds.
                MessageBox.Show(vendasFuncoes.Ocorrencia, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtIdentificacao.Focus()
            End If
            utilitarios.FocaFormulario(Me)
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Sub ConfirmaCliente()
        Try
            ' A count of zero or less covers both an unbound grid and an empty result, so
            ' confirming does nothing.
            If tvClientes.RowCount <= 0 Then
                Exit Sub
            End If
            Dim DR = tvClientes.GetFocusedDataRow()
            If IsNothing(DR) Then Exit Sub
            ' The code is read as text and then converted with CInt, so a null or non-numeric
            ' value throws; the Catch logs it and the form stays open.
            cadastro.Cliente.CodigoCliente = CInt(DR("codigo").ToString)
            Fechar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Private Sub frm_controle_clube_Shown(sender As Object, e As EventArgs) _
           Handles MyBase.Shown
        ' Setup runs only if the form is actually visible when Shown is raised.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub
    Private Sub frm_controle_clube_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then
            Exit Sub
        End If
        ' F3 starts a new search, F5 searches, F9 confirms and Escape closes.
        If e.KeyCode = Keys.F3 Then
            NovaConsulta()
        End If
        If e.KeyCode = Keys.F5 Then
            ProcuraCliente()
        End If
        If e.KeyCode = Keys.F9 Then
            ConfirmaCliente()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub
    ''' <summary>
    ''' Runs for each tile and downloads its photo synchronously, on the same thread as the view.
    ''' </summary>
    Private Sub tvClientes_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) Handles tvClientes.ItemCustomize
        Try
            If Not e.Item("foto").Text = "" Then
                Dim Urldaimagem As String = e.Item("foto").Text
                Dim httpsReq As HttpWebRequest = CType(WebRequest.Create(Urldaimagem), HttpWebRequest)
                ' Setting Proxy to Nothing makes the request bypass any system proxy.
                httpsReq.Proxy = Nothing
                Dim img As Bitmap
                Using httpsResp As HttpWebResponse = CType(httpsReq.GetResponse(), HttpWebResponse)
                    Using respStream = httpsResp.GetResponseStream()
                        Using origem As Image = Image.FromStream(respStream)
                            ' The decoded image is copied into a new Bitmap because an Image from
                            ' Image.FromStream needs its stream for its whole lifetime, and that
                            ' stream is disposed here.
                            img = New Bitmap(origem)
                        End Using
                    End Using
                End Using
                e.Item("imagem").Image = img
                e.Item("imagem").ImageOptions.ImageScaleMode = TileItemImageScaleMode.ZoomOutside
                httpsReq.Abort()
            Else
                ' Rows with a blank photo address get their image cleared.
                e.Item("imagem").Image = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub grdControlClientes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlClientes.DoubleClick
        ConfirmaCliente()
    End Sub
    Private Sub grdControlClientes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlClientes.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConfirmaCliente()
        End If
    End Sub
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovaConsulta()
    End Sub

    Private Sub btnProcura_Click(sender As Object, e As EventArgs) Handles btnProcura.Click
        ProcuraCliente()
    End Sub
    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        ConfirmaCliente()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    ''' <summary>
    ''' Enter in the identification box searches, while Enter in the grid confirms.
    ''' </summary>
    Private Sub GwTextComLinha1_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtIdentificacao.KeyDown
        If e.KeyCode = Keys.Enter Then
            ProcuraCliente()
        End If
    End Sub
End Class
