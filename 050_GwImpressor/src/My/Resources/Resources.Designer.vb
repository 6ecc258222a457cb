' My.Resources of GwImpressor: the three status icons of the service (blue: printing, green: waiting, red: error), missing from the project, as blank placeholders (a 16x16 icon in one flat colour each).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private Function IconeLiso(cor As System.Drawing.Color) As System.Drawing.Icon
            Using imagem As New System.Drawing.Bitmap(16, 16)
                Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(imagem)
                    g.Clear(cor)
                End Using
                Return System.Drawing.Icon.FromHandle(imagem.GetHicon())
            End Using
        End Function

        Friend ReadOnly Property gw_impressor_azul() As System.Drawing.Icon
            Get
                Return IconeLiso(System.Drawing.Color.RoyalBlue)
            End Get
        End Property

        Friend ReadOnly Property gw_impressor_verde() As System.Drawing.Icon
            Get
                Return IconeLiso(System.Drawing.Color.SeaGreen)
            End Get
        End Property

        Friend ReadOnly Property gw_impressor_vermelho() As System.Drawing.Icon
            Get
                Return IconeLiso(System.Drawing.Color.Firebrick)
            End Get
        End Property

    End Module

End Namespace
