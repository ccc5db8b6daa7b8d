' Stand-in for the AnimatorNS animation library, which no package registry serves. It holds only the
' members that CD.DVD Viewer calls and renders no effect: Show and Hide set the control's
' visibility at once, whatever the animation, and then raise AnimationCompleted.
Imports System.ComponentModel

Public Enum AnimationType
    VertSlide
End Enum

Public Enum DecorationType
    None
    BottomMirror
    Custom
End Enum

Public Enum AnimateMode
    Show
    Hide
End Enum

Public Class AnimationCompletedEventArg
    Inherits EventArgs
    Public Property Control As Control
    Public Property Mode As AnimateMode
End Class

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

    ''' <summary>
    ''' Combines another effect with this one by adding its coefficients.
    ''' </summary>
    Public Sub Add(ByVal a As Animation)
        BlindCoeff = Sum(BlindCoeff, a.BlindCoeff)
        MosaicCoeff = Sum(MosaicCoeff, a.MosaicCoeff)
        ScaleCoeff = Sum(ScaleCoeff, a.ScaleCoeff)
        SlideCoeff = Sum(SlideCoeff, a.SlideCoeff)
        LeafCoeff += a.LeafCoeff
        RotateCoeff += a.RotateCoeff
        TransparencyCoeff += a.TransparencyCoeff
    End Sub

    Private Shared Function Sum(ByVal p As PointF, ByVal q As PointF) As PointF
        Return New PointF(p.X + q.X, p.Y + q.Y)
    End Function

    Public Shared ReadOnly Property VertSlide As Animation
        Get
            Return New Animation With {.SlideCoeff = New PointF(0, 1)}
        End Get
    End Property

    Public Shared ReadOnly Property Transparent As Animation
        Get
            Return New Animation With {.TransparencyCoeff = 1}
        End Get
    End Property

    Public Shared ReadOnly Property Scale As Animation
        Get
            Return New Animation With {.ScaleCoeff = New PointF(1, 1)}
        End Get
    End Property

    Public Shared ReadOnly Property VertBlind As Animation
        Get
            Return New Animation With {.BlindCoeff = New PointF(0, 1)}
        End Get
    End Property

    Public Shared ReadOnly Property ScaleAndHorizSlide As Animation
        Get
            Return New Animation With {.ScaleCoeff = New PointF(1, 1), .SlideCoeff = New PointF(1, 0)}
        End Get
    End Property
End Class

Public Class Animator
    Inherits Component

    Public Event AnimationCompleted As EventHandler(Of AnimationCompletedEventArg)

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Property AnimationType As AnimationType
    Public Property Cursor As Cursor
    Public Property DefaultAnimation As New Animation
    ''' <summary>
    ''' Only held: the stand-in checks no licence and makes no key.
    ''' </summary>
    Public Property License As String

    ''' <summary>
    ''' Decorations belong to the effects, which the stand-in does not draw.
    ''' </summary>
    Public Sub SetDecoration(ByVal control As Control, ByVal decoration As DecorationType)
    End Sub

    Public Sub Show(ByVal control As Control, Optional ByVal parallel As Boolean = False, Optional ByVal animation As Animation = Nothing)
        Animate(control, AnimateMode.Show)
    End Sub

    Public Sub Hide(ByVal control As Control, Optional ByVal parallel As Boolean = False, Optional ByVal animation As Animation = Nothing)
        Animate(control, AnimateMode.Hide)
    End Sub

    Private Sub Animate(ByVal control As Control, ByVal mode As AnimateMode)
        control.Visible = (mode = AnimateMode.Show)
        RaiseEvent AnimationCompleted(Me, New AnimationCompletedEventArg With {.Control = control, .Mode = mode})
    End Sub

    ''' <summary>
    ''' Every animation completes inside Show or Hide, so none is pending when this is called.
    ''' </summary>
    Public Sub WaitAllAnimations()
    End Sub
End Class
