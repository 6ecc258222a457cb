''' <summary>
''' Links prepaid NFC cards to a customer, and blocks or unblocks them.
''' </summary>
Public Class frm_vinculacao
    Inherits Form

    ''' <summary>Raised when the description box is clicked, so a touch screen can open its keyboard.</summary>
    Public Event gwTxtDescricao_ClickE(sender As GwFormControles.GwTextComLinha30)

    ''' <summary>
    ''' May be Nothing. CarregarCartoes then returns without loading, and btnVincular_Click reports
    ''' "Cliente não informado!". Linking reads both idloja and codigo_cliente from this object.
    ''' </summary>
    Private ReadOnly cliente As GwOffice.Models.gw_clientes
    Private ReadOnly codigoOperador As Long
    Private ReadOnly nomeOperador As String
    ''' <summary>
    ''' Each button goes through this one instance, which holds the card reader and the database
    ''' helper.
    ''' </summary>
    Private ReadOnly funcoes As New Funcoes

    Private ReadOnly grdCartoes As New DataGridView
    Private ReadOnly txtCartao As New TextBox
    ''' <summary>
    ''' WithEvents is only on the controls whose events are wired by Handles clauses; the grid and
    ''' the serial box need no handler.
    ''' </summary>
    Private WithEvents gwTxtDescricao As New GwFormControles.GwTextComLinha30
    Private WithEvents btnLerCartao As New Button
    Private WithEvents btnVincular As New Button
    Private WithEvents btnBloquear As New Button
    Private WithEvents btnFechar As New Button

    Public Sub New(cliente As GwOffice.Models.gw_clientes, codigoOperador As Long, nomeOperador As String)
        Me.cliente = cliente
        Me.codigoOperador = codigoOperador
        Me.nomeOperador = nomeOperador

        ' With no customer the title ends after the dash.
        Text = "Cartões pré-pagos - " & If(cliente?.nome_completo, "")
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(640, 420)

        grdCartoes.SetBounds(12, 12, 616, 250)
        grdCartoes.ReadOnly = True
        grdCartoes.AllowUserToAddRows = False
        grdCartoes.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grdCartoes.MultiSelect = False
        grdCartoes.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        Controls.Add(New Label With {.Text = "Cartão", .Location = New Point(12, 276), .AutoSize = True})
        txtCartao.SetBounds(12, 296, 220, 30)
        Controls.Add(New Label With {.Text = "Descrição", .Location = New Point(248, 276), .AutoSize = True})
        gwTxtDescricao.Location = New Point(248, 296)
        gwTxtDescricao.TamanhoMaximo = 100

        btnLerCartao.SetBounds(12, 350, 110, 40) : btnLerCartao.Text = "Ler cartão"
        btnVincular.SetBounds(130, 350, 110, 40) : btnVincular.Text = "Vincular"
        btnBloquear.SetBounds(248, 350, 150, 40) : btnBloquear.Text = "Bloquear/Desbloquear"
        btnFechar.SetBounds(518, 350, 110, 40) : btnFechar.Text = "Fechar"

        Controls.AddRange(New Control() {grdCartoes, txtCartao, gwTxtDescricao, btnLerCartao, btnVincular, btnBloquear, btnFechar})
        ' Loading waits for Shown, which fires once after the form first appears. A query error
        ' therefore shows as a message over the open form instead of failing the constructor.
        AddHandler Shown, Sub() CarregarCartoes()
    End Sub

    ''' <summary>The description typed for the card being linked.</summary>
    Public Property Descricao As String
        Get
            Return gwTxtDescricao.txt.Text
        End Get
        Set(value As String)
            gwTxtDescricao.txt.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Rebinds the grid to a fresh DataTable on each call, so after linking or blocking the rows
    ''' reflect the database and the selection moves back to the first row.
    ''' </summary>
    Private Sub CarregarCartoes()
        Try
            If cliente Is Nothing Then Return
            grdCartoes.DataSource = funcoes.ObterCartoesCliente(cliente.codigo_cliente)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub gwTxtDescricao_Click(sender As Object, e As EventArgs) Handles gwTxtDescricao.Click
        ' Passes the inner control itself, so a subscriber can show a keyboard bound to that box.
        RaiseEvent gwTxtDescricao_ClickE(gwTxtDescricao)
    End Sub

    Private Sub btnLerCartao_Click(sender As Object, e As EventArgs) Handles btnLerCartao.Click
        ' An empty serial leaves txtCartao unchanged, so a number typed by hand is kept.
        Dim serial As String = funcoes.GetNumberCard()
        If String.IsNullOrEmpty(serial) Then
            MessageBox.Show("Nenhum cartão foi lido. Aproxime o cartão do leitor ou digite o número.", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            txtCartao.Text = serial
        End If
    End Sub

    ''' <summary>
    ''' VincularCartao trims the serial and throws on a blank or already linked card. Its message is
    ''' shown below, and the boxes are cleared only after the insert succeeds.
    ''' </summary>
    Private Sub btnVincular_Click(sender As Object, e As EventArgs) Handles btnVincular.Click
        Try
            If cliente Is Nothing Then Throw New Exception("Cliente não informado!")
            funcoes.VincularCartao(cliente.idloja, cliente.codigo_cliente, txtCartao.Text, Descricao, codigoOperador, nomeOperador)
            txtCartao.Text = ""
            Descricao = ""
            CarregarCartoes()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnBloquear_Click(sender As Object, e As EventArgs) Handles btnBloquear.Click
        Try
            If grdCartoes.CurrentRow Is Nothing Then Throw New Exception("Selecione um cartão!")
            ' DataBoundItem is a DataRowView because the grid's source is the DataTable from
            ' ObterCartoesCliente.
            Dim linha = DirectCast(grdCartoes.CurrentRow.DataBoundItem, DataRowView).Row
            ' The button toggles the current state. Stored 0 means the card is free, so it is
            ' blocked; any other number unblocks it, for example 1 gives False with no reason
            ' prompt. A DBNull makes CInt throw, which ends in the error message.
            Dim bloquear As Boolean = CInt(linha("cartao_bloqueado")) = 0
            Dim motivo As String = ""
            ' A cancelled InputBox returns "", which BloquearCartao rejects with its reason
            ' message, so cancelling leaves the card unblocked.
            If bloquear Then motivo = InputBox("Motivo do bloqueio:", "GW")
            funcoes.BloquearCartao(CLng(linha("id")), bloquear, motivo, codigoOperador, nomeOperador)
            CarregarCartoes()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Close()
    End Sub

End Class
