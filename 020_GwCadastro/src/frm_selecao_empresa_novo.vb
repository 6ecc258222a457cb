' Shows the stores linked to the logged-in operator's profile in a check-box grid and hands the
' ticked ones back to the caller through Retorno. The constructor builds the grid columns once.
' Each Shown event, F3 or the Novo button reloads the grid and clears Retorno. Gravar (F5) copies
' the checked rows into Retorno and hides the form. Fechar only hides the form, so Retorno can
' still be read afterwards. Text comparison makes string equality tests in this file
' case-insensitive.
Option Compare Text

Imports GwEnum
Imports GwLicenca.User
Imports GwOffice

Public Class frm_selecao_empresa_novo
    Dim Licensa As New GwLicenca.Gw.Licenca
    Public cadastro As New cls_operadores
    Dim UtilitariosDll As New CytaRio.Funcoes

    ''' <summary>
    ''' Retorno is Nothing after a reload, after saving with no rows checked, or after an error in
    ''' Gravar. Otherwise it holds the checked rows with only id, idloja and fantasia filled.
    ''' </summary>
    Public Retorno As List(Of gw_perfil_empresas)

    ''' <summary>
    ''' When True, the licensed store is appended to the grid if the profile's list does not already
    ''' contain it.
    ''' </summary>
    Public IncluirLojaLogada As Boolean = True
    Sub New()
        InitializeComponent()
        CriarColunasGrid()
    End Sub
    Sub CriarColunasGrid()
        Try



            ' Ticked maps to 1 and unticked to 0, so the excluido column holds the numeric flags
            ' that Gravar tests against "1" and SelecionarTodos writes.
            Dim checkEditGrid As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

            checkEditGrid.ValueChecked = 1
            checkEditGrid.ValueUnchecked = 0
            checkEditGrid.ValueGrayed = ""

            UtilitariosDll.CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "id", "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "excluido", "Seleção", DevExpress.Utils.FormatType.None, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "idloja", "Id Loja", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "fantasia", "Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            grdViewEmpresas.Columns("excluido").ColumnEdit = checkEditGrid

            ' Opening the editor on mouse down lets one click toggle a check box instead of first
            ' focusing the cell.
            grdViewEmpresas.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown

            grdViewEmpresas.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub
    Sub NovoForm()
        Try

            CarregarGrid()
            ' Cleared after loading so a reopened dialog does not report an earlier selection.
            Retorno = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    Sub CarregarGrid()
        Try

            Dim LojaLogadaJaEstaCadastrado As Boolean = False
            ' Points the query at the logged-in operator's profile, so ObterLojasPerfilEmpresa
            ' returns that profile's stores.
            cadastro.Perfil = cadastro.PerfilOperadorLogado
            Dim lista = cadastro.ObterLojasPerfilEmpresa

            If IncluirLojaLogada Then

                Licensa.ObterDadosLicenca()

                For i As Long = 0 To lista.Count - 1

                    ' Only the first Cliente entry is checked. The first matching idloja ends the
                    ' search.
                    If lista(i).idloja = Licensa.Cliente(0).DadosFiscais.IdLoja Then
                        LojaLogadaJaEstaCadastrado = True
                        Exit For
                    End If
                Next

                If Not LojaLogadaJaEstaCadastrado Then

                    ' The synthetic row gets id 9999 and excluido 0, so it appears unticked. If
                    ' the user ticks it, Gravar returns it with id 9999.
                    lista.Add(New gw_perfil_empresas With
                    {.id = 9999,
                    .excluido = 0,
                    .fantasia = Licensa.Cliente(0).DadosFiscais.Fantasia,
                    .razao = Licensa.Cliente(0).DadosFiscais.RazaoSocial,
                    .idloja = Licensa.Cliente(0).DadosFiscais.IdLoja})

                End If

            End If


            grdControlEmpresas.DataSource = lista

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub
    Sub Fechar()
        Try

            If Me.Visible Then
                Me.Hide()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    Sub Gravar()
        Try

            Retorno = New List(Of gw_perfil_empresas)

            ' Rows are read by row handle, and a row is copied only when excluido converts to the
            ' string "1". A Nothing cell makes ToString throw, and the Catch then leaves Retorno
            ' as Nothing.
            For i As Integer = 0 To grdViewEmpresas.RowCount - 1

                grdViewEmpresas.FocusedColumn = grdViewEmpresas.Columns("idloja")

                If grdViewEmpresas.GetRowCellValue(i, "excluido").ToString = "1" Then
                    Retorno.Add(New gw_perfil_empresas With
                    {.id = grdViewEmpresas.GetRowCellValue(i, "id").ToString,
                    .idloja = grdViewEmpresas.GetRowCellValue(i, "idloja").ToString,
                    .fantasia = grdViewEmpresas.GetRowCellValue(i, "fantasia").ToString})
                End If
            Next

            ' An empty selection is reported as Nothing rather than an empty list, the same state
            ' NovoForm leaves.
            If Not Retorno.Count > 0 Then
                Retorno = Nothing
            End If

            ' The form is hidden only when collection succeeds. After an exception it stays open
            ' with the message shown.
            Fechar()
        Catch ex As Exception
            Retorno = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    Sub SelecionarTodos()
        Try

            For i As Integer = 0 To grdViewEmpresas.RowCount - 1

                ' Only sets the flags in the grid. Nothing reaches Retorno until Gravar runs.
                grdViewEmpresas.SetRowCellValue(i, "excluido", 1)

            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads on every Shown event, so each display starts from fresh data with Retorno cleared.
    ''' </summary>
    Private Sub frm_selecao_empresa_novo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoForm()
    End Sub

    Private Sub frm_selecao_empresa_novo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Shortcuts are ignored while the form is disabled. F3 reloads, F5 saves, F6 ticks all
        ' rows and Escape hides the form.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then
            NovoForm()
        End If
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If
        If e.KeyCode = Keys.F6 Then
            SelecionarTodos()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnMarcaTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMarcaTodos.ItemClick
        SelecionarTodos()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub
End Class
