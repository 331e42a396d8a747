Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx. Pentagramma is a blank placeholder for the staff picture.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property Pentagramma() As Global.System.Drawing.Bitmap
            Get
                Dim manager As New Global.System.Resources.ResourceManager("AccordiEScale.Resources", GetType(Resources).Assembly)
                Return CType(manager.GetObject("Pentagramma"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
