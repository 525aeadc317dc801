' Stand-in for DevExpress.XtraEditors (no registry here serves it): only the controls and members
' that src/ uses, each built on the Windows Forms control that does its work.
Namespace DevExpress.XtraEditors

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property AppearanceCaption As AppearanceObject

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            AppearanceCaption = New AppearanceObject(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Public ReadOnly Property Appearance As AppearanceObject

        Public Sub New()
            AutoSize = True
            Appearance = New AppearanceObject(Me)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property Appearance As AppearanceObject

        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As RepositoryItem
        ' When set, Enter moves the focus to the next control instead of typing into the box.
        Public Property EnterMoveNextControl As Boolean

        Public Sub New()
            Properties = New RepositoryItem(Me)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                Parent.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox

        Public ReadOnly Property Properties As RepositoryItemPictureEdit

        Public Sub New()
            Properties = New RepositoryItemPictureEdit(Me)
        End Sub

        ' Takes an image file's bytes, as a designer resource holds them, and shows the image.
        Public WriteOnly Property EditValue As Object
            Set(value As Object)
                ' Only a byte array is accepted here, so Nothing or an Image throws, whereas the
                ' DevExpress PictureEdit also takes an Image and is cleared by Nothing.
                Image = Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
            End Set
        End Property
    End Class

    ' One radio button per item, side by side.
    Public Class RadioGroup
        Inherits Panel

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
        ' The value of the item that is selected at start.
        Public Property EditValue As Object
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Properties = New RepositoryItemRadioGroup(Me)
        End Sub

        ''' <summary>
        ''' EditValue is never updated when the selection changes, unlike DevExpress, where
        ''' EditValue follows the value of the selected item.
        ''' </summary>
        Public Property SelectedIndex As Integer
            Get
                For Each button As RadioButton In Controls
                    If button.Checked Then Return Controls.IndexOf(button)
                Next
                Return -1
            End Get
            Set(value As Integer)
                ' A value of -1 throws here, whereas the DevExpress RadioGroup takes -1 to clear
                ' the selection.
                CType(Controls(value), RadioButton).Checked = True
            End Set
        End Property

        Friend Sub CreateButtons()
            Controls.Clear()
            For Each item In Properties.Items
                Dim button As New RadioButton With {.Text = item.Description, .Checked = SelectedIndex < 0 AndAlso Equals(item.Value, EditValue)}
                AddHandler button.CheckedChanged, AddressOf Button_CheckedChanged
                Controls.Add(button)
            Next
        End Sub

        Private Sub Button_CheckedChanged(sender As Object, e As EventArgs)
            If CType(sender, RadioButton).Checked Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            For i = 0 To Controls.Count - 1
                Controls(i).SetBounds(i * Width \ Controls.Count, 0, Width \ Controls.Count, Height)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository

    ' The settings behind an editor's Properties; they apply to the editor itself.
    Public Class RepositoryItem
        Implements ISupportInitialize

        Protected ReadOnly Owner As Control
        Public ReadOnly Property Appearance As AppearanceObject

        Public Sub New(owner As Control)
            Me.Owner = owner
            Appearance = New AppearanceObject(owner)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Public Sub New(owner As PictureEdit)
            MyBase.New(owner)
        End Sub

        Public WriteOnly Property SizeMode As PictureSizeMode
            Set(value As PictureSizeMode)
                CType(Owner, PictureBox).SizeMode = CType(value, PictureBoxSizeMode)
            End Set
        End Property

        Public WriteOnly Property BorderStyle As BorderStyles
            Set(value As BorderStyles)
                CType(Owner, PictureBox).BorderStyle = CType(value, System.Windows.Forms.BorderStyle)
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public ReadOnly Property Items As New List(Of RadioGroupItem)

        Public Sub New(owner As RadioGroup)
            MyBase.New(owner)
        End Sub

        Public Overrides Sub EndInit()
            ' Buttons are built only at EndInit, so items added later stay hidden until it runs
            ' again, unlike DevExpress, which redraws when Items change.
            CType(Owner, RadioGroup).CreateButtons()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Class RadioGroupItem
        Public ReadOnly Property Value As Object
        Public ReadOnly Property Description As String

        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

    Public Enum PictureSizeMode
        Clip = PictureBoxSizeMode.Normal
        Zoom = PictureBoxSizeMode.Zoom
    End Enum

    Public Enum BorderStyles
        NoBorder = BorderStyle.None
    End Enum
End Namespace
