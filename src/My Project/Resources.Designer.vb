Namespace My.Resources

    'Strongly-typed access to My Project\Resources.resx, in the form the resource designer writes.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Whack_a_mole.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property btnBlack() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnBlack", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mole() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mole", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property shottyfire1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("shottyfire1", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
