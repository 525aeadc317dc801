<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PackingCard_170x40
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Builds the same four labels as PackingCard in a smaller layout, with the page height cut to
    ''' the band's height of 157.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Report Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.LblCaption = New DevExpress.XtraReports.UI.XRLabel()
        Me.LblPackNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.LblMatNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.LblSTArea = New DevExpress.XtraReports.UI.XRLabel()
        Me.DataSet1 = New System.Data.DataSet()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LblCaption, Me.LblPackNo, Me.LblMatNo, Me.LblSTArea})
        Me.Detail.Height = 157
        '
        'LblCaption
        '
        Me.LblCaption.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaption.Location = New System.Drawing.Point(10, 5)
        Me.LblCaption.Size = New System.Drawing.Size(300, 20)
        Me.LblCaption.Text = "Packing Card"
        '
        'LblPackNo
        '
        Me.LblPackNo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PackNo")})
        Me.LblPackNo.Font = New System.Drawing.Font("Tahoma", 14!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPackNo.Location = New System.Drawing.Point(10, 30)
        Me.LblPackNo.Size = New System.Drawing.Size(400, 30)
        '
        'LblMatNo
        '
        Me.LblMatNo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "MatNo")})
        Me.LblMatNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMatNo.Location = New System.Drawing.Point(10, 70)
        Me.LblMatNo.Size = New System.Drawing.Size(300, 25)
        '
        'LblSTArea
        '
        Me.LblSTArea.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "STArea")})
        Me.LblSTArea.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTArea.Location = New System.Drawing.Point(10, 100)
        Me.LblSTArea.Size = New System.Drawing.Size(300, 25)
        '
        'PackingCard_170x40
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail})
        Me.DataSource = Me.DataSet1
        Me.DataMember = "Table"
        Me.PageHeight = 157
        Me.PageWidth = 669

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents LblCaption As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LblPackNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LblMatNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LblSTArea As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The data source: rows come from its table named "Table", which this new DataSet does not yet
    ''' hold.
    ''' </summary>
    Friend WithEvents DataSet1 As System.Data.DataSet
End Class
