Namespace My.Resources

    ''' <summary>
    ''' The project's resources from Resources.resx, built as BasePlate.Resources.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' The interaction picture of the Help tab.
        ''' </summary>
        Friend ReadOnly Property andarkonesh() As Global.System.Drawing.Bitmap
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("BasePlate.Resources", GetType(Resources).Assembly)
                End If
                Return CType(resourceMan.GetObject("andarkonesh"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
