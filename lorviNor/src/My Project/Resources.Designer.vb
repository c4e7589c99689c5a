' Stand-in for the My.Resources module Visual Studio generates from My Project/Resources.resx (the original art is not
' available): the two images lorviNor reads, as blank placeholders.
Namespace My.Resources
    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.Runtime.CompilerServices.CompilerGenerated(), Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("lorviNor.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property dradaRio() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dradaRio"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dradaRio16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dradaRio16"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
