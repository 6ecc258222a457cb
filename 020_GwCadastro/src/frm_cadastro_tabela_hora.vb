''' <summary>
''' Windows form that records entries made of a title, a number of minutes, a charge-type index and
''' a value, and lists the existing titles in a grid. The constructor loads the licence data,
''' switches it to the given store and reads the server configuration. Each later query or save
''' takes the store id from licenca.Cliente(0) instead of keeping the constructor argument. When the
''' form is shown, its fields are cleared and the grid is loaded. Pressing Enter in the value box
''' validates the entry, saves it, reloads the grid and resets the inputs.
''' </summary>
Public Class frm_cadastro_tabela_hora

    Dim utilitarios As CytaRio.Funcoes
    Dim cadastro As Operacoes
    Dim licenca As GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Operator code and name are captured once here and sent with every save.
    ''' </summary>
    Dim _codigoOperador As Integer
    Dim _nomeOperador As String

    Sub New(idLoja As Integer, codigoOperador As Integer, nomeOperador As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
        If IsNothing(cadastro) Then cadastro = New Operacoes
        licenca = New GwLicenca.Gw.Licenca

        ' The licence data must be loaded before AlteraDadosEmpresa can switch it to idLoja.
        licenca.ObterDadosLicenca()
        licenca.AlteraDadosEmpresa(idLoja)

        utilitarios.ObterConfigServidor()

        _codigoOperador = codigoOperador
        _nomeOperador = nomeOperador
    End Sub

    Public Sub NovoFormLoad()
        Try
            NovoForm()
            CarregaListagem()
            cboTitulo.Select()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    Public Sub CarregaListagem()
        Try
            grdControlHora.DataSource = cadastro.TabelaHora.GetListagemTitulos(CInt(licenca.Cliente(0).DadosFiscais.IdLoja))
            ' Column widths are fitted after binding so they match the rows just loaded.
            grdViewHora.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Grava passes False, so the last saved title stays in place while the minutes, charge type
    ''' and value reset.
    ''' </summary>
    Public Sub NovoForm(Optional limpaTitulo As Boolean = True)
        Try

            If limpaTitulo Then cboTitulo.Text = ""
            txtMinutos.Text = ""
            optTipoCobranca.SelectedIndex = 0
            txtValor.Text = ""

            cboTitulo.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    Public Sub Fechar()
        ' Hiding keeps the instance alive, and Shown fires only on the first display, so showing
        ' it again does not reset the fields.
        Me.Hide()
    End Sub
    Public Sub Grava()
        Try
            ' Validacao also rewrites the title text, so the normalized title is the one saved.
            If Not Validacao() Then Exit Sub

            ' CInt and CDec rely on Validacao having checked both texts; a blank value has already
            ' become 0.
            cadastro.TabelaHora.SetGravar(CInt(licenca.Cliente(0).DadosFiscais.IdLoja), _codigoOperador, _nomeOperador,
                                    cboTitulo.Text, CInt(txtMinutos.Text), optTipoCobranca.SelectedIndex, CDec(txtValor.Text))

            CarregaListagem()

            MessageBox.Show("Operação concluída com sucesso!",
                            "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

            NovoForm(False)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    Public Function Validacao() As Boolean
        Try

            ' The normalized title is written back, so the empty check and the save both use it.
            cboTitulo.Text = utilitarios.RemoveAcentuacao(cboTitulo.Text, False, True, 99, True, True, False, False, False)
            If String.IsNullOrEmpty(cboTitulo.Text) Then
                MessageBox.Show("Necessário informar o título!",
                            "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboTitulo.Focus()
                Return False
            End If

            If Not IsNumeric(txtMinutos.Text) Then
                MessageBox.Show("Necessário informar o minito!",
                            "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMinutos.Focus()
                Return False
            End If

            ' For example, "0" passes IsNumeric but is rejected here.
            If Not CInt(txtMinutos.Text) > 0 Then
                MessageBox.Show("Necessário informar o minito!",
                           "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMinutos.Focus()
                Return False
            End If

            ' A blank or non-numeric value becomes 0, so a zero value is accepted and only
            ' negatives are rejected.
            If Not IsNumeric(txtValor.Text) Then txtValor.Text = 0

            If CDec(txtValor.Text) < 0 Then
                MessageBox.Show("Necessário informar o valor!",
                           "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
            ' Any exception counts as failed validation, so Grava does not save.
            Return False
        End Try

    End Function

    Private Sub frm_cadastro_tabela_hora_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoFormLoad()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Me.Fechar()
    End Sub

    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        If e.KeyCode = Keys.Return Then Grava()
    End Sub

    Private Sub txtMinutos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMinutos.KeyPress
        ' Each keystroke is replaced by the character the helper returns.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub

End Class
