Imports SyvonexWeb

''' <summary>
''' Import screen that loads suppliers from a CSV into the grid and registers each one whose cnpj is
''' not yet in gw_fornecedores.
''' </summary>
Public Class frm_imp_empresas

#Region "Variaveis"
    ''' <summary>
    ''' One dialog serves every ObterArquivo call for the life of the form.
    ''' </summary>
    Dim ofdFile As New System.Windows.Forms.OpenFileDialog
#End Region

#Region "Construtor"
    Public Sub New()
        InitializeComponent()

        ' CriaGrid must run before LimparForm so that BestFitColumns has columns to size.
        CriaGrid()
        LimparForm()
    End Sub
#End Region

#Region "Metodos"
    Sub CriaGrid()

        Try
            ' Only this first call passes limparGrid = True, so it should stay first. Each
            ' nomeCampoTabela must match a property name of the bound row objects for the column
            ' to show data.
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa, .limparGrid = True,
                                                                                                         .larguraFixa = False,
                                                                                                         .captionDaColuna = "Fantasia",
                                                                                                         .nomeCampoTabela = "fantasia",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "Razão",
                                                                                                         .nomeCampoTabela = "razao",
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None,
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "CPF/CNPJ",
                                                                                                         .nomeCampoTabela = "cnpj",
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None,
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "IE",
                                                                                                         .nomeCampoTabela = "ie",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "IM",
                                                                                                         .nomeCampoTabela = "inscricao_municipal",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "CEP",
                                                                                                         .nomeCampoTabela = "cep",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "Endereço",
                                                                                                         .nomeCampoTabela = "endereco",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "Número",
                                                                                                         .nomeCampoTabela = "numero",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "Complemento",
                                                                                                         .nomeCampoTabela = "complemento",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "Bairro",
                                                                                                         .nomeCampoTabela = "bairro",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "Cidade",
                                                                                                         .nomeCampoTabela = "cidade",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' UF carries the grid's only summary, a row count.
            mdlFormularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlEmpresa, .grdView = Me.grdViewEmpresa,
                                                                                                         .captionDaColuna = "UF",
                                                                                                         .nomeCampoTabela = "estado",
                                                                                                         .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.Count, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
        Catch ex As Exception
            ' Errors while building columns are logged, not rethrown, so the form still opens with
            ' whatever columns were already created.
            mdlFormularios.utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MODULO_RECEBIMENTO, True)
        End Try

    End Sub

    Sub LimparForm()
        Me.grdControlEmpresa.DataSource = ""
        Me.grdViewEmpresa.BestFitColumns()
    End Sub

    Sub ObterModelo()
        Try
            Dim bModelo() As Byte = My.Resources.modeloCadastroFornecedor

            ' The file goes into a Temp folder under the startup path, which must already exist;
            ' otherwise WriteAllBytes throws and the message box shows the error. If the previous
            ' copy is still open in another program, Delete fails the same way.
            If System.IO.File.Exists(Application.StartupPath & "\Temp\" & "modeloCadastroFornecedor.xlsx") Then
                System.IO.File.Delete(Application.StartupPath & "\Temp\" & "modeloCadastroFornecedor.xlsx")
            End If

            System.IO.File.WriteAllBytes(Application.StartupPath & "\Temp\" & "modeloCadastroFornecedor.xlsx", bModelo)
            ' Opens the file with the program that Windows associates with .xlsx.
            System.Diagnostics.Process.Start(Application.StartupPath & "\Temp\" & "modeloCadastroFornecedor.xlsx")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub ObterArquivo()
        Try
            Dim gwFornecedor As New cls_cadastro_fornecedor()

            ofdFile.Filter = "Arquivo (.csv)|*.csv"
            ofdFile.FilterIndex = 1
            ofdFile.CheckFileExists = True
            ofdFile.CheckPathExists = True
            ofdFile.RestoreDirectory = True

            ' Cancelling leaves the grid with whatever it held before.
            If ofdFile.ShowDialog() = DialogResult.OK Then
                Me.grdControlEmpresa.DataSource = gwFornecedor.TrataArquivoCSVFornecedores(ofdFile.FileName)
                Me.grdViewEmpresa.BestFitColumns()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub Importa()
        Try
            Dim vReturLog As Integer = 0
            Dim vGwFornecedores As cls_cadastro_fornecedor
            Dim ListObjGwFornecedores As List(Of GwOffice.Models.gw_fornecedores)

            ' With an empty grid the button opens the file dialog instead, and the user has to
            ' press Importa again to save the loaded rows.
            If Me.grdViewEmpresa.RowCount <= 0 Then
                ObterArquivo()
            Else
                If IsNothing(vGwFornecedores) Then
                    vGwFornecedores = New cls_cadastro_fornecedor
                End If

                ' This cast holds only when the grid was loaded by ObterArquivo with a List(Of
                ' gw_fornecedores). Any other DataSource throws InvalidCastException and ends in
                ' the outer Catch.
                ListObjGwFornecedores = DirectCast(Me.grdControlEmpresa.DataSource, List(Of GwOffice.Models.gw_fornecedores))

                For Each Linha In ListObjGwFornecedores

                    ' The lookup runs before the Nothing check below, so a row without a cnpj goes
                    ' to the Else branch and is logged as already registered.
                    If ConsultaCNPJbd(Linha.cnpj) = True Then

                        ' One instance is reused for every row, so the contact fields are reset
                        ' here. Otherwise a row without telefone_empresa would keep the previous
                        ' row's contact name and type.
                        vGwFornecedores.NomeContato = ""
                        vGwFornecedores.TipoContato = ""

                        ' A row with a cnpj but no razao is skipped with no log entry and leaves
                        ' vReturLog unchanged, so the final message can still report success.
                        If Not (IsNothing(Linha.cnpj)) And Not (IsNothing(Linha.razao)) Then

                            vGwFornecedores.CodigoFornecedor = ""
                            ' The store comes from the first entry of licenca.Cliente and is the
                            ' same for every row.
                            vGwFornecedores.IdLojaCadastro = CStr(licenca.Cliente(0).DadosFiscais.IdLoja)
                            ' Only Nothing falls back to razao; an empty fantasia is kept as an
                            ' empty name.
                            vGwFornecedores.Nome = IIf(IsNothing(Linha.fantasia), Linha.razao, Linha.fantasia)
                            vGwFornecedores.RazaoSocial = Linha.razao
                            vGwFornecedores.CnpjCpf = Linha.cnpj

                            ' IndicadorIE is "1" when the row has an IE and "9" when it is empty
                            ' or Nothing.
                            vGwFornecedores.InscricaoEstadual = Linha.ie
                            If Not String.IsNullOrEmpty(Linha.ie) Then
                                vGwFornecedores.IndicadorIE = "1"
                            Else
                                vGwFornecedores.IndicadorIE = "9"
                            End If

                            vGwFornecedores.CEP = Linha.cep
                            vGwFornecedores.Endereco = Linha.endereco
                            vGwFornecedores.Numero = Linha.numero
                            vGwFornecedores.Complemento = Linha.complemento
                            vGwFornecedores.Bairro = Linha.bairro
                            vGwFornecedores.Cidade = Linha.cidade
                            vGwFornecedores.Estado = Linha.estado
                            vGwFornecedores.DataCadastro = Linha.data_cadastro
                            vGwFornecedores.CodigoMunicipio = Linha.codigo_municipio

                            ' The first two characters become the DDD and the next nine the
                            ' number, and anything after the eleventh character is dropped. For
                            ' "11987654321" this gives DDD "11" and Telefone "987654321"; for
                            ' "1133334444" it gives "11" and "33334444".
                            vGwFornecedores.DDD = Mid(Linha.telefone_empresa, 1, 2)
                            vGwFornecedores.Telefone = Mid(Linha.telefone_empresa, 3, 9)

                            ' With no purchasing phone, the contact phone falls back to the
                            ' company phone.
                            If String.IsNullOrEmpty(Linha.telefone_compras) Then
                                vGwFornecedores.DDDContato = Mid(Linha.telefone_empresa, 1, 2)
                                vGwFornecedores.TelefoneContato = Mid(Linha.telefone_empresa, 3, 9)
                            Else
                                vGwFornecedores.DDDContato = Mid(Linha.telefone_compras, 1, 2)
                                vGwFornecedores.TelefoneContato = Mid(Linha.telefone_compras, 3, 9)
                            End If

                            ' Contact name and type are filled only when there is a company phone,
                            ' even if telefone_compras alone is present.
                            If Not String.IsNullOrEmpty(Linha.telefone_empresa) Then
                                vGwFornecedores.NomeContato = "CONTATO"
                                vGwFornecedores.TipoContato = "GERAL"
                            End If

                            vGwFornecedores.Site = Linha.site
                            vGwFornecedores.EmailContato = Linha.email_empresa
                            vGwFornecedores.Email = Linha.email_empresa
                            ' Every row is saved as JURIDICA, whatever the length of the number in
                            ' cnpj.
                            vGwFornecedores.Tipo = "JURIDICA"

                            ' An exception here leaves the loop for the outer Catch. Rows already
                            ' saved stay saved, the remaining rows are not processed and no
                            ' summary message appears.
                            vGwFornecedores.Gravar(9999, "USUARIO MASTER", Linha.data_cadastro)

                        End If

                    Else
                        Dim varError As New Exception("Fornecedor razão " & Linha.razao & " com CNPJ " & Linha.cnpj & ", já cadastrado!")
                        mdlFormularios.utilitarios.GravaErroGeral(varError, CytaRio.ModuloSistema.MODULO_RECEBIMENTO, False)
                        ' A single existing supplier is enough to switch the final message to the
                        ' error variant that points to the log.
                        vReturLog = 1

                    End If

                Next

                If vReturLog = 0 Then
                    System.Windows.Forms.MessageBox.Show("Cadastros concluído com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    System.Windows.Forms.MessageBox.Show("Cadastro concluído com ocorrência(s), consulte o log!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        Catch ex As Exception
            mdlFormularios.utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MODULO_RECEBIMENTO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when no gw_fornecedores row has this cnpj, meaning the supplier may be
    ''' registered, and False when one exists. Any failure, including a Nothing cnpj reaching
    ''' Replace, is logged and also returns False, so Importa reports that row as already
    ''' registered.
    ''' </summary>
    Function ConsultaCNPJbd(ByVal cnpj As String) As Boolean

        Try
            Dim dtConsulta As DataTable

            ' Backslashes and single quotes are doubled so the value stays inside the quoted MySQL
            ' literal. The query runs on the LOCAL connection.
            dtConsulta = mdlFormularios.utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores where cnpj='" & cnpj.Replace("\", "\\").Replace("'", "''") & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            If dtConsulta.Rows.Count > 0 Then
                Return False
            Else
                Return True

            End If
        Catch ex As Exception
            mdlFormularios.utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MODULO_RECEBIMENTO, True)
            Return False
        End Try
    End Function

#End Region

#Region "Eventos"

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        ' Hide keeps the instance, its grid contents and the dialog for the next time the form is
        ' shown.
        Me.Hide()
    End Sub

    Private Sub btnImporta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImporta.ItemClick
        Importa()
    End Sub

    Private Sub btnObterModelo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnObterModelo.ItemClick
        ObterModelo()
    End Sub

    Private Sub btnObterArquivo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnObterArquivo.ItemClick
        ObterArquivo()
    End Sub

    ''' <summary>
    ''' Shown fires only the first time the form is displayed. After btnFechar hides it, showing it
    ''' again keeps the last loaded list.
    ''' </summary>
    Private Sub frm_imp_empresas_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LimparForm()
    End Sub

#End Region

End Class
