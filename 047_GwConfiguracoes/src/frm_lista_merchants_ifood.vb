' Shows a checkbox grid of stores supplied by the caller and writes the ticked ones to one
' mirevel_app row, or deletes that row if the user leaves with none ticked. The grid columns are
' created once at construction, and the rows are rebuilt from listaMerchants every time the form
' is shown. Concluir and F5 run Gravar; Fechar and Escape run Fechar. Both read the grid's current
' selection and clear IdRegistro after they act, so the caller must set a fresh id before the next
' use.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid
Imports Newtonsoft.Json
Imports CytaRio
Imports GwEnum

''' <summary>
''' Lists the stores in listaMerchants with a checkbox per row and saves the ticked ones to the
''' mirevel_app row given by IdRegistro. The caller sets both before showing the form.
''' </summary>
Public Class frm_lista_merchants_ifood
    Public listaMerchants As List(Of RetornoIFood.RespostaMerchants)

    ''' <summary>
    ''' Must be above zero before Gravar runs. Gravar and the delete path of Fechar reset it to 0
    ''' after acting.
    ''' </summary>
    Public IdRegistro As Integer = 0

    ''' <summary>
    ''' Gravar fills this with the grid row handles of the ticked rows.
    ''' </summary>
    Private lojasSelecionadas As Integer()
    Private dt As DataTable

    ''' <summary>
    ''' The grid columns are built here, once, before anything is shown; CarregarListagem only
    ''' rebinds data to them.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriarColunasGrid()

    End Sub

    Private Sub NovoForm()

        Try

            CarregarListagem()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub CriarColunasGrid()

        Try
            ' limparGrid True on the first column clears any existing columns; the second call
            ' passes False so it appends. The id column stays hidden but remains in the bound row
            ' for Gravar to read.
            UtilitariosDll.CriaColunaGridAtivo(New cls_configuracao_grid With {.captionDaColuna = "Id", .grdControl = grdControlMerchants, .grdView = grdViewMerchants, .limparGrid = True, .nomeCampoTabela = "id", .colunaVisivel = False, .larguraFixa = False})
            UtilitariosDll.CriaColunaGridAtivo(New cls_configuracao_grid With {.captionDaColuna = "Loja", .grdControl = grdControlMerchants, .grdView = grdViewMerchants, .limparGrid = False, .nomeCampoTabela = "corporateName", .tamanhoMinimo = 300})
            grdViewMerchants.OptionsSelection.MultiSelect = True
            grdViewMerchants.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on each Shown event and replaces dt, so rows ticked earlier are not kept between
    ''' showings.
    ''' </summary>
    Private Sub CarregarListagem()

        Try

            ' A list that was never set is treated as empty. With no stores, the grid's DataSource
            ' is left exactly as it was before.
            If IsNothing(listaMerchants) Then
                listaMerchants = New List(Of RetornoIFood.RespostaMerchants)
            End If

            dt = New DataTable()

            dt.Columns.Add("id", GetType(String))
            dt.Columns.Add("corporateName", GetType(String))
            dt.Columns.Add("selecionado", GetType(Boolean))

            If listaMerchants.Count > 0 Then

                For Each cc As RetornoIFood.RespostaMerchants In listaMerchants

                    ' Skips stores whose id is already in the table, so the first entry for a
                    ' repeated id wins.
                    Dim dr As DataRow = dt.AsEnumerable().FirstOrDefault(Function(x) x("id") = cc.id)

                    If IsNothing(dr) Then
                        ' The visible "corporateName" cell holds both names, for example "X Ltda"
                        ' and "Centro" become "X Ltda - Centro". Gravar saves this combined text.
                        dt.Rows.Add(cc.id, cc.corporateName & " - " & cc.name, False)
                    End If

                Next

                ' Setting the DataSource to Nothing first forces the grid to rebind to the new
                ' table.
                grdControlMerchants.DataSource = Nothing
                grdControlMerchants.DataSource = dt

                If IsNothing(lojasSelecionadas) Then lojasSelecionadas = {}

                Dim drs As DataRow() = dt.Select("selecionado=true")

                If Not IsNothing(drs) Then
                    lojasSelecionadas = {1}
                End If

                ' Loop
                Dim list As EnumerableRowCollection(Of DataRow) = (From x In dt Where x("selecionado") = True)

                For Each dRow As DataRow In list
                    ' Converts the row's position in dt into a grid row handle, which SelectRow
                    ' needs.
                    Dim tt As Integer = grdViewMerchants.GetRowHandle(dt.Rows.IndexOf(dRow))
                    grdViewMerchants.SelectRow(tt)
                Next

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Gravar()

        Try

            If IdRegistro <= 0 Then
                Throw New Exception("Id de registro não informado!")
            End If

            ' This local lojasSelecionadas is a comma-joined string and hides the field of the
            ' same name, which is reached here through Me.
            Dim nomesSelecionados = "", lojasSelecionadas As String = ""
            Me.lojasSelecionadas = grdViewMerchants.GetSelectedRows()

            If Not Me.lojasSelecionadas.Length > 0 Then
                Throw New Exception("Selecione pelo menos uma loja!")
            End If


            ' Builds comma-separated lists with no trailing comma, for example ticked ids a1 and
            ' b2 give "a1,b2".
            For i As Integer = 0 To Me.lojasSelecionadas.Count - 1

                Dim drs As DataRow = grdViewMerchants.GetDataRow(Me.lojasSelecionadas(i))

                nomesSelecionados = nomesSelecionados & drs("corporateName").ToString
                lojasSelecionadas = lojasSelecionadas & drs("id").ToString

                If i < (Me.lojasSelecionadas.Count - 1) Then
                    nomesSelecionados = nomesSelecionados & ","
                    lojasSelecionadas = lojasSelecionadas & ","
                End If

            Next

            ' Strips accents from the names, then doubles backslashes and single quotes in both
            ' values so they can sit inside the quoted SQL literals.
            UtilitariosDll.RealizaConecaoMysqlDataTable("UPDATE mirevel_app SET user_name='" & Replace(Replace(UtilitariosDll.RemoveAcentuacao(nomesSelecionados, False, True, 0L, False, False, False, False, False), "\", "\\"), "'", "''") & "',merchant_id='" & Replace(Replace(lojasSelecionadas, "\", "\\"), "'", "''") & "' WHERE id=" & IdRegistro & "", TipoConexaoBancoDados.Local, "", "evrafen")

            MessageBox.Show("Dados Gravados com sucesso!", "Cydarel", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

            IdRegistro = 0

            If Me.Visible = True Then
                Me.Hide()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing while any row is ticked. With none ticked it asks for confirmation, deletes the
    ''' mirevel_app row and hides the form. The later "sair" prompt is reached only when the form is
    ''' not visible.
    ''' </summary>
    Private Sub Fechar()

        Try

            Dim listaRowsSelecionados As Integer() = grdViewMerchants.GetSelectedRows()

            If Not listaRowsSelecionados.Length > 0 Then

                If MessageBox.Show("Tem certeza de que deseja sair sem vinclular nenhuma loja? " & vbCrLf & "A configuração não será gravada!", "Cydarel", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

                UtilitariosDll.RealizaConecaoMysqlDataTable("DELETE FROM mirevel_app WHERE id=" & IdRegistro & "", TipoConexaoBancoDados.Local, "", "evrafen")

                If Me.Visible = True Then
                    'Não está no modo modal
                    IdRegistro = 0
                    Me.Hide()
                    Exit Sub
                End If

            Else
                Exit Sub
            End If

            If MessageBox.Show("Tem certeza de que deseja sair?", "Cydarel", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            IdRegistro = 0

            If Me.Visible = True Then
                'Não está no modo modal
                Me.Hide()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_lista_merchants_ifood_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoForm()
    End Sub

    Private Sub btnConcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConcluir.ItemClick
        Gravar()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' Escape and F5 behave the same as the Fechar and Concluir buttons.
    ''' </summary>
    Private Sub frm_lista_merchants_ifood_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

    End Sub

End Class
