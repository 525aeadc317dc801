' Stand-in for DevExpress.Utils and DevExpress.LookAndFeel (no registry here serves them): the appearance
' objects and enums that src/ sets, and a look-and-feel component that keeps its skin name and draws no skins.
Namespace DevExpress.Utils

    ' Font and ForeColor apply to the control that owns the appearance; the options are kept.
    Public Class AppearanceObject
        Private ReadOnly owner As Control
        Public ReadOnly Property Options As New AppearanceOptions()
        Public ReadOnly Property TextOptions As New TextOptions()

        Public Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Public WriteOnly Property Font As Font
            Set(value As Font)
                owner.Font = value
            End Set
        End Property

        Public WriteOnly Property ForeColor As Color
            Set(value As Color)
                owner.ForeColor = value
            End Set
        End Property
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel

    Public Class DefaultLookAndFeel
        Inherits Component

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class UserLookAndFeel
        Public Property SkinName As String
    End Class
End Namespace
