Namespace My.Resources

    ' The program's own images (blank placeholders), read from Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("JK_Towary_Inf_Dodatkowe.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property PUSTE_ICO_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PUSTE_ICO_16x16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ZAPISZ_OK_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZAPISZ_OK_16x16"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
