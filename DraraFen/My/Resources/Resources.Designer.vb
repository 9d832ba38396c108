Namespace My.Resources

    ''' <summary>
    ''' The program's own resources (DraraFen.Resources, from Resources.resx).
    ''' </summary>
    Friend Module Resources

        Private m_resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If m_resourceMan Is Nothing Then
                    m_resourceMan = New Global.System.Resources.ResourceManager("DraraFen.Resources", GetType(Resources).Assembly)
                End If
                Return m_resourceMan
            End Get
        End Property

        Friend ReadOnly Property lgrey016() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lgrey016"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
