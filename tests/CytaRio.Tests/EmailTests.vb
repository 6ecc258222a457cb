' Each fact writes Gwconfig.ini for the local MySQL server, makes sure evrafen and its
' gw_email_configuracao table with the needed columns exist, starts a fresh SMTP server object and
' writes an attachment file. A test then stores a configuration row for a random store, opens
' frm_email with that attachment and calls EnviaEmail or Gravar while RespondeMensagens answers
' the boxes. Dispose closes the form, stops the server and removes the file and the store's rows.
Imports MySql.Data.MySqlClient
Imports Xunit

' The e-mail job of CytaRio: frm_email reads the SMTP settings of the store and operator from gw_email_configuracao
' (MariaDB of .ci/run, through Funcoes and Gwconfig.ini) and sends through them, here to the SMTP stand-in
' (stubs/SmtpServer) on 127.0.0.1, which keeps what it receives.
Public Class EmailTests
    Implements IDisposable

    ''' <summary>
    ''' Each column is added with ADD COLUMN IF NOT EXISTS, so a table the schema generator already
    ''' made keeps its own definitions and gains only the columns it lacks.
    ''' </summary>
    Private Shared ReadOnly Colunas As String() = {"idloja INT", "codigo_operador INT", "nome_operador VARCHAR(60)", "email VARCHAR(100)", "senha VARCHAR(255)",
                                                   "smtp VARCHAR(100)", "porta VARCHAR(10)", "requer_autenticacao INT DEFAULT 0"}
    Private ReadOnly utilitarios As New CytaRio.Funcoes
    Private ReadOnly _smtp As New SmtpServer.SmtpServidor()
    ''' <summary>
    ''' A store id from 8000 to 8998 (the upper bound of Next is excluded) keeps this test's rows
    ''' apart; Dispose deletes only rows with this id.
    ''' </summary>
    Private ReadOnly _loja As Long = 8000 + New Random().Next(0, 999)
    Private ReadOnly _anexo As String = IO.Path.Combine(IO.Path.GetTempPath(), "nota_" & Guid.NewGuid().ToString("N") & ".txt")
    Private _form As CytaRio.frm_email

    Public Sub New()
        utilitarios.GravaArquivoINI("", "SERVIDOR", "SERVER", "127.0.0.1")
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTA", "3306")
        utilitarios.ObterConfigServidor()
        ' No database is named in the connection string, since evrafen may not exist until the
        ' first command below runs.
        Using c As New MySqlConnection("server=127.0.0.1;port=3306;user id=root;password=" & utilitarios.SenhaMysql & ";SslMode=None")
            c.Open()
            Using cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS evrafen; CREATE TABLE IF NOT EXISTS evrafen.gw_email_configuracao (id INT AUTO_INCREMENT PRIMARY KEY);", c)
                cmd.ExecuteNonQuery()
            End Using
            For Each coluna In Colunas
                Using cmd As New MySqlCommand("ALTER TABLE evrafen.gw_email_configuracao ADD COLUMN IF NOT EXISTS " & coluna, c)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        IO.File.WriteAllText(_anexo, "XML da nota")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If _form IsNot Nothing Then _form.Dispose()
        _smtp.Dispose()
        IO.File.Delete(_anexo)
        utilitarios.ExecutaConsulta("DELETE FROM gw_email_configuracao WHERE idloja=@l", {New MySqlParameter("@l", _loja)})
    End Sub

    Private Sub GravaConfiguracao(porta As Object)
        ' porta is an Object so a test can store a non-numeric port; the password is stored
        ' encrypted, and requer_autenticacao is 1, which is why the server later sees the sender
        ' address as its login user.
        utilitarios.ExecutaConsulta("INSERT INTO gw_email_configuracao (idloja,codigo_operador,nome_operador,email,senha,smtp,porta,requer_autenticacao) VALUES (@l,5,'OPERADOR','loja@exemplo.com.br',@s,'127.0.0.1',@p,1)",
                                    {New MySqlParameter("@l", _loja), New MySqlParameter("@s", utilitarios.Criptografar("segredo", "CHAVE_CRIPTOGRAFIA")), New MySqlParameter("@p", porta.ToString())})
    End Sub

    Private Function AbreFormulario(destinatario As String) As CytaRio.frm_email
        ' Store, operator 5 and OPERADOR match the row GravaConfiguracao inserts; the single
        ' attachment is the file made in the constructor.
        _form = New CytaRio.frm_email(_loja, 5, "OPERADOR", New List(Of GwEnum.Requisicoes.Arquivos) From {New GwEnum.Requisicoes.Arquivos With {.caminhoArquivo = _anexo}},
                                      GwEnum.Enuns.Email.Anexo, "Segue a nota." & vbNewLine & "Obrigado", destinatario, "Nota Fiscal 123")
        _form.Show()
        Application.DoEvents()
        Return _form
    End Function

    Private Function Campo(nome As String) As Control
        Return _form.Controls.Find(nome, True)(0)
    End Function

    <Fact>
    Public Sub EnviaEmailPeloSmtpDaConfiguracao()
        GravaConfiguracao(_smtp.Porta)
        Dim form = AbreFormulario("cliente@exemplo.com.br")

        ' The responder starts before EnviaEmail, so its timer is already ticking when a box's
        ' modal loop begins.
        Using respostas As New RespondeMensagens(DialogResult.Yes)
            form.EnviaEmail()
        End Using

        Assert.Equal(1, _smtp.Mensagens.Count)
        Dim m = _smtp.Mensagens(0)
        Assert.Equal("loja@exemplo.com.br", m.Remetente)
        Assert.Equal({"cliente@exemplo.com.br"}, m.Destinatarios.ToArray())
        Assert.Equal("loja@exemplo.com.br", m.Usuario)
        Assert.Contains("Nota Fiscal 123", m.Cabecalho("Subject"))
        Assert.Contains(IO.Path.GetFileName(_anexo), m.Dados)
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Public Sub PortaInvalidaNaoEnvia()
        GravaConfiguracao("smtp")
        Dim form = AbreFormulario("cliente@exemplo.com.br")

        Using respostas As New RespondeMensagens(DialogResult.Yes)
            form.EnviaEmail()
            Assert.Contains(respostas.Textos, Function(t) t.Contains("Porta Smtp do Email inválido!"))
        End Using

        Assert.Empty(_smtp.Mensagens)
        ' After a refused send the form stays open, whereas a successful send leaves it hidden.
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub SemDestinatarioNaoEnvia()
        GravaConfiguracao(_smtp.Porta)
        Dim form = AbreFormulario("")

        Using respostas As New RespondeMensagens(DialogResult.Yes)
            form.EnviaEmail()
            Assert.Contains(respostas.Textos, Function(t) t.Contains("Destinatário inválido!"))
        End Using

        Assert.Empty(_smtp.Mensagens)
    End Sub

    <Fact>
    Public Sub GravarGuardaASenhaCifradaComAChaveDoCodigo()
        Using respostas As New RespondeMensagens(DialogResult.OK)
            Dim form = AbreFormulario("cliente@exemplo.com.br")
            Campo("txtConfigEmail").Text = "caixa@exemplo.com.br"
            Campo("txtConfigSenha").Text = "nova senha"
            Campo("txtConfigSmtp").Text = "127.0.0.1"
            Campo("txtConfigPortaSmtp").Text = "2525"

            ' No row exists for this store before the first Gravar; the second call must update
            ' that row, since exactly one is found below.
            form.Gravar()
            form.Gravar()
            ' ToString joins every box text, so a failure shows what the form said.
            Assert.False(respostas.Disse("Ocorreu um erro"), respostas.ToString())
        End Using

        Dim dt As DataTable = utilitarios.ExecutaConsulta("SELECT * FROM gw_email_configuracao WHERE idloja=@l", {New MySqlParameter("@l", _loja)})
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("caixa@exemplo.com.br", dt.Rows(0)("email").ToString())
        Assert.NotEqual("nova senha", dt.Rows(0)("senha").ToString())
        ' The stored value is not the typed password but decrypts back to it with the same key
        ' used when the tests insert a row.
        Assert.Equal("nova senha", utilitarios.Descriptografa(dt.Rows(0)("senha"), "CHAVE_CRIPTOGRAFIA"))
        Assert.Equal("OPERADOR", dt.Rows(0)("nome_operador").ToString())
    End Sub
End Class
