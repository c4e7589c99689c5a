' Stand-in for AnimatorNS (the Animator control-animation component), which no package registry serves:
' only the members lorviNor calls or its main-form designer sets, written from them. Nothing is
' animated: BeginUpdate/EndUpdate hold the control's layout and then show its new state at once.

Namespace AnimatorNS

    Public Enum DecorationType
        None
    End Enum

    Public Enum AnimationType
        Transparent
    End Enum

    ''' <summary>The animation settings the designer fills in; kept, not played.</summary>
    Public Class Animation
        Public Property AnimateOnlyDifferences As Boolean
        Public Property BlindCoeff As PointF
        Public Property LeafCoeff As Single
        Public Property MaxTime As Single
        Public Property MinTime As Single
        Public Property MosaicCoeff As PointF
        Public Property MosaicShift As PointF
        Public Property MosaicSize As Integer
        Public Property Padding As Padding
        Public Property RotateCoeff As Single
        Public Property RotateLimit As Single
        Public Property ScaleCoeff As PointF
        Public Property SlideCoeff As PointF
        Public Property TimeCoeff As Single
        Public Property TransparencyCoeff As Single
    End Class

    Public Class Animator
        Inherits Component
        Public Property AnimationType As AnimationType
        Public Property Cursor As Cursor
        Public Property DefaultAnimation As Animation
        Public Property Interval As Integer
        Public Property MaxAnimationTime As Integer

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetDecoration(control As Control, decoration As DecorationType)
        End Sub

        Public Sub BeginUpdate(control As Control)
            control.SuspendLayout()
        End Sub

        Public Sub EndUpdate(control As Control)
            control.ResumeLayout(True)
            control.Refresh()
        End Sub
    End Class

End Namespace
