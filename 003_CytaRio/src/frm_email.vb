' Composes and sends an email with file attachments, and loads and saves the sending account's
' SMTP settings per store and operator in the gw_email_configuracao table. The constructor fills
' recipient, subject, body and the attachment list, and builds the attachment grid column. On
' first display, NovoFormLoad fills the grid, clears the copy field, then reads the saved settings
' into the configuration tab. Saving goes through Gravar, which creates the settings row when
' missing and then updates it; sending goes through EnviaEmail, which validates both the settings
' and the message before passing everything to the Funcoes helper. Errors caught here go to
' GravaErroGeral under the OFFICE module.
Imports GwEnum.Enuns
Imports GwUtil
Imports GwEnum.Requisicoes
Imports GwEnum
Imports MySql.Data.MySqlClient

Partial Public Class frm_email
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents tabGeral As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents lcgEmail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciDestinatario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCopia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAssunto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCorpo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAnexos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtConfigSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtConfigEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciConfigEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciConfigSenha As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtConfigSmtp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciConfigSmtp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtConfigPortaSmtp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciConfigPortaSmtp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAutenticacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciConfigAutenticacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnEnviar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' InitializeComponent must run first, since the editors and grid set below are created there.
    ''' The body, recipient and subject passed in are in the editors before the form is shown, and
    ''' the later NovoEmail(False) call leaves them intact.
    ''' </summary>
    Sub New(idLoja As Long, codigoOperador As Integer, nomeOperador As String, arquivos As List(Of Arquivos), setor As Email, corpoEmail As String, destinatario As String, assunto As String)
        InitializeComponent()

        _idLoja = idLoja
        _codigoOperador = codigoOperador
        ' The same list feeds the grid in CarregaArquivos and is what EnviaEmail sends as
        ' attachments; sending uses this list, not the grid's rows.
        _arquivos = arquivos
        _util = New Funcoes
        _corpoEmail = corpoEmail

        _nomeOperador = nomeOperador

        txtCorpoEmail.Document.Text = corpoEmail
        _destinatario = destinatario
        txtDestinatario.Text = destinatario
        txtAssunto.Text = assunto
        CriaColunaGrid()
    End Sub

    Dim _util As Funcoes
    Dim _idLoja As Long
    Dim _codigoOperador As Integer
    Dim _arquivos As List(Of Arquivos)
    Dim _corpoEmail As String
    Dim _destinatario As String
    Dim _nomeOperador As String

    ''' <summary>
    ''' Defines a single grid column bound to the field "arquivo" with caption "Arquivo". The field
    ''' name must match the column CarregaArquivos adds to its DataTable, or the paths will not
    ''' show.
    ''' </summary>
    Sub CriaColunaGrid()

        Try

            _util.CriaColunaGridGeral(grdViewAnexo,
                                      grdControlAnexo,
                                      True,
                                      "arquivo",
                                      "Arquivo",
                                      DevExpress.Utils.FormatType.None,
                                      False,
                                      False,
                                      "",
                                      False,
                                      True,
                                      True,
                                      False,
                                      "",
                                      True,
                                      0,
                                      False,
                                      False,
                                      False,
                                      False,
                                      True,
                                      True,
                                      False,
                                      False,
                                      False,
                                      False,
                                      True,
                                      True,
                                      True,
                                      True,
                                      DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                      DevExpress.Data.SummaryItemType.Sum,
                                      False,
                                      True,
                                      0,
                                      False)
            grdViewAnexo.BestFitColumns()
        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try

    End Sub

    ''' <summary>
    ''' Runs from the Shown event, which WinForms raises only on a form's first display, so hiding
    ''' with Voltar and showing again reloads nothing. Attachments load before NovoEmail, so its
    ''' call with False keeps the grid and the constructor's text in place.
    ''' </summary>
    Sub NovoFormLoad()
        Try

            CarregaArquivos()
            NovoEmail(False)
            CarregaConfigEmail()
            CarregaDadosEmail()
            tabGeral.SelectedTabPageIndex = 0
        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try
    End Sub

    Sub CarregaArquivos()

        Try

            ' A null or empty list leaves the grid without a data source, and EnviaEmail later
            ' passes that same null or empty list.
            If Not IsNothing(_arquivos) Then
                If _arquivos.Count > 0 Then
                    Dim dtArquivos As New DataTable
                    dtArquivos.Columns.Add("arquivo", Type.GetType("System.String"))
                    ' One row per attachment, holding its caminhoArquivo path; two attachments
                    ' give two grid rows.
                    For i As Integer = 0 To _arquivos.Count - 1
                        dtArquivos.Rows.Add(_arquivos(i).caminhoArquivo)
                    Next
                    grdControlAnexo.DataSource = dtArquivos
                    grdViewAnexo.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try
    End Sub

    Sub CarregaConfigEmail()

        Try

            ' Looks up the settings for this store and operator; only the first returned row is
            ' read below.
            Dim dtgw_email_configuracao As DataTable = _util.RealizaConecaoMysqlDataTable("select * from gw_email_configuracao where idloja='" & _idLoja & "' and codigo_operador='" & _codigoOperador & "'", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            ' With no saved settings, the user is told and the configuration fields are left
            ' unfilled, so they can be typed in and stored with Gravar.
            If dtgw_email_configuracao.Rows.Count = 0 Then
                MessageBox.Show("Dados do email não foi configurado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            txtConfigEmail.Text = dtgw_email_configuracao.Rows(0)("email")
            ' The password is stored encrypted and is decrypted with the same key argument that
            ' Gravar passes to Criptografar, so both calls must keep that key in step.
            txtConfigSenha.Text = _util.Descriptografa(dtgw_email_configuracao.Rows(0)("senha"), "CHAVE_CRIPTOGRAFIA")
            txtConfigSmtp.Text = dtgw_email_configuracao.Rows(0)("smtp")
            txtConfigPortaSmtp.Text = dtgw_email_configuracao.Rows(0)("porta")
            chkAutenticacao.Checked = dtgw_email_configuracao.Rows(0)("requer_autenticacao")
        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try
    End Sub

    Sub CarregaDadosEmail()
        Try

        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try
    End Sub

    ''' <summary>
    ''' With limpaCorpo False, only the copy field is cleared, keeping recipient, subject, body and
    ''' attachment grid; with True, all of them are cleared. Focus ends on the recipient field
    ''' either way.
    ''' </summary>
    Sub NovoEmail(limpaCorpo As Boolean)
        Try

            If limpaCorpo = True Then
                txtDestinatario.Text = ""
            End If
            txtCopia.Text = ""
            If limpaCorpo = True Then
                txtAssunto.Text = ""
            End If

            If limpaCorpo = True Then
                grdControlAnexo.DataSource = Nothing
            End If

            If limpaCorpo = True Then
                txtCorpoEmail.Document.Text = ""
            End If

            txtDestinatario.Focus()

        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the configuration tab as an upsert keyed by store and operator: select, insert a bare
    ''' row if none exists, select again to get its id, then update that id with every field.
    ''' </summary>
    Sub Gravar()

        Try

            ' Nothing is written unless email, password, SMTP host and numeric port pass
            ' validation.
            If Not ValidaGravacao() Then Exit Sub

            Dim dtgw_email_configuracao As DataTable = _util.RealizaConecaoMysqlDataTable("select * from gw_email_configuracao where idloja='" & _idLoja & "' and codigo_operador='" & _codigoOperador & "'", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            If dtgw_email_configuracao.Rows.Count = 0 Then

                _util.RealizaConecaoMysqlDataTable("insert into gw_email_configuracao (idloja,codigo_operador) values ('" & _idLoja & "','" & _codigoOperador & "')", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")

                ' Re-read after the insert because the update below needs the new row's id; still
                ' finding no row ends with an error message.
                dtgw_email_configuracao = _util.RealizaConecaoMysqlDataTable("select * from gw_email_configuracao where idloja='" & _idLoja & "' and codigo_operador='" & _codigoOperador & "'", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")

                If dtgw_email_configuracao.Rows.Count = 0 Then
                    MessageBox.Show("Erro ao gravar a configuração do email!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            ' Text values go through MySqlHelper.EscapeString, the password is encrypted before
            ' storage, and a null operator name is saved as an empty string. The checkbox Boolean
            ' concatenates unquoted as True or False, which MySQL reads as 1 or 0.
            _util.RealizaConecaoMysqlDataTable("update gw_email_configuracao set nome_operador='" & MySqlHelper.EscapeString(If(_nomeOperador, "")) & "',email='" & MySqlHelper.EscapeString(txtConfigEmail.Text) & "',senha='" & MySqlHelper.EscapeString(_util.Criptografar(txtConfigSenha.Text, "CHAVE_CRIPTOGRAFIA")) & "',smtp='" & MySqlHelper.EscapeString(txtConfigSmtp.Text) & "',porta='" & MySqlHelper.EscapeString(txtConfigPortaSmtp.Text) & "',requer_autenticacao=" & chkAutenticacao.Checked & " where id='" & dtgw_email_configuracao.Rows(0)("id") & "'", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")

        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so this form instance and its field values remain for a later
    ''' Show.
    ''' </summary>
    Sub Voltar()
        Try
            Me.Hide()
        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sending needs valid account settings, valid message fields and a Yes confirmation; the
    ''' settings are used as typed, even if they were never saved with Gravar.
    ''' </summary>
    Sub EnviaEmail()
        Try
            If Not ValidaGravacao() Then Exit Sub

            If Not ValidaEmailEnvio() Then Exit Sub

            If MessageBox.Show("Confirma o envio?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

            ' Disabled for the length of the send; the Catch re-enables it on failure so the user
            ' can correct input and retry.
            Me.Enabled = False

            _util.EnviaEmail(txtConfigEmail.Text,
                             txtDestinatario.Text,
                             txtAssunto.Text,
                             txtCorpoEmail.Document.Text.Replace(vbNewLine, "<br>"),
                             txtConfigSmtp.Text,
                             CType(txtConfigPortaSmtp.Text, Integer),
                             txtConfigEmail.Text,
                             txtConfigSenha.Text,
                             _arquivos,
                             chkAutenticacao.Checked(), txtCopia.Text)

            Me.Enabled = True

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Only reached on success, so after a failure the form stays open with the user's
            ' input.
            Voltar()

        Catch ex As Exception
            Me.Enabled = True
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks recipient, subject and body in that order and reports only the first empty one.
    ''' Whitespace-only text passes, since only null or empty is rejected, and the copy field is not
    ''' checked at all.
    ''' </summary>
    Public Function ValidaEmailEnvio() As Boolean
        Try

            If String.IsNullOrEmpty(txtDestinatario.Text) Then
                MessageBox.Show("Destinatário inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(txtAssunto.Text) Then
                MessageBox.Show("Assunto inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(txtCorpoEmail.Document.Text) Then
                MessageBox.Show("Dados do email inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True

        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shared by Gravar and EnviaEmail. The first failing check shows its message and returns
    ''' False, and an exception is logged and also returns False.
    ''' </summary>
    Public Function ValidaGravacao() As Boolean
        Try

            If _util.ValidaEmail(txtConfigEmail.Text) = False Then
                MessageBox.Show("Email inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(txtConfigSenha.Text) Then
                MessageBox.Show("Senha do Email inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(txtConfigSmtp.Text) Then
                MessageBox.Show("Smtp do Email inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' A value such as "587" passes; a non-number such as "smtp" is refused here, before
            ' CType in EnviaEmail would fail on it.
            If Not IsNumeric(txtConfigPortaSmtp.Text) Then
                MessageBox.Show("Porta Smtp do Email inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True
        Catch ex As Exception
            _util.GravaErroGeral(ex, ModuloSistema.OFFICE, True)
            Return False
        End Try
    End Function

    Private Sub frm_email_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Gravar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub frm_email_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Returns early while EnviaEmail has the form disabled, so pressing F5 again cannot start
        ' a second send.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F5 Then
            EnviaEmail()
        End If

        If e.KeyCode = Keys.Escape Then
            Voltar()
        End If
    End Sub

    Private Sub btnEnviar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviar.ItemClick
        EnviaEmail()
    End Sub
End Class
