Partial Public Class GwTextComLinha30

    ''' <summary>The horizontal alignment of the text in the editor.</summary>
    Public Property HAlignment As DevExpress.Utils.HorzAlignment
        Get
            Return txt.Properties.Appearance.TextOptions.HAlignment
        End Get
        Set(value As DevExpress.Utils.HorzAlignment)
            txt.Properties.Appearance.TextOptions.HAlignment = value
        End Set
    End Property

    ''' <summary>
    ''' Gives the editor the settings of a repository item (appearance, mask, length), keeping its
    ''' borderless look. The length set in TamanhoMaximo still applies at Load.
    ''' </summary>
    Public Sub SetPropertiesTextEdit(propriedades As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
        If propriedades Is Nothing Then Return
        Dim borda = txt.Properties.BorderStyle
        Dim alturaAutomatica = txt.Properties.AutoHeight
        txt.Properties.Assign(propriedades)
        ' The frame of this control is its background image, so the editor stays borderless.
        txt.Properties.BorderStyle = borda
        txt.Properties.AutoHeight = alturaAutomatica
    End Sub

    ''' <summary>Puts the focus in the editor.</summary>
    Public Sub SetFocus()
        txt.Focus()
    End Sub

End Class
