' Holds the scale-configuration screen logic. It tests serial communication with a scale through
' ACBr, decodes a typed 13-digit label barcode using the selected label layout, and shows product
' descriptions as codes are typed. It also keeps the list of scale categories. The handlers at the
' end route clicks, key presses, checkbox changes and edits into these routines. The configuracao
' and Cadastro objects are created on first use and reused afterwards, and adding or deleting a
' category always reloads the grid through CarregaCategoriasBalanca.
Partial Public Class frm_balanca
    Inherits System.Windows.Forms.Form

#Region "Variaveis Globais do Formulário"

#End Region

    ''' <summary>
    ''' Builds a new ACBrBAL for each test, sets it to 8 data bits, no parity and 1 stop bit at the
    ''' chosen baud rate, opens it, reads one weight, shows it and closes the device again.
    ''' </summary>
    Public Sub TestaComunicacaoBalanca()
        Try
            If cmbModelo.Text = "" Then
                MsgBox("Informe o Modelo da Balança!", MsgBoxStyle.Critical, "Cydarel")
                cmbModelo.Focus()
                Exit Sub
            End If

            ' Disabling the button stops a second test from starting while the port is open, and
            ' each exit path below turns it back on.
            btnTestarComunicacao.Enabled = False

            Try
                balancaAcbr = New ACBrFramework.BAL.ACBrBAL()
            Catch ex As Exception
                btnTestarComunicacao.Enabled = True
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro na declaração")
                Exit Sub
            End Try

            balancaAcbr.Modelo = UtilitariosDll.GetModeloBalancaEnum(cmbModelo.Text)
            ' The combo holds only the port number, so "1" becomes "COM1".
            balancaAcbr.Porta = "COM" & cmbPortaSerial.Text
            With balancaAcbr.Device
                ' An empty or non-numeric speed makes CInt throw, which is handled by the outer
                ' Catch.
                .Baud = CInt(cmbVelocidade.Text)
                .Parity = ACBrFramework.SerialParity.SPNone
                .StopBits = ACBrFramework.SerialStopBits.SB1
                .DataBits = 8
            End With
            balancaAcbr.Ativar()
            ' LePeso is given a 3000 timeout and blocks until it returns a reading or fails.
            MsgBox(balancaAcbr.LePeso(3000), MsgBoxStyle.Information, "Cydarel")
            balancaAcbr.Desativar()

            ' Dropping the reference means the next test starts from a newly built object.
            balancaAcbr = Nothing
            btnTestarComunicacao.Enabled = True
        Catch ex As Exception
            balancaAcbr.Desativar()
            balancaAcbr = Nothing
            btnTestarComunicacao.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Checks a typed barcode against the configured layout: position 1 must equal the configured
    ''' initial digit, positions 3 to 7 are the product code, and the layout decides how positions 8
    ''' to 12 are read.
    ''' </summary>
    Public Sub TestarEtiqueta()
        Try
            Dim codigoBarras As String = InputBox("Informe o código de barras!", "Etiqueta") 'Pede um código de barras pra teste
            Dim codigo As String = ""
            Dim qtdeFracao As String = ""

            ' A cancelled InputBox returns an empty string, which is not numeric, so the method
            ' exits without a message.
            If Not IsNumeric(codigoBarras) Then Exit Sub

            If Not Len(codigoBarras) = 13 Then
                MsgBox("Código diferente de 13 digitos!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            If Not Mid(codigoBarras, 1, 1) = cboBalancaEtiquetaDigitoVerificador.Text Then
                MsgBox("Digito verificador inicial diferente do configurado!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' For "2012345001500" this gives code "12345". The 13th character is never read.
            codigo = Mid(codigoBarras, 3, 5)

            ' If the layout text matches neither case, nothing is shown.
            Select Case cboBalancaModeloEtiqueta.Text
                Case "Por Código/Qtd Fração"
                    ' Two integer digits and three decimals, so "2012345001500" shows quantity
                    ' "00,150".
                    qtdeFracao = Mid(codigoBarras, 8, 2) & "," & Mid(codigoBarras, 10, 3)
                    MsgBox("Código: " & codigo & vbNewLine & "Quantidade: " & qtdeFracao, MsgBoxStyle.Information, "Cydarel")
                Case "Por Código/Valor"
                    ' Three integer digits and two decimals, so "2012345001500" gives "001,50",
                    ' which is then shown as currency with 2 decimals.
                    qtdeFracao = Mid(codigoBarras, 8, 3) & "," & Mid(codigoBarras, 11, 2)
                    MsgBox("Código: " & codigo & vbNewLine & "Valor: " & UtilitariosDll.FormataMoedaBrasil(CDec(qtdeFracao), True, 2), MsgBoxStyle.Information, "Cydarel")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' isKilo picks which label is updated: true for the weighed-product label and false for the
    ''' fixed-price label. The label is cleared when the code is not numeric, not positive or not
    ''' found.
    ''' </summary>
    Public Sub ConsultaProdutoBalanca(codigoProduto As String, isKilo As Boolean)
        Try
            If IsNumeric(codigoProduto) Then
                ' Codes beyond the Integer range make CInt throw, and the Catch shows the message.
                If CInt(codigoProduto) > 0 Then
                    If IsNothing(Cadastro) Then Cadastro = New GwCadastro.Operacoes
                    ' The store id comes from the first client entry of the license.
                    Cadastro.Produtos.IdLoja = CInt(LicencaGw.Cliente.Item(0).DadosFiscais.IdLoja)
                    Cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(codigoProduto)
                    If Not Cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Padrao, True, True, False, False, "", False) Then
                        If isKilo Then
                            lblDescricaoProdutoBalanca.Text = ""
                        Else
                            lblDescricaoPrecoFixo.Text = ""
                        End If
                    Else
                        If isKilo Then
                            ' A weighed product is only accepted if its sale unit allows
                            ' fractional quantities.
                            If Not Cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                                lblDescricaoProdutoBalanca.Text = ""
                                Exit Sub
                            End If

                            lblDescricaoProdutoBalanca.Text = Cadastro.Produtos.DadosGerais.DescricaoProduto
                        Else
                            lblDescricaoPrecoFixo.Text = Cadastro.Produtos.DadosGerais.DescricaoProduto
                        End If

                    End If
                Else
                    If isKilo Then
                        lblDescricaoProdutoBalanca.Text = ""
                    Else
                        lblDescricaoPrecoFixo.Text = ""
                    End If
                End If
            Else
                If isKilo Then
                    lblDescricaoProdutoBalanca.Text = ""
                Else
                    lblDescricaoPrecoFixo.Text = ""
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Ignores an empty category name. Otherwise it saves the name, reloads the grid and clears the
    ''' box for the next entry.
    ''' </summary>
    Public Sub GravaCategoriaBalanca()
        Try
            If cboCategoriasBalanca.Text = "" Then Exit Sub
            If IsNothing(configuracao) Then configuracao = New cls_configuracao
            configuracao.Balanca.BalancaCategoria = cboCategoriasBalanca.Text
            configuracao.Balanca.GravaCategoriaBalanca()

            CarregaCategoriasBalanca()

            cboCategoriasBalanca.Text = ""
            cboCategoriasBalanca.Focus()
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to the full category list each time, so it shows exactly what is stored, then
    ''' resizes the columns to fit.
    ''' </summary>
    Public Sub CarregaCategoriasBalanca()
        Try
            If IsNothing(configuracao) Then configuracao = New cls_configuracao
            grdControlCategoriaBalanca.DataSource = configuracao.Balanca.GetAllCategoriasBalanca()
            grdViewCategoriaBalanca.BestFitColumns()
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the category in the focused grid row after a confirmation whose default button is
    ''' No.
    ''' </summary>
    Public Sub ExcluiCategoriaBalanca()
        Try
            If Not grdViewCategoriaBalanca.RowCount > 0 Then Exit Sub
            If IsNothing(configuracao) Then configuracao = New cls_configuracao

            ' This can be Nothing when the focused row is not a data row, so the check below is
            ' needed.
            Dim linha As DataRow = grdViewCategoriaBalanca.GetFocusedDataRow()
            If IsNothing(linha) Then Exit Sub

            If MessageBox.Show("Você confirma a exclusão?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' The row's "id" column is read as text and converted to Long for the delete.
            configuracao.Balanca.ExcluiCategoriaBalanca(CLng(linha("id").ToString()))
            cboCategoriasBalanca.Text = ""
            CarregaCategoriasBalanca()
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboCategoriasBalanca.Focus()
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracao, True)
        End Try
    End Sub

    ''' <summary>
    ''' The comanda group can only be edited while automatic numbering is checked.
    ''' </summary>
    Public Sub StatusBalancaComanda()
        Try
            lciBalancaComanda.Enabled = chkBalancaNumeracaoAutomatica.Checked
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracao, True)
        End Try
    End Sub

    ''' <summary>
    ''' The fixed-price code field can only be edited while fixed price is checked.
    ''' </summary>
    Public Sub StatusCampoBalcancaPrecoFixo()
        Try
            txtCodigoPrecoFixo.Enabled = chkPrecoFixo.Checked
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracao, True)
        End Try
    End Sub

    ''' <summary>
    ''' The form is reset each time it is shown, but not when it is hidden.
    ''' </summary>
    Private Sub frm_balanca_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then NovoForm()
    End Sub

    Private Sub chkBalanca_CheckedChanged(sender As Object, e As EventArgs) Handles chkBalanca.CheckedChanged
        StatusBalanca()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfiguracao()
    End Sub

    Private Sub btnTestarComunicacao_Click(sender As Object, e As EventArgs) Handles btnTestarComunicacao.Click
        TestaComunicacaoBalanca()
    End Sub

    Private Sub btnTestarEtiqueta_Click(sender As Object, e As EventArgs) Handles btnTestarEtiqueta.Click
        TestarEtiqueta()
    End Sub

    Private Sub txtBalancaAutomaticaNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBalancaAutomaticaNumero.KeyPress
        ' The character returned replaces the one typed, which filters the input to digits.
        e.KeyChar = _utilitariosDll.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' One handler serves both product-code boxes.
    ''' </summary>
    Private Sub txtCodigoProdutoBalanca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProdutoBalanca.KeyPress, txtCodigoPrecoFixo.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Each edit runs a product lookup, so the description follows the code as it is typed.
    ''' </summary>
    Private Sub txtCodigoProdutoBalanca_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProdutoBalanca.EditValueChanged
        ConsultaProdutoBalanca(txtCodigoProdutoBalanca.Text, True)
    End Sub

    Private Sub btnGravarCategoriaBalanca_Click(sender As Object, e As EventArgs) Handles btnGravarCategoriaBalanca.Click
        GravaCategoriaBalanca()
    End Sub

    Private Sub grdViewCategoriaBalanca_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewCategoriaBalanca.KeyDown
        ' The Delete key in the category grid starts the confirmed delete.
        If e.KeyCode = Keys.Delete Then ExcluiCategoriaBalanca()
    End Sub

    Private Sub chkBalancaNumeracaoAutomatica_CheckedChanged(sender As Object, e As EventArgs) Handles chkBalancaNumeracaoAutomatica.CheckedChanged
        StatusBalancaComanda()
    End Sub

    Private Sub txtCodigoPrecoFixo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoPrecoFixo.EditValueChanged
        ConsultaProdutoBalanca(txtCodigoPrecoFixo.Text, False)
    End Sub

    Private Sub chkPrecoFixo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrecoFixo.CheckedChanged
        StatusCampoBalcancaPrecoFixo()
    End Sub
End Class
