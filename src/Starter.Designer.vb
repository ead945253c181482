<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Starter
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Starter))
        Me.lblChyba = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblSekunda = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblNázev = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.lbDelay = New System.Windows.Forms.ListBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.myGoldKontextMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu
        Me.KryptonContextMenuHeading2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
        Me.KryptonContextMenuItems4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.cmiSpustitHlavníProgram = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmiPřerušitSpouštění = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.cmiUzavřítStarter = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.panMoveBig = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.KryptonHeader14 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.ButtonSpecAny2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.lblCesta = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonBorderEdge3 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.gbPříštíPlus7 = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbPříštíPlus6 = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbPříštíPlus5 = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbPříštíPlus4 = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbPříštíPlus3 = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbPříštíPlus2 = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbPříštíPlus1 = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbPříštíPlus = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbPříští = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.gbSpouší = New DevExpress.XtraEditors.Controls.ImageSlider
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonBorderEdge2 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        CType(Me.panMoveBig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panMoveBig.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panMoveBig.Panel.SuspendLayout()
        Me.panMoveBig.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblChyba
        '
        Me.lblChyba.AutoSize = False
        Me.lblChyba.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.lblChyba.Location = New System.Drawing.Point(28, 209)
        Me.lblChyba.Name = "lblChyba"
        Me.lblChyba.Size = New System.Drawing.Size(306, 20)
        Me.lblChyba.TabIndex = 7
        Me.lblChyba.Values.Text = "Žádné upozornění"
        '
        'lblSekunda
        '
        Me.lblSekunda.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.lblSekunda.Location = New System.Drawing.Point(304, 32)
        Me.lblSekunda.Name = "lblSekunda"
        Me.lblSekunda.Size = New System.Drawing.Size(23, 20)
        Me.lblSekunda.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSekunda.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSekunda.TabIndex = 3
        Me.lblSekunda.Values.Text = "-3"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(384, 313)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(89, 20)
        Me.KryptonLabel1.TabIndex = 4
        Me.KryptonLabel1.Values.Text = "KryptonLabel1"
        Me.KryptonLabel1.Visible = False
        '
        'lblNázev
        '
        Me.lblNázev.AutoSize = False
        Me.lblNázev.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.lblNázev.Location = New System.Drawing.Point(82, 59)
        Me.lblNázev.Name = "lblNázev"
        Me.lblNázev.Size = New System.Drawing.Size(252, 29)
        Me.lblNázev.TabIndex = 6
        Me.lblNázev.Values.Text = "Název položky"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(146, 248)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(169, 108)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 2
        Me.ListBox1.Visible = False
        '
        'lbDelay
        '
        Me.lbDelay.FormattingEnabled = True
        Me.lbDelay.Location = New System.Drawing.Point(32, 248)
        Me.lbDelay.Name = "lbDelay"
        Me.lbDelay.Size = New System.Drawing.Size(108, 108)
        Me.lbDelay.Sorted = True
        Me.lbDelay.TabIndex = 1
        Me.lbDelay.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'myGoldKontextMenu
        '
        Me.myGoldKontextMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading2, Me.KryptonContextMenuItems4})
        '
        'KryptonContextMenuHeading2
        '
        Me.KryptonContextMenuHeading2.ExtraText = ""
        Me.KryptonContextMenuHeading2.Text = "Možnosti"
        '
        'KryptonContextMenuItems4
        '
        Me.KryptonContextMenuItems4.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiSpustitHlavníProgram, Me.cmiPřerušitSpouštění, Me.cmiUzavřítStarter})
        '
        'cmiSpustitHlavníProgram
        '
        Me.cmiSpustitHlavníProgram.Text = "Spustit hlavní program"
        '
        'cmiPřerušitSpouštění
        '
        Me.cmiPřerušitSpouštění.Text = "Přerušit spouštění"
        '
        'cmiUzavřítStarter
        '
        Me.cmiUzavřítStarter.Text = "Uzavřít Starter"
        '
        'panMoveBig
        '
        Me.panMoveBig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panMoveBig.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.CheckButtonBreadCrumb
        Me.panMoveBig.Location = New System.Drawing.Point(0, 0)
        Me.panMoveBig.Name = "panMoveBig"
        '
        'panMoveBig.Panel
        '
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonHeader14)
        Me.panMoveBig.Panel.Controls.Add(Me.lblCesta)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonLabel2)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonBorderEdge3)
        Me.panMoveBig.Panel.Controls.Add(Me.lblChyba)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonLabel7)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříštíPlus7)
        Me.panMoveBig.Panel.Controls.Add(Me.lblSekunda)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříštíPlus6)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříštíPlus5)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříštíPlus4)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříštíPlus3)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříštíPlus2)
        Me.panMoveBig.Panel.Controls.Add(Me.lbDelay)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříštíPlus1)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonLabel1)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříštíPlus)
        Me.panMoveBig.Panel.Controls.Add(Me.gbPříští)
        Me.panMoveBig.Panel.Controls.Add(Me.gbSpouší)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonDropButton1)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonLabel5)
        Me.panMoveBig.Panel.Controls.Add(Me.lblNázev)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonBorderEdge1)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonLabel6)
        Me.panMoveBig.Panel.Controls.Add(Me.KryptonBorderEdge2)
        Me.panMoveBig.Panel.Controls.Add(Me.ListBox1)
        Me.panMoveBig.Size = New System.Drawing.Size(346, 237)
        Me.panMoveBig.StateCommon.Back.Color1 = System.Drawing.Color.White
        Me.panMoveBig.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.panMoveBig.StateCommon.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.panMoveBig.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.panMoveBig.StateCommon.Border.Width = 2
        Me.panMoveBig.TabIndex = 30
        '
        'KryptonHeader14
        '
        Me.KryptonHeader14.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1, Me.ButtonSpecAny2})
        Me.KryptonHeader14.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader14.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader14.Name = "KryptonHeader14"
        Me.KryptonHeader14.Size = New System.Drawing.Size(342, 30)
        Me.KryptonHeader14.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.KryptonHeader14.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.KryptonHeader14.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.KryptonHeader14.TabIndex = 87
        Me.KryptonHeader14.Values.Description = ""
        Me.KryptonHeader14.Values.Heading = "Gold! StartupControl"
        Me.KryptonHeader14.Values.Image = CType(resources.GetObject("KryptonHeader14.Values.Image"), System.Drawing.Image)
        '
        'ButtonSpecAny1
        '
        Me.ButtonSpecAny1.Image = CType(resources.GetObject("ButtonSpecAny1.Image"), System.Drawing.Image)
        Me.ButtonSpecAny1.KryptonContextMenu = Me.myGoldKontextMenu
        Me.ButtonSpecAny1.UniqueName = "912AEABDCBAE4605BEB953109DF09C33"
        '
        'ButtonSpecAny2
        '
        Me.ButtonSpecAny2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.Close
        Me.ButtonSpecAny2.UniqueName = "5C7D1E0A3B2F4E8C9A6D0B1C2E3F4A5B"
        '
        'lblCesta
        '
        Me.lblCesta.AutoSize = False
        Me.lblCesta.Location = New System.Drawing.Point(82, 90)
        Me.lblCesta.Name = "lblCesta"
        Me.lblCesta.Size = New System.Drawing.Size(252, 20)
        Me.lblCesta.StateCommon.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.EllipsisPath
        Me.lblCesta.TabIndex = 83
        Me.lblCesta.Values.Text = """.../..."""
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel2.Location = New System.Drawing.Point(4, 183)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(46, 20)
        Me.KryptonLabel2.TabIndex = 79
        Me.KryptonLabel2.Values.Text = "Zpáva"
        '
        'KryptonBorderEdge3
        '
        Me.KryptonBorderEdge3.AutoSize = False
        Me.KryptonBorderEdge3.Location = New System.Drawing.Point(-10, 203)
        Me.KryptonBorderEdge3.Name = "KryptonBorderEdge3"
        Me.KryptonBorderEdge3.Size = New System.Drawing.Size(400, 1)
        Me.KryptonBorderEdge3.Text = "KryptonBorderEdge3"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(279, 32)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(30, 20)
        Me.KryptonLabel7.TabIndex = 75
        Me.KryptonLabel7.Values.Text = "Čas"
        '
        'gbPříštíPlus7
        '
        Me.gbPříštíPlus7.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříštíPlus7.Enabled = False
        Me.gbPříštíPlus7.Images.Add(CType(resources.GetObject("gbPříštíPlus7.Images"), System.Drawing.Image))
        Me.gbPříštíPlus7.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříštíPlus7.Location = New System.Drawing.Point(300, 143)
        Me.gbPříštíPlus7.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříštíPlus7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříštíPlus7.Name = "gbPříštíPlus7"
        Me.gbPříštíPlus7.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříštíPlus7.Size = New System.Drawing.Size(34, 34)
        Me.gbPříštíPlus7.TabIndex = 74
        Me.gbPříštíPlus7.Text = "ImageSlider1"
        '
        'gbPříštíPlus6
        '
        Me.gbPříštíPlus6.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříštíPlus6.Enabled = False
        Me.gbPříštíPlus6.Images.Add(CType(resources.GetObject("gbPříštíPlus6.Images"), System.Drawing.Image))
        Me.gbPříštíPlus6.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříštíPlus6.Location = New System.Drawing.Point(266, 143)
        Me.gbPříštíPlus6.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříštíPlus6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříštíPlus6.Name = "gbPříštíPlus6"
        Me.gbPříštíPlus6.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříštíPlus6.Size = New System.Drawing.Size(34, 34)
        Me.gbPříštíPlus6.TabIndex = 73
        Me.gbPříštíPlus6.Text = "ImageSlider1"
        '
        'gbPříštíPlus5
        '
        Me.gbPříštíPlus5.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříštíPlus5.Enabled = False
        Me.gbPříštíPlus5.Images.Add(CType(resources.GetObject("gbPříštíPlus5.Images"), System.Drawing.Image))
        Me.gbPříštíPlus5.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříštíPlus5.Location = New System.Drawing.Point(232, 143)
        Me.gbPříštíPlus5.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříštíPlus5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříštíPlus5.Name = "gbPříštíPlus5"
        Me.gbPříštíPlus5.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříštíPlus5.Size = New System.Drawing.Size(34, 34)
        Me.gbPříštíPlus5.TabIndex = 72
        Me.gbPříštíPlus5.Text = "ImageSlider1"
        '
        'gbPříštíPlus4
        '
        Me.gbPříštíPlus4.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříštíPlus4.Enabled = False
        Me.gbPříštíPlus4.Images.Add(CType(resources.GetObject("gbPříštíPlus4.Images"), System.Drawing.Image))
        Me.gbPříštíPlus4.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříštíPlus4.Location = New System.Drawing.Point(198, 143)
        Me.gbPříštíPlus4.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříštíPlus4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříštíPlus4.Name = "gbPříštíPlus4"
        Me.gbPříštíPlus4.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříštíPlus4.Size = New System.Drawing.Size(34, 34)
        Me.gbPříštíPlus4.TabIndex = 71
        Me.gbPříštíPlus4.Text = "ImageSlider1"
        '
        'gbPříštíPlus3
        '
        Me.gbPříštíPlus3.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříštíPlus3.Enabled = False
        Me.gbPříštíPlus3.Images.Add(CType(resources.GetObject("gbPříštíPlus3.Images"), System.Drawing.Image))
        Me.gbPříštíPlus3.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříštíPlus3.Location = New System.Drawing.Point(164, 143)
        Me.gbPříštíPlus3.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříštíPlus3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříštíPlus3.Name = "gbPříštíPlus3"
        Me.gbPříštíPlus3.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříštíPlus3.Size = New System.Drawing.Size(34, 34)
        Me.gbPříštíPlus3.TabIndex = 70
        Me.gbPříštíPlus3.Text = "ImageSlider1"
        '
        'gbPříštíPlus2
        '
        Me.gbPříštíPlus2.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříštíPlus2.Enabled = False
        Me.gbPříštíPlus2.Images.Add(CType(resources.GetObject("gbPříštíPlus2.Images"), System.Drawing.Image))
        Me.gbPříštíPlus2.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříštíPlus2.Location = New System.Drawing.Point(130, 143)
        Me.gbPříštíPlus2.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříštíPlus2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříštíPlus2.Name = "gbPříštíPlus2"
        Me.gbPříštíPlus2.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříštíPlus2.Size = New System.Drawing.Size(34, 34)
        Me.gbPříštíPlus2.TabIndex = 69
        Me.gbPříštíPlus2.Text = "ImageSlider1"
        '
        'gbPříštíPlus1
        '
        Me.gbPříštíPlus1.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříštíPlus1.Enabled = False
        Me.gbPříštíPlus1.Images.Add(CType(resources.GetObject("gbPříštíPlus1.Images"), System.Drawing.Image))
        Me.gbPříštíPlus1.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříštíPlus1.Location = New System.Drawing.Point(96, 143)
        Me.gbPříštíPlus1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříštíPlus1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříštíPlus1.Name = "gbPříštíPlus1"
        Me.gbPříštíPlus1.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříštíPlus1.Size = New System.Drawing.Size(34, 34)
        Me.gbPříštíPlus1.TabIndex = 68
        Me.gbPříštíPlus1.Text = "ImageSlider1"
        '
        'gbPříštíPlus
        '
        Me.gbPříštíPlus.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříštíPlus.Enabled = False
        Me.gbPříštíPlus.Images.Add(CType(resources.GetObject("gbPříštíPlus.Images"), System.Drawing.Image))
        Me.gbPříštíPlus.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříštíPlus.Location = New System.Drawing.Point(62, 143)
        Me.gbPříštíPlus.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříštíPlus.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříštíPlus.Name = "gbPříštíPlus"
        Me.gbPříštíPlus.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříštíPlus.Size = New System.Drawing.Size(34, 34)
        Me.gbPříštíPlus.TabIndex = 67
        Me.gbPříštíPlus.Text = "ImageSlider1"
        '
        'gbPříští
        '
        Me.gbPříští.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbPříští.Enabled = False
        Me.gbPříští.Images.Add(CType(resources.GetObject("gbPříští.Images"), System.Drawing.Image))
        Me.gbPříští.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbPříští.Location = New System.Drawing.Point(28, 143)
        Me.gbPříští.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbPříští.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbPříští.Name = "gbPříští"
        Me.gbPříští.ScrollButtonFadeAnimationTime = 500000
        Me.gbPříští.Size = New System.Drawing.Size(34, 34)
        Me.gbPříští.TabIndex = 66
        Me.gbPříští.Text = "ImageSlider1"
        '
        'gbSpouší
        '
        Me.gbSpouší.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.gbSpouší.Enabled = False
        Me.gbSpouší.Images.Add(CType(resources.GetObject("gbSpouší.Images"), System.Drawing.Image))
        Me.gbSpouší.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.gbSpouší.Location = New System.Drawing.Point(28, 58)
        Me.gbSpouší.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gbSpouší.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbSpouší.Name = "gbSpouší"
        Me.gbSpouší.ScrollButtonFadeAnimationTime = 500000
        Me.gbSpouší.Size = New System.Drawing.Size(52, 52)
        Me.gbSpouší.TabIndex = 65
        Me.gbSpouší.Text = "ImageSlider1"
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonDropButton1.KryptonContextMenu = Me.myGoldKontextMenu
        Me.KryptonDropButton1.Location = New System.Drawing.Point(302, 4)
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.Size = New System.Drawing.Size(39, 28)
        Me.KryptonDropButton1.Splitter = False
        Me.KryptonDropButton1.TabIndex = 59
        Me.KryptonDropButton1.Values.Image = CType(resources.GetObject("KryptonDropButton1.Values.Image"), System.Drawing.Image)
        Me.KryptonDropButton1.Values.Text = ""
        Me.KryptonDropButton1.Visible = False
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel5.Location = New System.Drawing.Point(4, 117)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(123, 20)
        Me.KryptonLabel5.TabIndex = 36
        Me.KryptonLabel5.Values.Text = "Následující položky"
        '
        'KryptonBorderEdge1
        '
        Me.KryptonBorderEdge1.AutoSize = False
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(-10, 137)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(400, 1)
        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel6.Location = New System.Drawing.Point(2, 32)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(128, 20)
        Me.KryptonLabel6.TabIndex = 37
        Me.KryptonLabel6.Values.Text = "Naposledy spuštěno"
        '
        'KryptonBorderEdge2
        '
        Me.KryptonBorderEdge2.AutoSize = False
        Me.KryptonBorderEdge2.Location = New System.Drawing.Point(-5, 52)
        Me.KryptonBorderEdge2.Name = "KryptonBorderEdge2"
        Me.KryptonBorderEdge2.Size = New System.Drawing.Size(400, 1)
        Me.KryptonBorderEdge2.Text = "KryptonBorderEdge2"
        '
        'Starter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 237)
        Me.Controls.Add(Me.panMoveBig)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Starter"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.StateCommon.Border.Rounding = 0
        Me.StateCommon.Header.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.StateCommon.Header.Border.Rounding = 0
        Me.Text = "Gold! StartupControl 4 Starter"
        Me.TopMost = True
        CType(Me.panMoveBig.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panMoveBig.Panel.ResumeLayout(False)
        Me.panMoveBig.Panel.PerformLayout()
        CType(Me.panMoveBig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panMoveBig.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbDelay As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblSekunda As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblNázev As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblChyba As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents myGoldKontextMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuHeading2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmiSpustitHlavníProgram As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPřerušitSpouštění As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiUzavřítStarter As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents panMoveBig As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonDropButton1 As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge1 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge2 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents gbSpouší As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříštíPlus5 As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříštíPlus4 As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříštíPlus3 As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříštíPlus2 As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříštíPlus1 As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříštíPlus As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříští As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříštíPlus7 As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents gbPříštíPlus6 As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge3 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents lblCesta As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonHeader14 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents ButtonSpecAny1 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents ButtonSpecAny2 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny

End Class
