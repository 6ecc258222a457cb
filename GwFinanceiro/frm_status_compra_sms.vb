' Stand-in for the vendor's SMS credit purchase screen: the purchase goes through the vendor's billing service, which is not rebuilt.
''' <summary>
''' Tells the operator that SMS credit is bought from the vendor.
''' </summary>
Public Class frm_status_compra_sms
    Inherits Form

    Public ReadOnly Property IdLoja As Long
    Public ReadOnly Property CodigoOperador As Long
    Public ReadOnly Property NomeOperador As String

    Public Sub New(idLoja As Long, codigoOperador As Long, nomeOperador As String)
        Me.IdLoja = idLoja
        Me.CodigoOperador = codigoOperador
        Me.NomeOperador = nomeOperador
        Text = "Compra de crédito SMS"
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(420, 130)
        Dim mensagem As New Label With {
            .Text = "A compra de crédito SMS não está disponível neste computador." & vbCrLf & "Entre em contato com o suporte.",
            .Location = New Point(16, 16), .Size = New Size(388, 50)}
        Dim fechar As New Button With {.Text = "Fechar", .DialogResult = DialogResult.OK, .Location = New Point(316, 86), .Size = New Size(88, 30)}
        Controls.Add(mensagem)
        Controls.Add(fechar)
        AcceptButton = fechar
    End Sub

End Class
