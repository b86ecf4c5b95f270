Namespace My.Resources
    ''' <summary>
    ''' The program's resources (My Project/Resources.resx): the licence status icons, the tooth code icons
    ''' and String1. The art is a blank placeholder.
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("OblaRa.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Lic_Open() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Lic_Open"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Lic_Closed() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Lic_Closed"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico102() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico102"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico103() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico103"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico104() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico104"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico105() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico105"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico106() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico106"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico107() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico107"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico108() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico108"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico109() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico109"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico110() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico110"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico111() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico111"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1")
            End Get
        End Property
    End Module
End Namespace
