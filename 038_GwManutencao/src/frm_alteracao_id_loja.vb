' Replaces one store id with another in every table of the local evrafen MySQL schema. NovoForm
' resets the form: the source box gets the idloja of the newest gw_produto row, and the target box
' gets the licensed client's fiscal store id. AlteraIdLojaTb validates both ids, asks for
' confirmation and loads SHOW TABLES into the grid. AlteraID then walks the grid rows, running one
' UPDATE per table and collecting per-table failures in txtLog. The form stays disabled during the
' run, then reports the outcome and resets through NovoForm.
Imports CytaRio
Imports GwEnum

Public Class frm_alteracao_id_loja

    Sub New()
        ' Esta chamada requerida pelo designer.
        InitializeComponent()
        CriaGrid()
        ' Adicione qualquer código de inicialização depois de chamar InitializeComponent().
    End Sub
    ''' <summary>
    ''' Builds the grid's column bound to the SHOW TABLES field; the grid only receives data when an
    ''' update run starts.
    ''' </summary>
    Sub CriaGrid()
        Try
            Dim cfgGrid As New cls_configuracao_grid
            cfgGrid.captionDaColuna = "Tabela"
            cfgGrid.exibirRodape = False
            cfgGrid.grdControl = Me.grdControlTb
            cfgGrid.grdView = Me.grdViewTb
            cfgGrid.limparGrid = True
            ' MySQL names the single SHOW TABLES column Tables_in_ plus the schema name, so this
            ' must match the evrafen schema queried below.
            cfgGrid.nomeCampoTabela = "Tables_in_evrafen"
            cfgGrid.visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
            utilitarios.CriaColunaGridAtivo(cfgGrid)
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
    Sub NovoForm()
        Try
            Me.txtDe.Text = ""
            Me.lblTitulo.Text = "Alteração de Id da Loja"
            Me.txtPara.Text = licenca.Cliente(0).DadosFiscais.IdLoja

            ' Runs after txtDe is cleared, so if gw_produto has no rows the source box stays
            ' empty.
            ObtemIdBancoDados()

            Me.grdControlTb.DataSource = Nothing

            Me.txtDe.Select()
            Me.txtDe.Focus()

            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
    Sub ObtemIdBancoDados()
        Try
            Dim dt As New DataTable
            ' Ordering by id descending with limit 0,1 takes the highest-id product; with ids 1 to
            ' 500 the idloja of row 500 is used.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select idloja from gw_produto order by id desc limit 0,1", TipoConexaoBancoDados.Local, "", "evrafen")
            If dt.Rows.Count > 0 Then
                Me.txtDe.Text = dt.Rows(0)("idloja")
            End If
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
    Sub AlteraIdLojaTb()
        Try
            ' IsNumeric runs before CInt so non-numeric text is rejected rather than thrown by the
            ' conversion; "0" passes this check but fails the positive check below.
            If Not IsNumeric(txtDe.Text) Then
                MessageBox.Show("Id da loja para alteração inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDe.Focus()
                Exit Sub
            End If
            If CInt(txtDe.Text) <= 0 Then
                MessageBox.Show("Id da loja para alteração inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDe.Focus()
                Exit Sub
            End If

            If Not IsNumeric(txtPara.Text) Then
                MessageBox.Show("Id da loja para!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPara.Focus()
                Exit Sub
            End If
            If CInt(txtPara.Text) <= 0 Then
                MessageBox.Show("Id da loja para!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPara.Focus()
                Exit Sub
            End If

            ' Equal ids would make every UPDATE change nothing.
            If CInt(txtDe.Text) = CInt(txtPara.Text) Then
                MessageBox.Show("Numeros de ids iguais!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDe.Focus()
                Exit Sub
            End If

            ' Button2 makes No the default answer, and only an explicit No aborts.
            If MessageBox.Show("Você confirma a alteração desses ids?" & vbNewLine & "NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANDO DE DADOS", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            ' AlteraID calls DoEvents, so the form is disabled to stop the button, Enter or Escape
            ' from re-entering or closing it mid-run.
            Me.Enabled = False

            ' AlteraID reads table names from grdViewTb, so the grid must be loaded before it
            ' runs.
            Me.grdControlTb.DataSource = utilitarios.RealizaConecaoMysqlDataTable("SHOW TABLES", TipoConexaoBancoDados.Local, "", "evrafen")
            Me.grdViewTb.BestFitColumns()
            ' Cleared so that any text after AlteraID means at least one table failed.
            Me.txtLog.Text = ""
            AlteraID()
            Me.Enabled = True
            If Me.txtLog.Text <> "" Then
                MessageBox.Show("Operação finalizada, porem ocorreram alguns erros que podem ser pelo motivo:" & vbNewLine & "A tabela não possui o campo IDLOJA por ser tabelas temporárias", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' NovoForm re-reads the newest product's idloja, so after a successful run the source
            ' box shows the new id.
            NovoForm()
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
    Private Sub AlteraID()
        ' With zero tables the upper bound is -1 and the loop body never runs.
        Dim cont As Integer = Me.grdViewTb.RowCount - 1
        For I As Integer = 0 To cont
            ' Shows progress such as "3 De 40"; DoEvents lets the label repaint while the UI is
            ' disabled.
            Me.lblTitulo.Text = (I + 1) & " De " & Me.grdViewTb.RowCount
            Application.DoEvents()
            Try
                ' Backticks in the table name are doubled for identifier quoting, and both ids
                ' pass through CInt, so only integer text reaches the SQL.
                utilitarios.RealizaConecaoMysqlDataTable("update `" & Me.grdViewTb.GetRowCellValue(I, "Tables_in_evrafen").ToString.Replace("`", "``") & "` set idloja='" & CInt(Me.txtPara.Text) & "' where idloja='" & CInt(Me.txtDe.Text) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            Catch ex As Exception
                ' Each failure is prepended, so the latest error is shown first, and the loop
                ' moves on to the next table.
                Me.txtLog.Text = "Tabela: " & Me.grdViewTb.GetRowCellValue(I, "Tables_in_evrafen").ToString & " Error: " & ex.Message & vbNewLine & "**********" & vbNewLine & Me.txtLog.Text
                Exit Try
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Resets before hiding, so the hidden form reopens with fresh defaults.
    ''' </summary>
    Public Sub Fechar()
        NovoForm()
        Me.Hide()
    End Sub
    Private Sub frm_alteracao_id_loja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.NovoForm()
    End Sub
    Private Sub frm_alteracao_id_loja_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.Escape Then Me.Fechar()
    End Sub
    Private Sub txtDe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPara.KeyPress, txtDe.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub txtPara_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPara.KeyDown
        ' Enter in the target box starts the same flow as the button.
        If e.KeyCode = Keys.Enter Then Me.AlteraIdLojaTb()
    End Sub
    Private Sub btnAlterar_Click(sender As Object, e As EventArgs) Handles btnAlterar.Click
        AlteraIdLojaTb()
    End Sub
End Class
