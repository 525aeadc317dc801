<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.RdoBranch = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnPreviewPackNoMini2 = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPreviewPackNo2 = New DevExpress.XtraEditors.SimpleButton()
        Me.TbxPackSTArea = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnPreviewPackNoMini = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPreviewPackNo = New DevExpress.XtraEditors.SimpleButton()
        Me.TbxPackNoTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxPackNoFrom = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnPreviewMatNo2 = New DevExpress.XtraEditors.SimpleButton()
        Me.TbxMatSTArea = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnPreviewMatNo = New DevExpress.XtraEditors.SimpleButton()
        Me.TbxMatNoTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxMatNoFrom = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdoBranch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.TbxPackSTArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TbxPackNoTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPackNoFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.TbxMatSTArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.TbxMatNoTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMatNoFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.RdoBranch)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(729, 47)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(29, 5)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(52, 36)
        Me.PictureEdit1.TabIndex = 2
        '
        'RdoBranch
        '
        Me.RdoBranch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoBranch.Location = New System.Drawing.Point(346, 5)
        Me.RdoBranch.Name = "RdoBranch"
        Me.RdoBranch.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "สำโรง"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "นวนคร"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Branch"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Blanking"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Blanking2")})
        Me.RdoBranch.Size = New System.Drawing.Size(377, 37)
        Me.RdoBranch.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(87, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(212, 38)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Packing Card"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "The Asphalt World"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Options.UseTextOptions = True
        Me.XtraTabControl1.AppearancePage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Location = New System.Drawing.Point(3, 49)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(726, 319)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(717, 286)
        Me.XtraTabPage1.Text = "Packing Card"
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.BtnPreviewPackNoMini2)
        Me.GroupControl3.Controls.Add(Me.BtnPreviewPackNo2)
        Me.GroupControl3.Controls.Add(Me.TbxPackSTArea)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Location = New System.Drawing.Point(6, 99)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(705, 82)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "พิมพ์ใบ Packing Card ตาม ST-Area"
        '
        'BtnPreviewPackNoMini2
        '
        Me.BtnPreviewPackNoMini2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviewPackNoMini2.Appearance.Options.UseFont = True
        Me.BtnPreviewPackNoMini2.Location = New System.Drawing.Point(359, 23)
        Me.BtnPreviewPackNoMini2.Name = "BtnPreviewPackNoMini2"
        Me.BtnPreviewPackNoMini2.Size = New System.Drawing.Size(136, 49)
        Me.BtnPreviewPackNoMini2.TabIndex = 2
        Me.BtnPreviewPackNoMini2.Text = "Small Coil"
        '
        'BtnPreviewPackNo2
        '
        Me.BtnPreviewPackNo2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviewPackNo2.Appearance.Options.UseFont = True
        Me.BtnPreviewPackNo2.Location = New System.Drawing.Point(254, 23)
        Me.BtnPreviewPackNo2.Name = "BtnPreviewPackNo2"
        Me.BtnPreviewPackNo2.Size = New System.Drawing.Size(99, 49)
        Me.BtnPreviewPackNo2.TabIndex = 1
        Me.BtnPreviewPackNo2.Text = "Standard"
        '
        'TbxPackSTArea
        '
        Me.TbxPackSTArea.EnterMoveNextControl = True
        Me.TbxPackSTArea.Location = New System.Drawing.Point(135, 35)
        Me.TbxPackSTArea.Name = "TbxPackSTArea"
        Me.TbxPackSTArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxPackSTArea.Properties.Appearance.Options.UseFont = True
        Me.TbxPackSTArea.Size = New System.Drawing.Size(100, 22)
        Me.TbxPackSTArea.TabIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(82, 39)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(47, 16)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "ST Area"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.BtnPreviewPackNoMini)
        Me.GroupControl1.Controls.Add(Me.BtnPreviewPackNo)
        Me.GroupControl1.Controls.Add(Me.TbxPackNoTo)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.TbxPackNoFrom)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(705, 90)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "พิมพ์ใบ Packing Card ตามหมายเลข Pack No."
        '
        'BtnPreviewPackNoMini
        '
        Me.BtnPreviewPackNoMini.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviewPackNoMini.Appearance.Options.UseFont = True
        Me.BtnPreviewPackNoMini.Location = New System.Drawing.Point(359, 32)
        Me.BtnPreviewPackNoMini.Name = "BtnPreviewPackNoMini"
        Me.BtnPreviewPackNoMini.Size = New System.Drawing.Size(136, 49)
        Me.BtnPreviewPackNoMini.TabIndex = 4
        Me.BtnPreviewPackNoMini.Text = "Small Coil"
        '
        'BtnPreviewPackNo
        '
        Me.BtnPreviewPackNo.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviewPackNo.Appearance.Options.UseFont = True
        Me.BtnPreviewPackNo.Location = New System.Drawing.Point(254, 32)
        Me.BtnPreviewPackNo.Name = "BtnPreviewPackNo"
        Me.BtnPreviewPackNo.Size = New System.Drawing.Size(99, 49)
        Me.BtnPreviewPackNo.TabIndex = 3
        Me.BtnPreviewPackNo.Text = "Standard"
        '
        'TbxPackNoTo
        '
        Me.TbxPackNoTo.EnterMoveNextControl = True
        Me.TbxPackNoTo.Location = New System.Drawing.Point(135, 59)
        Me.TbxPackNoTo.Name = "TbxPackNoTo"
        Me.TbxPackNoTo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxPackNoTo.Properties.Appearance.Options.UseFont = True
        Me.TbxPackNoTo.Size = New System.Drawing.Size(100, 22)
        Me.TbxPackNoTo.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(62, 63)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "ถึง Pack No."
        '
        'TbxPackNoFrom
        '
        Me.TbxPackNoFrom.EnterMoveNextControl = True
        Me.TbxPackNoFrom.Location = New System.Drawing.Point(135, 33)
        Me.TbxPackNoFrom.Name = "TbxPackNoFrom"
        Me.TbxPackNoFrom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxPackNoFrom.Properties.Appearance.Options.UseFont = True
        Me.TbxPackNoFrom.Size = New System.Drawing.Size(100, 22)
        Me.TbxPackNoFrom.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(55, 37)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(74, 16)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "จาก Pack No."
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(717, 286)
        Me.XtraTabPage2.Text = "Mother Coil Card"
        '
        'GroupControl4
        '
        Me.GroupControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.Appearance.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.BtnPreviewMatNo2)
        Me.GroupControl4.Controls.Add(Me.TbxMatSTArea)
        Me.GroupControl4.Controls.Add(Me.LabelControl7)
        Me.GroupControl4.Location = New System.Drawing.Point(6, 99)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(705, 82)
        Me.GroupControl4.TabIndex = 1
        Me.GroupControl4.Text = "พิมพ์ใบ Mother Coil Card ตาม ST-Area"
        '
        'BtnPreviewMatNo2
        '
        Me.BtnPreviewMatNo2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviewMatNo2.Appearance.Options.UseFont = True
        Me.BtnPreviewMatNo2.Location = New System.Drawing.Point(254, 23)
        Me.BtnPreviewMatNo2.Name = "BtnPreviewMatNo2"
        Me.BtnPreviewMatNo2.Size = New System.Drawing.Size(99, 49)
        Me.BtnPreviewMatNo2.TabIndex = 1
        Me.BtnPreviewMatNo2.Text = "Preview"
        '
        'TbxMatSTArea
        '
        Me.TbxMatSTArea.EnterMoveNextControl = True
        Me.TbxMatSTArea.Location = New System.Drawing.Point(135, 35)
        Me.TbxMatSTArea.Name = "TbxMatSTArea"
        Me.TbxMatSTArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxMatSTArea.Properties.Appearance.Options.UseFont = True
        Me.TbxMatSTArea.Size = New System.Drawing.Size(100, 22)
        Me.TbxMatSTArea.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(82, 39)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(47, 16)
        Me.LabelControl7.TabIndex = 3
        Me.LabelControl7.Text = "ST Area"
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.BtnPreviewMatNo)
        Me.GroupControl2.Controls.Add(Me.TbxMatNoTo)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.TbxMatNoFrom)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Location = New System.Drawing.Point(6, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(705, 90)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "พิมพ์ใบ Mother Coil Card ตามหมายเลข M/C No. หรือ ST-Area"
        '
        'BtnPreviewMatNo
        '
        Me.BtnPreviewMatNo.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviewMatNo.Appearance.Options.UseFont = True
        Me.BtnPreviewMatNo.Location = New System.Drawing.Point(254, 32)
        Me.BtnPreviewMatNo.Name = "BtnPreviewMatNo"
        Me.BtnPreviewMatNo.Size = New System.Drawing.Size(99, 49)
        Me.BtnPreviewMatNo.TabIndex = 3
        Me.BtnPreviewMatNo.Text = "Preview"
        '
        'TbxMatNoTo
        '
        Me.TbxMatNoTo.EnterMoveNextControl = True
        Me.TbxMatNoTo.Location = New System.Drawing.Point(135, 59)
        Me.TbxMatNoTo.Name = "TbxMatNoTo"
        Me.TbxMatNoTo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxMatNoTo.Properties.Appearance.Options.UseFont = True
        Me.TbxMatNoTo.Size = New System.Drawing.Size(100, 22)
        Me.TbxMatNoTo.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(62, 63)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(64, 16)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "ถึง M/C No."
        '
        'TbxMatNoFrom
        '
        Me.TbxMatNoFrom.EnterMoveNextControl = True
        Me.TbxMatNoFrom.Location = New System.Drawing.Point(135, 33)
        Me.TbxMatNoFrom.Name = "TbxMatNoFrom"
        Me.TbxMatNoFrom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxMatNoFrom.Properties.Appearance.Options.UseFont = True
        Me.TbxMatNoFrom.Size = New System.Drawing.Size(100, 22)
        Me.TbxMatNoFrom.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(55, 37)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "จาก M/C No."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 373)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.MinimumSize = New System.Drawing.Size(730, 400)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALVETIA Packing Card"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdoBranch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.TbxPackSTArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TbxPackNoTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPackNoFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.TbxMatSTArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.TbxMatNoTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMatNoFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RdoBranch As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TbxPackNoFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPackNoTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnPreviewPackNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnPreviewMatNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxMatNoTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMatNoFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TbxPackSTArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMatSTArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnPreviewPackNo2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnPreviewMatNo2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPreviewPackNoMini2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPreviewPackNoMini As DevExpress.XtraEditors.SimpleButton

End Class
