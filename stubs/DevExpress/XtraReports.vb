' Stand-in for DevExpress.XtraReports (a renderer, not rebuilt here): a plain report of one detail band
' of labels. ShowPreview opens a window with one card per row of the report's data; no printing or export.
Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Inherits Component

        Public ReadOnly Property Bands As New List(Of Band)
        ' A DataTable, or a DataSet whose table DataMember names.
        Public Property DataSource As Object
        Public Property DataMember As String
        ' In hundredths of an inch, as are the places and sizes of the labels.
        Public Property PageWidth As Integer = 850
        Public Property PageHeight As Integer = 1100

        Public Sub ShowPreview()
            Dim table = TryCast(DataSource, DataTable)
            If table Is Nothing Then table = CType(DataSource, DataSet).Tables(DataMember)
            Dim cards As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            If table IsNot Nothing Then
                For Each row As DataRow In table.Rows
                    For Each band In Bands
                        Dim card As New Panel With {.Size = New Size(PageWidth, band.Height), .BorderStyle = BorderStyle.FixedSingle, .BackColor = Color.White}
                        For Each field In band.Controls
                            Dim text = field.Text
                            For Each binding In field.DataBindings
                                text = row(binding.DataMember).ToString()
                            Next
                            card.Controls.Add(New Label With {.Bounds = New Rectangle(field.Location, field.Size), .Font = field.Font, .Text = text})
                        Next
                        cards.Controls.Add(card)
                    Next
                Next
            End If
            Dim preview As New Form With {.Text = "Preview", .Size = New Size(PageWidth + 60, 600)}
            preview.Controls.Add(cards)
            preview.Show()
        End Sub
    End Class

    Public Class Band
        Inherits Component

        Public Property Height As Integer
        Public ReadOnly Property Controls As New List(Of XRControl)
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class XRControl
        Inherits Component

        Public Property Location As Point
        Public Property Size As Size
        Public Property Font As Font
        Public Property Text As String
        Public ReadOnly Property DataBindings As New List(Of XRBinding)
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    ' Binds a label's property to a column of the report's data.
    Public Class XRBinding
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
        End Sub
    End Class
End Namespace
