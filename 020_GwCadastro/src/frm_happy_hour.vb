' Registers a store's happy-hour rules by moving values between the form's controls and one shared
' cls_happy_hour instance. The constructor builds a check box and a start and end time picker for
' each weekday. Loading clears the fields and fills the grid with the store's rules. A
' double-click on a row loads that rule by its title. Gravar validates the input, copies every
' field into the instance, saves it, reloads the grid and clears the form, while Excluir confirms
' and then deletes by title.
Option Compare Text

''' <summary>
''' Registration of the happy-hour rules (cls_happy_hour, gw_produto_happy) of a store: title,
''' discount, the weekdays with their time windows and the sales channels.
''' </summary>
Public Class frm_happy_hour

    Public codigoOperador As Integer
    Public nomeOperador As String = ""

    Private ReadOnly _idLoja As Long
    Private ReadOnly happy As cls_happy_hour
    Private ReadOnly utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' These names serve as control-name suffixes and as the property names read and written
    ''' through CallByName (e.g. "Segunda" and "Segunda_hora_inicio"), so they must keep this index
    ''' order and match the properties of cls_happy_hour exactly.
    ''' </summary>
    Private Shared ReadOnly Dias As String() = {"Domingo", "Segunda", "Terca", "Quarta", "Quinta", "Sexta", "Sabado"}
    ''' <summary>
    ''' Seven slots each (0 to 6), indexed the same as Dias.
    ''' </summary>
    Private ReadOnly chkDias(6) As DevExpress.XtraEditors.CheckEdit
    Private ReadOnly dtpInicio(6) As DateTimePicker
    Private ReadOnly dtpFinal(6) As DateTimePicker

    Sub New(idLoja As Long)
        InitializeComponent()
        _idLoja = idLoja
        happy = New cls_happy_hour(idLoja)
        ' One line per weekday: the day's check box and its start and end times.
        For i As Integer = 0 To 6
            ' Rows are 30 pixels apart starting at y=72; e.g. index 3 ("Quarta") sits at y=162,
            ' with its pickers at x=390 and x=490 on the same row.
            chkDias(i) = New DevExpress.XtraEditors.CheckEdit With {.Name = "chk" & Dias(i), .Location = New Point(280, 72 + i * 30)}
            chkDias(i).Properties.Caption = Dias(i)
            dtpInicio(i) = New DateTimePicker With {.Name = "dtpInicio" & Dias(i), .Format = DateTimePickerFormat.Time, .ShowUpDown = True, .Location = New Point(390, 72 + i * 30), .Width = 90}
            dtpFinal(i) = New DateTimePicker With {.Name = "dtpFinal" & Dias(i), .Format = DateTimePickerFormat.Time, .ShowUpDown = True, .Location = New Point(490, 72 + i * 30), .Width = 90}
            Controls.AddRange(New Control() {chkDias(i), dtpInicio(i), dtpFinal(i)})
        Next
    End Sub

    Private Sub frm_happy_hour_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Limpar()
            CarregaListagem()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub CarregaListagem()
        grdControlHappy.DataSource = happy.CarregaListagem(_idLoja)
        ' PopulateColumns rebuilds the columns on every call, so the visibility loop below has to
        ' run again after each reload.
        grdViewHappy.PopulateColumns()
        For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In grdViewHappy.Columns
            ' Only these three columns are shown; "titulo" stays in the data, which is what the
            ' double-click handler reads.
            coluna.Visible = coluna.FieldName = "titulo" OrElse coluna.FieldName = "desconto" OrElse coluna.FieldName = "tipo_desconto"
        Next
    End Sub

    Public Sub Limpar()
        txtTitulo.Text = ""
        cboTipoDesconto.Text = "%"
        txtDesconto.Text = "0"
        For i As Integer = 0 To 6
            chkDias(i).Checked = False
            dtpInicio(i).Value = Date.Today
            ' The default window covers the whole day, from 00:00 to 23:59.
            dtpFinal(i).Value = Date.Today.AddHours(23).AddMinutes(59)
        Next
        chkBalcao.Checked = False
        chkMesa.Checked = False
        chkCartao.Checked = False
        chkDelivery.Checked = False
        txtTitulo.Focus()
    End Sub

    ''' <summary>Shows the rule of the given title; False when there is none.</summary>
    Public Function CarregaHappyHour(titulo As String) As Boolean
        ' On False the controls keep whatever they showed before.
        If Not happy.Consulta(titulo) Then Return False
        txtTitulo.Text = happy.Titulo
        cboTipoDesconto.Text = happy.Tipo_desconto
        txtDesconto.Text = happy.Desconto.ToString
        For i As Integer = 0 To 6
            chkDias(i).Checked = CallByName(happy, Dias(i), CallType.Get)
            ' Stored times are TimeSpan offsets, so they are added to today's date to give the
            ' picker a full Date; e.g. 18:30:00 becomes today at 18:30.
            dtpInicio(i).Value = Date.Today.Add(CType(CallByName(happy, Dias(i) & "_hora_inicio", CallType.Get), TimeSpan))
            dtpFinal(i).Value = Date.Today.Add(CType(CallByName(happy, Dias(i) & "_hora_final", CallType.Get), TimeSpan))
        Next
        chkBalcao.Checked = happy.Balcao
        chkMesa.Checked = happy.Mesa
        chkCartao.Checked = happy.Cartao
        chkDelivery.Checked = happy.Delivery
        Return True
    End Function

    Public Sub Gravar()
        Try
            If txtTitulo.Text.Trim = "" Then Throw New Exception("Necessário informar o título do grupo!")
            ' IsNumeric runs first so CDbl is never reached with non-numeric text; negative values
            ' are rejected.
            If Not IsNumeric(txtDesconto.Text) OrElse CDbl(txtDesconto.Text) < 0 Then Throw New Exception("Desconto inválido!")
            ' Only a percentage is capped at 100; any other discount type has no upper limit here.
            If cboTipoDesconto.Text = "%" AndAlso CDbl(txtDesconto.Text) > 100 Then Throw New Exception("Desconto inválido!")
            ' The title is saved without accents and trimmed, whereas Excluir passes only the
            ' trimmed text.
            happy.Titulo = utilitarios.RemoveAcentuacao(txtTitulo.Text).Trim
            happy.Tipo_desconto = cboTipoDesconto.Text
            happy.Desconto = CDbl(txtDesconto.Text)
            For i As Integer = 0 To 6
                CallByName(happy, Dias(i), CallType.Let, chkDias(i).Checked)
                ' Only TimeOfDay is kept; the date part of the picker is discarded.
                CallByName(happy, Dias(i) & "_hora_inicio", CallType.Let, dtpInicio(i).Value.TimeOfDay)
                CallByName(happy, Dias(i) & "_hora_final", CallType.Let, dtpFinal(i).Value.TimeOfDay)
            Next
            happy.Balcao = chkBalcao.Checked
            happy.Mesa = chkMesa.Checked
            happy.Cartao = chkCartao.Checked
            happy.Delivery = chkDelivery.Checked
            happy.Codigo_operador = codigoOperador
            happy.Nome_operador = nomeOperador
            ' If saving throws, the message is shown and the fields keep their values, because the
            ' reload and the clearing below are skipped.
            happy.Gravar()
            CarregaListagem()
            Limpar()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Gw")
        End Try
    End Sub

    Public Sub Excluir()
        Try
            If txtTitulo.Text.Trim = "" Then Throw New Exception("Necessário informar o título do grupo!")
            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox("Deseja excluir o happy hour " & txtTitulo.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            happy.Titulo = txtTitulo.Text.Trim
            happy.Codigo_operador = codigoOperador
            happy.Nome_operador = nomeOperador
            happy.Excluir(txtTitulo.Text.Trim)
            CarregaListagem()
            Limpar()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Gw")
        End Try
    End Sub

    Private Sub grdViewHappy_DoubleClick(sender As Object, e As EventArgs) Handles grdViewHappy.DoubleClick
        Dim dr As DataRow = grdViewHappy.GetFocusedDataRow()
        ' Nothing happens when no row is focused; the Boolean result of the load is ignored.
        If Not IsNothing(dr) Then CarregaHappyHour(dr("titulo").ToString)
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Limpar()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        Excluir()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Close()
    End Sub
End Class
