' Stand-in for DevExpress.XtraTab (no registry here serves it): a Windows Forms tab control and its pages.
Namespace DevExpress.XtraTab

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public ReadOnly Property AppearancePage As PageAppearance
        ' Kept only: the tabs keep the Windows Forms sizes.
        Public Property HeaderAutoFill As DefaultBoolean

        Public Sub New()
            AppearancePage = New PageAppearance(Me)
        End Sub

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return CType(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class PageAppearance
        Public ReadOnly Property Header As AppearanceObject

        Public Sub New(owner As XtraTabControl)
            Header = New AppearanceObject(owner)
        End Sub
    End Class
End Namespace
