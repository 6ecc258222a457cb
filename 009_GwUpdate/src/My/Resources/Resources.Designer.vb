' My.Resources of GwUpdate: the images that its forms show, missing from the project, as blank placeholders.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Friend ReadOnly Property icons8_delete_sign_filled_40px() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property

        Friend ReadOnly Property logo_garçom_01() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property

        Friend ReadOnly Property splashExe() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property

        Friend ReadOnly Property zipEdit() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property

    End Module

End Namespace
