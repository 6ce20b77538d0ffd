Namespace My.Resources

    ''' <summary>
    ''' The add-in's resources; logo1.png is a blank placeholder for Menu1's missing art.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property logo1() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("Generador.logo1.png"))
            End Get
        End Property

    End Module

End Namespace
