' Manages the list of check-out terminals tied to the current cash configuration. Each time the
' form becomes visible, NovoFormLoad fills the fixed choices, binds the terminal grid, sets the
' enable state and clears the inputs. Clicking a grid row or moving with the arrow keys copies
' that row into the inputs. Enter in the model box or the save button calls GravaCheckOut, and
' Delete in the grid calls ExcluirTerminal; both reload the list afterwards. The shared field
' configuracao is created fresh for each operation and set to Nothing when it finishes or fails.
Imports MireVel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Public Class frm_checkout

    ''' <summary>
    ''' Holds no state between operations: every method that uses it creates a new instance and
    ''' releases it before returning, including on the error path.
    ''' </summary>
    Dim configuracao As cls_configuracao

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        'Inicia funcao para criar colunas do grid na tela 
        CriaColunaGrid()
    End Sub

    Sub CriaColunaGrid()
        ' The field names given here (numero_terminal, estoque, ip_terminal, porta, modelo) must
        ' match the columns of the list's data source and the names CarregaDadosSelecionado reads.
        Try
            'Código Terminal
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, True, "numero_terminal", "Nº Terminal", FormatType.Numeric,
                                                 False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True,
                                                 DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0)

            'Estoque
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "estoque", "Estoque", FormatType.None,
                                                 False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                                 DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            'Ip
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "ip_terminal", "Ip", FormatType.None,
                                                 False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                                 DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            'Porta
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "porta", "Porta", FormatType.None,
                                                 False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                                 DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            'Modelo
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "modelo", "Modelo", FormatType.None,
                                                 False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                                                 DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewTerminal.BestFitColumns()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the choices must exist before fields are set, and the list load sets
    ''' chkHabilitar before HabilitaCampos reads it.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            'Carrega os dados padroes
            CarregaDadosPadroes()
            'Carrega listagem de terminais de check-out
            CarregaListagemCheckOut()
            'Habilita
            HabilitaCampos()
            'Limpa campos
            LimpaCampos()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Obtains IdConfigCx first, because the listing is filtered by it. The same configuration
    ''' object also supplies the stored Habilitar flag.
    ''' </summary>
    Sub CarregaListagemCheckOut()
        Try
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfigCx()
            'Carrega Listagem de terminais de check-out
            grdControlTerminal.DataSource = configuracao.CheckOut.CarregaListagemCheckOut(configuracao.IdConfigCx)
            'Ajusta a largura das colunas
            grdViewTerminal.BestFitColumns()

            'Check-out Habilitar Fixo
            chkHabilitar.Checked = configuracao.CheckOut.Habilitar

            configuracao = Nothing
        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When chkHabilitar is checked, all five inputs are disabled. When it is unchecked, they are
    ''' enabled.
    ''' </summary>
    Sub HabilitaCampos()
        Try
            cboNumeroTerminal.Enabled = IIf(chkHabilitar.Checked = True, False, True)
            cboEstoque.Enabled = IIf(chkHabilitar.Checked = True, False, True)
            txtIp.Enabled = IIf(chkHabilitar.Checked = True, False, True)
            txtPorta.Enabled = IIf(chkHabilitar.Checked = True, False, True)
            cboModelo.Enabled = IIf(chkHabilitar.Checked = True, False, True)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds all three dropdowns from scratch on every load, so repeated showings do not
    ''' accumulate items.
    ''' </summary>
    Sub CarregaDadosPadroes()
        Try
            Dim dt_estoque As New DataTable

            'Carrega numeros 
            cboNumeroTerminal.Properties.Items.Clear()
            ' Terminal numbers offered are 1 through 99. The default is 1.
            For index = 1 To 99
                cboNumeroTerminal.Properties.Items.Add(index)
            Next

            'Inicia o valor 1
            cboNumeroTerminal.Text = "1"

            'Carrega Modelo
            cboModelo.Properties.Items.Clear()
            cboModelo.Properties.Items.Add("GERTEC TC506")

            'Inicia valor
            cboModelo.Text = "GERTEC TC506"

            ' Stock choices come from the descricao column of CarregaEstoque. If that table is
            ' empty, this dropdown has no items.
            cboEstoque.Properties.Items.Clear()

            configuracao = New cls_configuracao

            'Carrega Estoque Padrao
            dt_estoque = configuracao.CheckOut.CarregaEstoque()
            For index = 0 To dt_estoque.Rows.Count - 1
                cboEstoque.Properties.Items.Add(dt_estoque.Rows(index).Item("descricao"))
            Next

            configuracao = Nothing
        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Field validation runs only when chkHabilitar is unchecked. When it is checked, the disabled
    ''' fields' current text is saved without checks. Any failure is shown to the user instead of
    ''' being logged.
    ''' </summary>
    Sub GravaCheckOut()
        Try
            'Valida os campos
            If chkHabilitar.Checked = False Then

                If Not IsNumeric(cboNumeroTerminal.Text) Then
                    MsgBox("Necessário informar o numero do terminal!", vbOKOnly + vbCritical, "Cydarel")
                    cboNumeroTerminal.Focus()
                    Exit Sub
                End If

                If cboEstoque.Text = "" Then
                    MsgBox("Necessário informar o setor do estoque!", vbOKOnly + vbCritical, "Cydarel")
                    cboEstoque.Focus()
                    Exit Sub
                End If

                If txtIp.Text = "" Then
                    MsgBox("Necessário informar o numero o ip do terminal!", vbOKOnly + vbCritical, "Cydarel")
                    txtIp.Focus()
                    Exit Sub
                End If

                ' A blank or non-numeric port is replaced by 6500 in the textbox and does not
                ' block saving.
                If Not IsNumeric(txtPorta.Text) Then txtPorta.Text = "6500"

                If cboModelo.Text = "" Then
                    MsgBox("Necessário selecionar modelo do terminal!", vbOKOnly + vbCritical, "Cydarel")
                    cboModelo.Focus()
                    Exit Sub
                End If

            End If

            configuracao = New cls_configuracao
            'Obtem o identificador do caixa
            configuracao.ObtemIdConfigCx()

            'Informações 
            configuracao.CheckOut.Habilitar = chkHabilitar.Checked
            ' NumeroTerminal receives the text as typed. Its numeric check above applies only in
            ' unchecked mode.
            configuracao.CheckOut.NumeroTerminal = cboNumeroTerminal.Text
            configuracao.CheckOut.Estoque = cboEstoque.Text
            configuracao.CheckOut.Ip = txtIp.Text
            ' Second port fallback, used in either mode. Example: a blank port with chkHabilitar
            ' checked leaves the textbox empty but still stores 6500.
            configuracao.CheckOut.Porta = IIf(IsNumeric(txtPorta.Text), txtPorta.Text, 6500)
            configuracao.CheckOut.Modelo = cboModelo.Text

            'Gravar
            configuracao.CheckOut.Gravar(configuracao.IdConfigCx)

            configuracao = Nothing

            'Carrega Listagem de terminais de check-out
            CarregaListagemCheckOut()

            'Limpa Campos
            LimpaCampos()

            MsgBox("Operação concluída com sucesso!", vbOKOnly + vbInformation, "Cydarel")
        Catch ex As Exception
            configuracao = Nothing
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Only IP and port are cleared. Terminal number, stock and model keep their values for the
    ''' next entry.
    ''' </summary>
    Sub LimpaCampos()
        Try
            'Informações 
            txtIp.Text = ""
            txtPorta.Text = ""

            cboNumeroTerminal.Focus()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid or when no data row has focus, such as a group row, where
    ''' GetFocusedDataRow returns Nothing.
    ''' </summary>
    Sub CarregaDadosSelecionado()
        Try
            If grdViewTerminal.RowCount > 0 Then
                Dim _itemRow As DataRow = grdViewTerminal.GetFocusedDataRow()
                If Not IsNothing(_itemRow) Then
                    'Informações 
                    cboNumeroTerminal.Text = _itemRow("numero_terminal").ToString()
                    cboEstoque.Text = _itemRow("estoque").ToString()
                    txtIp.Text = _itemRow("ip_terminal").ToString()
                    txtPorta.Text = _itemRow("porta").ToString()
                    cboModelo.Text = _itemRow("modelo").ToString()
                End If
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the focused data row only. The confirmation defaults to No, so pressing Enter
    ''' cancels.
    ''' </summary>
    Sub ExcluirTerminal()
        Try
            If grdViewTerminal.RowCount > 0 Then
                Dim _itemRow As DataRow = grdViewTerminal.GetFocusedDataRow()
                If Not IsNothing(_itemRow) Then
                    If MsgBox("Você confirma a exclusão deste terminal?", vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then Exit Sub
                    configuracao = New cls_configuracao
                    'Informações 
                    configuracao.CheckOut.NumeroTerminal = _itemRow("numero_terminal").ToString()

                    'Excluir
                    configuracao.CheckOut.ExcluirTerminal()

                    configuracao = Nothing

                    'Carrega Listagem de terminais de check-out
                    CarregaListagemCheckOut()

                    MsgBox("Operação concluída com sucesso!", vbOKOnly + vbInformation, "Cydarel")

                    'Limpa Campos
                    LimpaCampos()

                End If
            End If
        Catch ex As Exception
            configuracao = Nothing
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' The form reloads each time it becomes visible, so edits made elsewhere appear when it is
    ''' shown again. Hiding the form triggers nothing.
    ''' </summary>
    Private Sub frm_checkout_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            'no load vai carregar as informações 
            NovoFormLoad()
        End If
    End Sub

    Private Sub chkHabilitar_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitar.CheckedChanged
        'Habilita Campos Check-Out 
        HabilitaCampos()
    End Sub

    Private Sub txtPorta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorta.KeyPress
        'Valida só numeros inteiros
        e.KeyChar = UtilitariosGlobal.SomenteNumeros(e)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        'Grava
        GravaCheckOut()
    End Sub

    Private Sub grdControlTerminal_Click(sender As Object, e As EventArgs) Handles grdControlTerminal.Click
        'Carrega os dados nos campos para edição
        CarregaDadosSelecionado()
    End Sub

    Private Sub grdControlTerminal_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlTerminal.KeyUp
        'Se em cima ou baixo regarrega campos
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaDadosSelecionado()
    End Sub

    Private Sub cboModelo_KeyDown(sender As Object, e As KeyEventArgs) Handles cboModelo.KeyDown
        'Apos informar o modelo vai gravar
        If e.KeyCode = Keys.Enter Then
            ' Lets keyboard entry finish on the last field and save without using the mouse.
            GravaCheckOut()
        End If
    End Sub

    Private Sub grdControlTerminal_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlTerminal.KeyDown
        ' Delete in the grid triggers the confirmed deletion of the focused terminal.
        If e.KeyCode = Keys.Delete Then
            ExcluirTerminal()
        End If
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        'Grava
        GravaCheckOut()
    End Sub

End Class
