' Deletes a chosen store's movement rows within a date range from six gw_ tables, with an optional
' backup of those tables first. Deletar reads the store and dates from the form and refuses to run
' while the store has an open cash register. It then asks for confirmation, runs Backup when the
' check box is ticked, and calls a shared utility once per table with a date filter. Backup
' reports failure through the _backupFalhou field, which Deletar reads right after the call. Novo
' resets the inputs and CarregaEmpresa fills the store list; both run at construction and again on
' Load.
Imports TorvaBex
Imports DevExpress.XtraEditors
Public Class frm_deletar_registro_antigos
    ''' <summary>
    ''' Set by Backup when any table backup throws, and reset at the start of each Backup call.
    ''' </summary>
    Private _backupFalhou As Boolean = False
    Public Sub New()
        MyBase.New()
        'Instanciamento das variáveis
        Me.InitializeComponent()
        Novo()
        CarregaEmpresa()
    End Sub
    Public Sub Deletar()
        Try
            Dim _database As New DataTable
            Dim _v As New Vendas
            Dim _idLoja As Integer = 0
            ' The store id comes from the lookup's value member, idloja, which CarregaEmpresa
            ' sets.
            _idLoja = CInt(cboEmpresa.EditValue)
            ' Both bounds are formatted for MySQL and compared with >= and <=, so rows dated
            ' exactly on the start or end date are deleted too.
            Dim _dataInicial As String = utilitarios.FormataDataMysql(CDate(dtInicial.EditValue))
            Dim _dataFinal As String = utilitarios.FormataDataMysql(CDate(dtFinal.EditValue))
            _v.Abertura.IdLoja = _idLoja
            ' Any returned row means the store still has an open cash register, which blocks the
            ' deletion below.
            _database = _v.Abertura.CarregaListagemAberturasCaixaAbertos
            lcbBackup.Items.Clear()
            Application.DoEvents()
            ' Each row pairs a table with its WHERE filter; gw_financeiro_preconciliacao filters
            ' on data_base_abertura instead of data_base.
            Dim tabelas(,) As String = New String(,) {{"gw_produto_mov", "data_base>='" + _dataInicial + "' and data_base<='" + _dataFinal + "'"},
                                                      {"gw_recebimento_mov", "data_base>='" + _dataInicial + "' and data_base<='" + _dataFinal + "'"},
                                                      {"gw_caixa_detalha", "data_base>='" + _dataInicial + "' and data_base<='" + _dataFinal + "'"},
                                                      {"gw_cortesia", "data_base>='" + _dataInicial + "' and data_base<='" + _dataFinal + "'"},
                                                      {"gw_preconciliacao", "data_base>='" + _dataInicial + "' and data_base<='" + _dataFinal + "'"},
                                                      {"gw_financeiro_preconciliacao", "data_base_abertura>='" + _dataInicial + "' and data_base_abertura<='" + _dataFinal + "'"}}
            If _database.Rows.Count > 0 Then
                MessageBox.Show("Existe caixa aberto!" & vbNewLine & "1 - Receba todas as vendas (Mesa/Cartão/Delivery)" & vbNewLine & "2 - Feche todos caixa (PDV/POS)" & vbNewLine & "3 - Execute novamente", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If MessageBox.Show("Confirma a exclusão dos registros?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' Backup runs before any delete. It catches and logs its own exceptions, and
                    ' the deletion loop does not run if a table backup fails.
                    If chkBackup.Checked Then
                        Backup()
                        If _backupFalhou Then
                            MessageBox.Show("Falha no backup. Nenhum registro foi excluído.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                    ' GetUpperBound(0) is the last row index, 5 for the six tables, so the loop
                    ' visits each table once in array order.
                    Dim L As Integer = tabelas.GetUpperBound(0)
                    For index = 0 To L
                        ' Adding the line and then calling DoEvents lets the list repaint before
                        ' each delete runs on the UI thread.
                        lcbBackup.Items.Add("Excluindo da tabela " + tabelas(index, 0) + "...")
                        Application.DoEvents()
                        ' The store id is passed as text, and the second column supplies that
                        ' table's date filter.
                        utilitarios.DeletarRegistroAntigos(tabelas(index, 0), CStr(_idLoja), tabelas(index, 1))
                    Next
                    MessageBox.Show("Dados excluídos com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' An exception from one table ends the loop, so the remaining tables keep their rows.
            ' The error is logged and shown to the user here.
            funcoesLocais.GravaErros(ex)
            MessageBox.Show("Erro ao excluir os registros. A exclusão pode estar incompleta." & vbNewLine & ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub Backup()
        ' Cleared here so that a failure in an earlier run does not stop a later one.
        _backupFalhou = False
        Try
            'tabelas com registros que devam ser mantidos na instalação
            Dim tabelas(,) As String = New String(,) {{"gw_produto_mov", "Backup Manual\Backup gw_produto_mov"}, {"gw_recebimento_mov", "Backup Manual\Backup gw_recebimento_mov"}, {"gw_caixa_detalha", "Backup Manual\Backup gw_caixa_detalha"}, {"gw_cortesia", "Backup Manual\Backup gw_cortesia"}, {"gw_financeiro_preconciliacao", "Backup Manual\Backup gw_financeiro_preconciliacao"}, {"gw_preconciliacao", "Backup Manual\Backup gw_preconciliacao"}}
            Dim L As Integer = tabelas.GetUpperBound(0)
            For index = 0 To L 'backup de segurança padrão dos sistema
                lcbBackup.Items.Add("Backup da tabela " + tabelas(index, 0) + "...")
                Application.DoEvents()
                ' The suffix joins day, month, year, hour and minute zero-padded. For example, day 5,
                ' month 3, hour 9 and minute 7 give "0503<year> 0907".
                utilitarios.BackupIndividualTabela(tabelas(index, 0), tabelas(index, 1) & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            Next
        Catch ex As Exception
            ' The first failing table ends the loop, so the tables after it are not backed up.
            _backupFalhou = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
    Public Sub Novo()
        ' The default start date reaches far back, so the range covers all older records unless it
        ' is narrowed.
        dtInicial.DateTime = "1/1/2000"
        dtFinal.DateTime = DateTime.Now
        chkBackup.Checked = False
        lcbBackup.Items.Clear()
        ' Selects the first company in the lookup list.
        cboEmpresa.ItemIndex = 0
    End Sub
    Public Sub CarregaEmpresa()
        Try
            ' License data is loaded, then its company listing becomes the lookup source, with
            ' idloja as the value and fantasia as the display text.
            licenca.ObterDadosLicenca()
            cboEmpresa.Properties.DataSource = licenca.ListagemEmpresas()
            cboEmpresa.Properties.ValueMember = "idloja"
            cboEmpresa.Properties.DisplayMember = "fantasia"
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
    Public Sub Fechar()
        ' Hides rather than closes, so the form instance and its field values stay in memory.
        Me.Hide()
    End Sub
    Public Function Validacao() As Boolean
        Return Nothing
    End Function
    Private Sub btnFechar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    ''' <summary>
    ''' Repeats the constructor's setup, so the inputs are reset each time the form loads.
    ''' </summary>
    Private Sub frm_deletar_registro_antigos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Novo()
        CarregaEmpresa()
    End Sub
    Private Sub btnDeletar_Click(sender As Object, e As EventArgs) Handles btnDeletar.Click
        Deletar()
    End Sub
End Class
