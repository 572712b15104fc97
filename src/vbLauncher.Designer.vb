Partial Class vbLauncher
    Inherits Telerik.WinControls.UI.RadForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ColorPack1 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack2 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack3 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient1 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient2 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(vbLauncher))
        Dim ColorPack4 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack5 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack6 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient3 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient4 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack7 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack8 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack9 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient5 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient6 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack10 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack11 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack12 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient7 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient8 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack13 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack14 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack15 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient9 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient10 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack16 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack17 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack18 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient11 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient12 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack19 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack20 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack21 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient13 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient14 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack22 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack23 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack24 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient15 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient16 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack25 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack26 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack27 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient17 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient18 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack28 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack29 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack30 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient19 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient20 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack31 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack32 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack33 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient21 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient22 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack34 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack35 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack36 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient23 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient24 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack37 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack38 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack39 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient25 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient26 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Me.timerFADE = New System.Windows.Forms.Timer(Me.components)
        Me.timerSERVICE = New System.Windows.Forms.Timer(Me.components)
        Me.TelerikMetroBlueTheme = New Telerik.WinControls.Themes.TelerikMetroBlueTheme()
        Me.RadTileElement1 = New Telerik.WinControls.UI.RadTileElement()
        Me.commPORT = New System.IO.Ports.SerialPort(Me.components)
        Me.timer50MS = New System.Windows.Forms.Timer(Me.components)
        Me.RadTileElement3 = New Telerik.WinControls.UI.RadTileElement()
        Me.radAlert = New Telerik.WinControls.UI.RadDesktopAlert(Me.components)
        Me.RadThemeManager1 = New Telerik.WinControls.RadThemeManager()
        Me.toolTip_FIX = New System.Windows.Forms.ToolTip(Me.components)
        Me.radPanorama = New Telerik.WinControls.UI.RadPanorama()
        Me.lblVersione = New System.Windows.Forms.Label()
        Me.panelLINK_DEL = New System.Windows.Forms.Panel()
        Me.layoutLINKS = New System.Windows.Forms.TableLayoutPanel()
        Me.panelLINK_DMX = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.pictLink_2 = New System.Windows.Forms.PictureBox()
        Me.pictLink_3 = New System.Windows.Forms.PictureBox()
        Me.pictLink_1 = New System.Windows.Forms.PictureBox()
        Me.panelMAP = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.panelFIX = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.listModality = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFIX_ID = New System.Windows.Forms.Label()
        Me.lblFIX_Channel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblFIX_Version = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnLINK_Web = New Telerik.WinControls.UI.RadButton()
        Me.btnLINK_Man = New Telerik.WinControls.UI.RadButton()
        Me.lblFIX_Brand = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblFIX_PID = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblFIX_Name = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSCAN = New Telerik.WinControls.UI.RadButton()
        Me.cmbFIX_List = New System.Windows.Forms.ComboBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.panelRemoter = New System.Windows.Forms.Panel()
        Me.panel_Display_SEG = New System.Windows.Forms.Panel()
        Me.panelDisplay_Char4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.panelDisplay_Char3 = New System.Windows.Forms.Panel()
        Me.panelDisplay_Char2 = New System.Windows.Forms.Panel()
        Me.panelDisplay_Char1 = New System.Windows.Forms.Panel()
        Me.panel_Display_LCD = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.layoutTasti = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPIU = New Telerik.WinControls.UI.RadButton()
        Me.btnMENU = New Telerik.WinControls.UI.RadButton()
        Me.btnENTER = New Telerik.WinControls.UI.RadButton()
        Me.btnMENO = New Telerik.WinControls.UI.RadButton()
        Me.pgbScansione = New Telerik.WinControls.UI.RadProgressBar()
        Me.GTrackBar16 = New gTrackBar.gTrackBar()
        Me.panelDMX = New System.Windows.Forms.Panel()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTrack_11 = New System.Windows.Forms.Label()
        Me.lblTrack_10 = New System.Windows.Forms.Label()
        Me.lblTrack_09 = New System.Windows.Forms.Label()
        Me.lblTrack_08 = New System.Windows.Forms.Label()
        Me.lblTrack_07 = New System.Windows.Forms.Label()
        Me.lblTrack_06 = New System.Windows.Forms.Label()
        Me.lblTrack_05 = New System.Windows.Forms.Label()
        Me.lblTrack_04 = New System.Windows.Forms.Label()
        Me.lblTrack_03 = New System.Windows.Forms.Label()
        Me.lblTrack_02 = New System.Windows.Forms.Label()
        Me.trackDMX_01 = New gTrackBar.gTrackBar()
        Me.trackDMX_12 = New gTrackBar.gTrackBar()
        Me.trackDMX_02 = New gTrackBar.gTrackBar()
        Me.trackDMX_03 = New gTrackBar.gTrackBar()
        Me.trackDMX_11 = New gTrackBar.gTrackBar()
        Me.trackDMX_04 = New gTrackBar.gTrackBar()
        Me.trackDMX_05 = New gTrackBar.gTrackBar()
        Me.trackDMX_10 = New gTrackBar.gTrackBar()
        Me.trackDMX_06 = New gTrackBar.gTrackBar()
        Me.trackDMX_07 = New gTrackBar.gTrackBar()
        Me.trackDMX_09 = New gTrackBar.gTrackBar()
        Me.trackDMX_08 = New gTrackBar.gTrackBar()
        Me.lblTrack_01 = New System.Windows.Forms.Label()
        Me.lblTrack_12 = New System.Windows.Forms.Label()
        Me.radHScroll = New Telerik.WinControls.UI.RadHScrollBar()
        Me.LauncherGroup = New Telerik.WinControls.UI.TileGroupElement()
        Me.radTile_FIX = New Telerik.WinControls.UI.RadTileElement()
        Me.radTile_DMX = New Telerik.WinControls.UI.RadTileElement()
        Me.radTile_SERVICE = New Telerik.WinControls.UI.RadTileElement()
        Me.radTile_MAP = New Telerik.WinControls.UI.RadTileElement()
        Me.radTile_DOWNLOADS = New Telerik.WinControls.UI.RadTileElement()
        Me.RadTileElement2 = New Telerik.WinControls.UI.RadTileElement()
        CType(Me.radPanorama, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.radPanorama.SuspendLayout()
        Me.panelLINK_DEL.SuspendLayout()
        Me.panelLINK_DMX.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.pictLink_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictLink_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictLink_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelMAP.SuspendLayout()
        Me.panelFIX.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.btnLINK_Web, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLINK_Man, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.btnSCAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.panelRemoter.SuspendLayout()
        Me.panel_Display_SEG.SuspendLayout()
        Me.panelDisplay_Char4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.layoutTasti.SuspendLayout()
        CType(Me.btnPIU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMENU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnENTER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMENO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbScansione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDMX.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.radHScroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'timerFADE
        '
        '
        'timerSERVICE
        '
        '
        'RadTileElement1
        '
        Me.RadTileElement1.AccessibleDescription = "radTile_FIX"
        Me.RadTileElement1.AccessibleName = "radTile_FIX"
        Me.RadTileElement1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.RadTileElement1.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.RadTileElement1.BorderColor3 = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.RadTileElement1.BorderColor4 = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.RadTileElement1.BorderGradientStyle = Telerik.WinControls.GradientStyles.Linear
        Me.RadTileElement1.CellPadding = New System.Windows.Forms.Padding(5)
        Me.RadTileElement1.DisabledTextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.RadTileElement1.DrawBorder = True
        Me.RadTileElement1.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadTileElement1.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.RadTileElement1.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RadTileElement1.Name = "RadTileElement1"
        Me.RadTileElement1.Padding = New System.Windows.Forms.Padding(15, 15, 15, 10)
        Me.RadTileElement1.Row = 1
        Me.RadTileElement1.Text = "FIX Remoter"
        Me.RadTileElement1.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadTileElement1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.RadTileElement1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        '
        'commPORT
        '
        '
        'timer50MS
        '
        '
        'RadTileElement3
        '
        Me.RadTileElement3.AccessibleDescription = "Links"
        Me.RadTileElement3.AccessibleName = "Links"
        Me.RadTileElement3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.RadTileElement3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.RadTileElement3.BackgroundImage = Nothing
        Me.RadTileElement3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.RadTileElement3.CellPadding = New System.Windows.Forms.Padding(5)
        Me.RadTileElement3.Column = 2
        Me.RadTileElement3.DisabledTextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.RadTileElement3.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadTileElement3.GradientStyle = Telerik.WinControls.GradientStyles.Linear
        Me.RadTileElement3.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.RadTileElement3.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RadTileElement3.Name = "RadTileElement3"
        Me.RadTileElement3.Padding = New System.Windows.Forms.Padding(15, 15, 15, 10)
        Me.RadTileElement3.Text = "Links"
        Me.RadTileElement3.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadTileElement3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.RadTileElement3.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        '
        'radAlert
        '
        Me.radAlert.ThemeName = "TelerikMetroBlue"
        '
        'toolTip_FIX
        '
        Me.toolTip_FIX.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.toolTip_FIX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        '
        'radPanorama
        '
        Me.radPanorama.AutoArrangeNewTiles = False
        Me.radPanorama.Controls.Add(Me.lblVersione)
        Me.radPanorama.Controls.Add(Me.panelLINK_DEL)
        Me.radPanorama.Controls.Add(Me.panelLINK_DMX)
        Me.radPanorama.Controls.Add(Me.panelMAP)
        Me.radPanorama.Controls.Add(Me.panelFIX)
        Me.radPanorama.Controls.Add(Me.GTrackBar16)
        Me.radPanorama.Controls.Add(Me.panelDMX)
        Me.radPanorama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radPanorama.Groups.AddRange(New Telerik.WinControls.RadItem() {Me.LauncherGroup})
        Me.radPanorama.Items.AddRange(New Telerik.WinControls.RadItem() {Me.RadTileElement2})
        Me.radPanorama.Location = New System.Drawing.Point(0, 0)
        Me.radPanorama.Name = "radPanorama"
        Me.radPanorama.PanelImageSize = New System.Drawing.Size(1024, 768)
        Me.radPanorama.RowsCount = 2
        Me.radPanorama.ShowGroups = True
        Me.radPanorama.Size = New System.Drawing.Size(1988, 882)
        Me.radPanorama.TabIndex = 1
        Me.radPanorama.Text = "radTilePanel1"
        CType(Me.radPanorama.GetChildAt(0), Telerik.WinControls.UI.RadPanoramaElement).BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(117, Byte), Integer))
        '
        'lblVersione
        '
        Me.lblVersione.AutoSize = True
        Me.lblVersione.BackColor = System.Drawing.Color.Transparent
        Me.lblVersione.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblVersione.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersione.ForeColor = System.Drawing.Color.White
        Me.lblVersione.Location = New System.Drawing.Point(0, 869)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Size = New System.Drawing.Size(27, 13)
        Me.lblVersione.TabIndex = 48
        Me.lblVersione.Text = "v1.1"
        Me.lblVersione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panelLINK_DEL
        '
        Me.panelLINK_DEL.BackColor = System.Drawing.Color.White
        Me.panelLINK_DEL.BackgroundImage = My.Resources.Resources.bg_pattern
        Me.panelLINK_DEL.Controls.Add(Me.layoutLINKS)
        Me.panelLINK_DEL.Location = New System.Drawing.Point(1318, 447)
        Me.panelLINK_DEL.Name = "panelLINK_DEL"
        Me.panelLINK_DEL.Padding = New System.Windows.Forms.Padding(120, 80, 120, 80)
        Me.panelLINK_DEL.Size = New System.Drawing.Size(640, 383)
        Me.panelLINK_DEL.TabIndex = 47
        Me.panelLINK_DEL.Visible = False
        '
        'layoutLINKS
        '
        Me.layoutLINKS.BackColor = System.Drawing.Color.Transparent
        Me.layoutLINKS.ColumnCount = 1
        Me.layoutLINKS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.layoutLINKS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutLINKS.Location = New System.Drawing.Point(120, 80)
        Me.layoutLINKS.Name = "layoutLINKS"
        Me.layoutLINKS.Padding = New System.Windows.Forms.Padding(1)
        Me.layoutLINKS.RowCount = 3
        Me.layoutLINKS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutLINKS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutLINKS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutLINKS.Size = New System.Drawing.Size(400, 223)
        Me.layoutLINKS.TabIndex = 1
        '
        'panelLINK_DMX
        '
        Me.panelLINK_DMX.BackColor = System.Drawing.Color.White
        Me.panelLINK_DMX.BackgroundImage = My.Resources.Resources.bg_pattern
        Me.panelLINK_DMX.Controls.Add(Me.TableLayoutPanel4)
        Me.panelLINK_DMX.Location = New System.Drawing.Point(1318, 37)
        Me.panelLINK_DMX.Name = "panelLINK_DMX"
        Me.panelLINK_DMX.Padding = New System.Windows.Forms.Padding(157, 20, 157, 20)
        Me.panelLINK_DMX.Size = New System.Drawing.Size(640, 383)
        Me.panelLINK_DMX.TabIndex = 46
        Me.panelLINK_DMX.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.pictLink_2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.pictLink_3, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.pictLink_1, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(157, 20)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(326, 343)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'pictLink_2
        '
        Me.pictLink_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictLink_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pictLink_2.Image = My.Resources.Resources.Link_QLightController
        Me.pictLink_2.Location = New System.Drawing.Point(1, 119)
        Me.pictLink_2.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.pictLink_2.Name = "pictLink_2"
        Me.pictLink_2.Size = New System.Drawing.Size(324, 103)
        Me.pictLink_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictLink_2.TabIndex = 2
        Me.pictLink_2.TabStop = False
        Me.pictLink_2.Tag = "http://www.qlcplus.org/index.html#"
        '
        'pictLink_3
        '
        Me.pictLink_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictLink_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pictLink_3.Image = My.Resources.Resources.Link_DMXControl
        Me.pictLink_3.Location = New System.Drawing.Point(1, 232)
        Me.pictLink_3.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.pictLink_3.Name = "pictLink_3"
        Me.pictLink_3.Size = New System.Drawing.Size(324, 105)
        Me.pictLink_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictLink_3.TabIndex = 1
        Me.pictLink_3.TabStop = False
        Me.pictLink_3.Tag = "http://www.dmxcontrol.org/"
        '
        'pictLink_1
        '
        Me.pictLink_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictLink_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pictLink_1.Image = My.Resources.Resources.Link_FreeStyler
        Me.pictLink_1.Location = New System.Drawing.Point(1, 6)
        Me.pictLink_1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.pictLink_1.Name = "pictLink_1"
        Me.pictLink_1.Size = New System.Drawing.Size(324, 103)
        Me.pictLink_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictLink_1.TabIndex = 0
        Me.pictLink_1.TabStop = False
        Me.pictLink_1.Tag = "http://www.freestylerdmx.be/"
        '
        'panelMAP
        '
        Me.panelMAP.BackColor = System.Drawing.Color.White
        Me.panelMAP.BackgroundImage = My.Resources.Resources.bg_pattern
        Me.panelMAP.Controls.Add(Me.TableLayoutPanel3)
        Me.panelMAP.Location = New System.Drawing.Point(12, 447)
        Me.panelMAP.Name = "panelMAP"
        Me.panelMAP.Padding = New System.Windows.Forms.Padding(120, 7, 120, 8)
        Me.panelMAP.Size = New System.Drawing.Size(640, 383)
        Me.panelMAP.TabIndex = 45
        Me.panelMAP.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 16
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(120, 7)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 16
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(400, 368)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'panelFIX
        '
        Me.panelFIX.BackColor = System.Drawing.Color.White
        Me.panelFIX.Controls.Add(Me.SplitContainer1)
        Me.panelFIX.Location = New System.Drawing.Point(661, 447)
        Me.panelFIX.Name = "panelFIX"
        Me.panelFIX.Size = New System.Drawing.Size(640, 383)
        Me.panelFIX.TabIndex = 1
        Me.panelFIX.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(640, 383)
        Me.SplitContainer1.SplitterDistance = 155
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 31
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.listModality)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFIX_ID)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFIX_Channel)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFIX_Version)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnLINK_Web)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnLINK_Man)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFIX_Brand)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFIX_PID)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFIX_Name)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer3.Size = New System.Drawing.Size(155, 383)
        Me.SplitContainer3.SplitterDistance = 336
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 1
        '
        'listModality
        '
        Me.listModality.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.listModality.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listModality.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listModality.FormattingEnabled = True
        Me.listModality.Items.AddRange(New Object() {"Mode DMX", "Mode MASTER", "Mode ARTnet"})
        Me.listModality.Location = New System.Drawing.Point(6, 204)
        Me.listModality.Name = "listModality"
        Me.listModality.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.listModality.Size = New System.Drawing.Size(104, 41)
        Me.listModality.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Available Modality"
        '
        'lblFIX_ID
        '
        Me.lblFIX_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblFIX_ID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFIX_ID.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFIX_ID.ForeColor = System.Drawing.Color.Black
        Me.lblFIX_ID.Location = New System.Drawing.Point(6, 12)
        Me.lblFIX_ID.Name = "lblFIX_ID"
        Me.lblFIX_ID.Size = New System.Drawing.Size(104, 20)
        Me.lblFIX_ID.TabIndex = 13
        Me.lblFIX_ID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFIX_Channel
        '
        Me.lblFIX_Channel.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblFIX_Channel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFIX_Channel.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFIX_Channel.ForeColor = System.Drawing.Color.Black
        Me.lblFIX_Channel.Location = New System.Drawing.Point(6, 172)
        Me.lblFIX_Channel.Name = "lblFIX_Channel"
        Me.lblFIX_Channel.Size = New System.Drawing.Size(104, 20)
        Me.lblFIX_Channel.TabIndex = 12
        Me.lblFIX_Channel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Default DMX Channels"
        '
        'lblFIX_Version
        '
        Me.lblFIX_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblFIX_Version.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFIX_Version.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFIX_Version.ForeColor = System.Drawing.Color.Black
        Me.lblFIX_Version.Location = New System.Drawing.Point(6, 140)
        Me.lblFIX_Version.Name = "lblFIX_Version"
        Me.lblFIX_Version.Size = New System.Drawing.Size(104, 20)
        Me.lblFIX_Version.TabIndex = 10
        Me.lblFIX_Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Software Version"
        '
        'btnLINK_Web
        '
        Me.btnLINK_Web.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLINK_Web.Location = New System.Drawing.Point(6, 275)
        Me.btnLINK_Web.Name = "btnLINK_Web"
        Me.btnLINK_Web.Size = New System.Drawing.Size(104, 22)
        Me.btnLINK_Web.TabIndex = 5
        Me.btnLINK_Web.Text = "WEB LINK"
        '
        'btnLINK_Man
        '
        Me.btnLINK_Man.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLINK_Man.Location = New System.Drawing.Point(6, 249)
        Me.btnLINK_Man.Name = "btnLINK_Man"
        Me.btnLINK_Man.Size = New System.Drawing.Size(104, 22)
        Me.btnLINK_Man.TabIndex = 4
        Me.btnLINK_Man.Text = "GUIDE"
        '
        'lblFIX_Brand
        '
        Me.lblFIX_Brand.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblFIX_Brand.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFIX_Brand.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFIX_Brand.ForeColor = System.Drawing.Color.Black
        Me.lblFIX_Brand.Location = New System.Drawing.Point(6, 108)
        Me.lblFIX_Brand.Name = "lblFIX_Brand"
        Me.lblFIX_Brand.Size = New System.Drawing.Size(104, 20)
        Me.lblFIX_Brand.TabIndex = 3
        Me.lblFIX_Brand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Fixture Brand"
        '
        'lblFIX_PID
        '
        Me.lblFIX_PID.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblFIX_PID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFIX_PID.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFIX_PID.ForeColor = System.Drawing.Color.Black
        Me.lblFIX_PID.Location = New System.Drawing.Point(6, 76)
        Me.lblFIX_PID.Name = "lblFIX_PID"
        Me.lblFIX_PID.Size = New System.Drawing.Size(104, 20)
        Me.lblFIX_PID.TabIndex = 3
        Me.lblFIX_PID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Fixture Product Code"
        '
        'lblFIX_Name
        '
        Me.lblFIX_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblFIX_Name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFIX_Name.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFIX_Name.ForeColor = System.Drawing.Color.Black
        Me.lblFIX_Name.Location = New System.Drawing.Point(6, 44)
        Me.lblFIX_Name.Name = "lblFIX_Name"
        Me.lblFIX_Name.Size = New System.Drawing.Size(104, 20)
        Me.lblFIX_Name.TabIndex = 3
        Me.lblFIX_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Fixture Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID Number"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSCAN, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbFIX_List, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 44.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(151, 42)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 6)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Fixture Select"
        '
        'btnSCAN
        '
        Me.btnSCAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSCAN.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSCAN.Location = New System.Drawing.Point(5, 26)
        Me.btnSCAN.Margin = New System.Windows.Forms.Padding(5, 4, 5, 5)
        Me.btnSCAN.Name = "btnSCAN"
        Me.btnSCAN.Size = New System.Drawing.Size(141, 11)
        Me.btnSCAN.TabIndex = 0
        Me.btnSCAN.Text = "START SCAN"
        '
        'cmbFIX_List
        '
        Me.cmbFIX_List.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cmbFIX_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFIX_List.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFIX_List.Font = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFIX_List.FormattingEnabled = True
        Me.cmbFIX_List.Location = New System.Drawing.Point(5, 9)
        Me.cmbFIX_List.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.cmbFIX_List.Name = "cmbFIX_List"
        Me.cmbFIX_List.Size = New System.Drawing.Size(141, 21)
        Me.cmbFIX_List.TabIndex = 1
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.panelRemoter)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Size = New System.Drawing.Size(484, 383)
        Me.SplitContainer2.SplitterDistance = 262
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 0
        '
        'panelRemoter
        '
        Me.panelRemoter.AutoScroll = True
        Me.panelRemoter.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.panelRemoter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelRemoter.Controls.Add(Me.panel_Display_SEG)
        Me.panelRemoter.Controls.Add(Me.panel_Display_LCD)
        Me.panelRemoter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelRemoter.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelRemoter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.panelRemoter.Location = New System.Drawing.Point(0, 0)
        Me.panelRemoter.Margin = New System.Windows.Forms.Padding(0)
        Me.panelRemoter.Name = "panelRemoter"
        Me.panelRemoter.Size = New System.Drawing.Size(484, 262)
        Me.panelRemoter.TabIndex = 2
        '
        'panel_Display_SEG
        '
        Me.panel_Display_SEG.AutoScroll = True
        Me.panel_Display_SEG.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.panel_Display_SEG.Controls.Add(Me.panelDisplay_Char4)
        Me.panel_Display_SEG.Controls.Add(Me.panelDisplay_Char3)
        Me.panel_Display_SEG.Controls.Add(Me.panelDisplay_Char2)
        Me.panel_Display_SEG.Controls.Add(Me.panelDisplay_Char1)
        Me.panel_Display_SEG.Location = New System.Drawing.Point(0, 0)
        Me.panel_Display_SEG.Margin = New System.Windows.Forms.Padding(0)
        Me.panel_Display_SEG.Name = "panel_Display_SEG"
        Me.panel_Display_SEG.Size = New System.Drawing.Size(516, 260)
        Me.panel_Display_SEG.TabIndex = 1
        Me.panel_Display_SEG.Visible = False
        '
        'panelDisplay_Char4
        '
        Me.panelDisplay_Char4.AutoScroll = True
        Me.panelDisplay_Char4.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panelDisplay_Char4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelDisplay_Char4.Controls.Add(Me.Panel3)
        Me.panelDisplay_Char4.Location = New System.Drawing.Point(387, 0)
        Me.panelDisplay_Char4.Margin = New System.Windows.Forms.Padding(0)
        Me.panelDisplay_Char4.Name = "panelDisplay_Char4"
        Me.panelDisplay_Char4.Size = New System.Drawing.Size(129, 260)
        Me.panelDisplay_Char4.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = My.Resources.Resources.bg_pattern
        Me.Panel3.Location = New System.Drawing.Point(57, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(120, 7, 120, 8)
        Me.Panel3.Size = New System.Drawing.Size(640, 383)
        Me.Panel3.TabIndex = 46
        Me.Panel3.Visible = False
        '
        'panelDisplay_Char3
        '
        Me.panelDisplay_Char3.AutoScroll = True
        Me.panelDisplay_Char3.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panelDisplay_Char3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelDisplay_Char3.Location = New System.Drawing.Point(258, 0)
        Me.panelDisplay_Char3.Margin = New System.Windows.Forms.Padding(0)
        Me.panelDisplay_Char3.Name = "panelDisplay_Char3"
        Me.panelDisplay_Char3.Size = New System.Drawing.Size(129, 260)
        Me.panelDisplay_Char3.TabIndex = 2
        '
        'panelDisplay_Char2
        '
        Me.panelDisplay_Char2.AutoScroll = True
        Me.panelDisplay_Char2.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panelDisplay_Char2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelDisplay_Char2.Location = New System.Drawing.Point(129, 0)
        Me.panelDisplay_Char2.Margin = New System.Windows.Forms.Padding(0)
        Me.panelDisplay_Char2.Name = "panelDisplay_Char2"
        Me.panelDisplay_Char2.Size = New System.Drawing.Size(129, 260)
        Me.panelDisplay_Char2.TabIndex = 1
        '
        'panelDisplay_Char1
        '
        Me.panelDisplay_Char1.AutoScroll = True
        Me.panelDisplay_Char1.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panelDisplay_Char1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelDisplay_Char1.Location = New System.Drawing.Point(0, 0)
        Me.panelDisplay_Char1.Margin = New System.Windows.Forms.Padding(0)
        Me.panelDisplay_Char1.Name = "panelDisplay_Char1"
        Me.panelDisplay_Char1.Size = New System.Drawing.Size(129, 260)
        Me.panelDisplay_Char1.TabIndex = 0
        '
        'panel_Display_LCD
        '
        Me.panel_Display_LCD.AutoScroll = True
        Me.panel_Display_LCD.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.panel_Display_LCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_Display_LCD.Location = New System.Drawing.Point(0, 0)
        Me.panel_Display_LCD.Margin = New System.Windows.Forms.Padding(0)
        Me.panel_Display_LCD.Name = "panel_Display_LCD"
        Me.panel_Display_LCD.Size = New System.Drawing.Size(516, 260)
        Me.panel_Display_LCD.TabIndex = 0
        Me.panel_Display_LCD.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.layoutTasti)
        Me.Panel1.Controls.Add(Me.pgbScansione)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(484, 120)
        Me.Panel1.TabIndex = 1
        '
        'layoutTasti
        '
        Me.layoutTasti.BackColor = System.Drawing.Color.White
        Me.layoutTasti.ColumnCount = 4
        Me.layoutTasti.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.layoutTasti.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.layoutTasti.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.layoutTasti.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.layoutTasti.Controls.Add(Me.btnPIU, 3, 0)
        Me.layoutTasti.Controls.Add(Me.btnMENU, 0, 0)
        Me.layoutTasti.Controls.Add(Me.btnENTER, 1, 0)
        Me.layoutTasti.Controls.Add(Me.btnMENO, 2, 0)
        Me.layoutTasti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutTasti.Location = New System.Drawing.Point(0, 0)
        Me.layoutTasti.Margin = New System.Windows.Forms.Padding(0)
        Me.layoutTasti.Name = "layoutTasti"
        Me.layoutTasti.RowCount = 1
        Me.layoutTasti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutTasti.Size = New System.Drawing.Size(484, 120)
        Me.layoutTasti.TabIndex = 0
        '
        'btnPIU
        '
        Me.btnPIU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPIU.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPIU.Location = New System.Drawing.Point(390, 3)
        Me.btnPIU.Name = "btnPIU"
        Me.btnPIU.Size = New System.Drawing.Size(123, 114)
        Me.btnPIU.TabIndex = 1
        Me.btnPIU.Text = "+"
        '
        'btnMENU
        '
        Me.btnMENU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMENU.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMENU.Location = New System.Drawing.Point(3, 3)
        Me.btnMENU.Name = "btnMENU"
        Me.btnMENU.Size = New System.Drawing.Size(123, 114)
        Me.btnMENU.TabIndex = 1
        Me.btnMENU.Text = "MENU"
        '
        'btnENTER
        '
        Me.btnENTER.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnENTER.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnENTER.Location = New System.Drawing.Point(132, 3)
        Me.btnENTER.Name = "btnENTER"
        Me.btnENTER.Size = New System.Drawing.Size(123, 114)
        Me.btnENTER.TabIndex = 1
        Me.btnENTER.Text = "ENTER"
        '
        'btnMENO
        '
        Me.btnMENO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMENO.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMENO.Location = New System.Drawing.Point(261, 3)
        Me.btnMENO.Name = "btnMENO"
        Me.btnMENO.Size = New System.Drawing.Size(123, 114)
        Me.btnMENO.TabIndex = 1
        Me.btnMENO.Text = "-"
        '
        'pgbScansione
        '
        Me.pgbScansione.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pgbScansione.Location = New System.Drawing.Point(78, 3)
        Me.pgbScansione.Maximum = 250
        Me.pgbScansione.Minimum = 1
        Me.pgbScansione.Name = "pgbScansione"
        Me.pgbScansione.ShowProgressIndicators = True
        Me.pgbScansione.Size = New System.Drawing.Size(337, 24)
        Me.pgbScansione.TabIndex = 0
        Me.pgbScansione.Text = "0 %"
        Me.pgbScansione.Value1 = 1
        Me.pgbScansione.Value2 = 1
        Me.pgbScansione.Visible = False
        '
        'GTrackBar16
        '
        Me.GTrackBar16.BackColor = System.Drawing.Color.White
        Me.GTrackBar16.BorderShow = True
        Me.GTrackBar16.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GTrackBar16.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack1.Border = System.Drawing.Color.WhiteSmoke
        ColorPack1.Face = System.Drawing.Color.Black
        ColorPack1.Highlight = System.Drawing.Color.Lime
        Me.GTrackBar16.ColorDown = ColorPack1
        ColorPack2.Border = System.Drawing.Color.WhiteSmoke
        ColorPack2.Face = System.Drawing.Color.Black
        ColorPack2.Highlight = System.Drawing.Color.Red
        Me.GTrackBar16.ColorHover = ColorPack2
        ColorPack3.Border = System.Drawing.Color.DimGray
        ColorPack3.Face = System.Drawing.Color.Black
        ColorPack3.Highlight = System.Drawing.Color.Red
        Me.GTrackBar16.ColorUp = ColorPack3
        Me.GTrackBar16.FloatValueFontColor = System.Drawing.Color.RoyalBlue
        Me.GTrackBar16.JumpToMouse = True
        Me.GTrackBar16.Label = ""
        Me.GTrackBar16.Location = New System.Drawing.Point(1108, 461)
        Me.GTrackBar16.Margin = New System.Windows.Forms.Padding(0)
        Me.GTrackBar16.MaxValue = 255
        Me.GTrackBar16.Name = "GTrackBar16"
        Me.GTrackBar16.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GTrackBar16.Size = New System.Drawing.Size(62, 300)
        ColorLinearGradient1.ColorA = System.Drawing.Color.Blue
        ColorLinearGradient1.ColorB = System.Drawing.Color.Black
        Me.GTrackBar16.SliderColorHigh = ColorLinearGradient1
        ColorLinearGradient2.ColorA = System.Drawing.Color.Black
        ColorLinearGradient2.ColorB = System.Drawing.Color.Red
        Me.GTrackBar16.SliderColorLow = ColorLinearGradient2
        Me.GTrackBar16.SliderFocalPt = CType(resources.GetObject("GTrackBar16.SliderFocalPt"), System.Drawing.PointF)
        Me.GTrackBar16.SliderHighlightPt = CType(resources.GetObject("GTrackBar16.SliderHighlightPt"), System.Drawing.PointF)
        Me.GTrackBar16.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.GTrackBar16.SliderSize = New System.Drawing.Size(30, 15)
        Me.GTrackBar16.SliderWidthHigh = 10.0!
        Me.GTrackBar16.SliderWidthLow = 10.0!
        Me.GTrackBar16.TabIndex = 44
        Me.GTrackBar16.TickColor = System.Drawing.Color.Black
        Me.GTrackBar16.TickInterval = 25
        Me.GTrackBar16.TickOffset = 15
        Me.GTrackBar16.TickThickness = 1.0!
        Me.GTrackBar16.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.GTrackBar16.TickWidth = 10
        Me.GTrackBar16.Value = 0
        Me.GTrackBar16.ValueAdjusted = 0.0!
        Me.GTrackBar16.ValueBox = gTrackBar.gTrackBar.eValueBox.Right
        Me.GTrackBar16.ValueBoxBorder = System.Drawing.Color.Black
        Me.GTrackBar16.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GTrackBar16.ValueBoxFontColor = System.Drawing.Color.Black
        Me.GTrackBar16.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.GTrackBar16.ValueStrFormat = Nothing
        '
        'panelDMX
        '
        Me.panelDMX.BackColor = System.Drawing.Color.White
        Me.panelDMX.Controls.Add(Me.SplitContainer4)
        Me.panelDMX.Location = New System.Drawing.Point(660, 37)
        Me.panelDMX.Name = "panelDMX"
        Me.panelDMX.Size = New System.Drawing.Size(640, 383)
        Me.panelDMX.TabIndex = 0
        Me.panelDMX.Visible = False
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.TableLayoutPanel2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.radHScroll)
        Me.SplitContainer4.Panel2.Padding = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.SplitContainer4.Size = New System.Drawing.Size(640, 383)
        Me.SplitContainer4.SplitterDistance = 354
        Me.SplitContainer4.SplitterWidth = 1
        Me.SplitContainer4.TabIndex = 48
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackgroundImage = My.Resources.Resources.bg_pattern
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel2.ColumnCount = 12
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_11, 10, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_10, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_09, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_08, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_07, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_06, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_05, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_04, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_03, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_02, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_01, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_12, 11, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_02, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_03, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_11, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_04, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_05, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_10, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_06, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_07, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_09, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trackDMX_08, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_01, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTrack_12, 11, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.2!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.8!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(640, 354)
        Me.TableLayoutPanel2.TabIndex = 47
        '
        'lblTrack_11
        '
        Me.lblTrack_11.AutoSize = True
        Me.lblTrack_11.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_11.CausesValidation = False
        Me.lblTrack_11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_11.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_11.ForeColor = System.Drawing.Color.White
        Me.lblTrack_11.Location = New System.Drawing.Point(535, 2)
        Me.lblTrack_11.Name = "lblTrack_11"
        Me.lblTrack_11.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_11.TabIndex = 57
        Me.lblTrack_11.Text = "11"
        Me.lblTrack_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_10
        '
        Me.lblTrack_10.AutoSize = True
        Me.lblTrack_10.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_10.CausesValidation = False
        Me.lblTrack_10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_10.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_10.ForeColor = System.Drawing.Color.White
        Me.lblTrack_10.Location = New System.Drawing.Point(482, 2)
        Me.lblTrack_10.Name = "lblTrack_10"
        Me.lblTrack_10.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_10.TabIndex = 56
        Me.lblTrack_10.Text = "10"
        Me.lblTrack_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_09
        '
        Me.lblTrack_09.AutoSize = True
        Me.lblTrack_09.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_09.CausesValidation = False
        Me.lblTrack_09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_09.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_09.ForeColor = System.Drawing.Color.White
        Me.lblTrack_09.Location = New System.Drawing.Point(429, 2)
        Me.lblTrack_09.Name = "lblTrack_09"
        Me.lblTrack_09.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_09.TabIndex = 55
        Me.lblTrack_09.Text = "9"
        Me.lblTrack_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_08
        '
        Me.lblTrack_08.AutoSize = True
        Me.lblTrack_08.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_08.CausesValidation = False
        Me.lblTrack_08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_08.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_08.ForeColor = System.Drawing.Color.White
        Me.lblTrack_08.Location = New System.Drawing.Point(376, 2)
        Me.lblTrack_08.Name = "lblTrack_08"
        Me.lblTrack_08.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_08.TabIndex = 54
        Me.lblTrack_08.Text = "8"
        Me.lblTrack_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_07
        '
        Me.lblTrack_07.AutoSize = True
        Me.lblTrack_07.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_07.CausesValidation = False
        Me.lblTrack_07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_07.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_07.ForeColor = System.Drawing.Color.White
        Me.lblTrack_07.Location = New System.Drawing.Point(323, 2)
        Me.lblTrack_07.Name = "lblTrack_07"
        Me.lblTrack_07.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_07.TabIndex = 53
        Me.lblTrack_07.Text = "7"
        Me.lblTrack_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_06
        '
        Me.lblTrack_06.AutoSize = True
        Me.lblTrack_06.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_06.CausesValidation = False
        Me.lblTrack_06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_06.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_06.ForeColor = System.Drawing.Color.White
        Me.lblTrack_06.Location = New System.Drawing.Point(270, 2)
        Me.lblTrack_06.Name = "lblTrack_06"
        Me.lblTrack_06.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_06.TabIndex = 52
        Me.lblTrack_06.Text = "6"
        Me.lblTrack_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_05
        '
        Me.lblTrack_05.AutoSize = True
        Me.lblTrack_05.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_05.CausesValidation = False
        Me.lblTrack_05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_05.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_05.ForeColor = System.Drawing.Color.White
        Me.lblTrack_05.Location = New System.Drawing.Point(217, 2)
        Me.lblTrack_05.Name = "lblTrack_05"
        Me.lblTrack_05.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_05.TabIndex = 51
        Me.lblTrack_05.Text = "5"
        Me.lblTrack_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_04
        '
        Me.lblTrack_04.AutoSize = True
        Me.lblTrack_04.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_04.CausesValidation = False
        Me.lblTrack_04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_04.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_04.ForeColor = System.Drawing.Color.White
        Me.lblTrack_04.Location = New System.Drawing.Point(164, 2)
        Me.lblTrack_04.Name = "lblTrack_04"
        Me.lblTrack_04.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_04.TabIndex = 50
        Me.lblTrack_04.Text = "4"
        Me.lblTrack_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_03
        '
        Me.lblTrack_03.AutoSize = True
        Me.lblTrack_03.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_03.CausesValidation = False
        Me.lblTrack_03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_03.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_03.ForeColor = System.Drawing.Color.White
        Me.lblTrack_03.Location = New System.Drawing.Point(111, 2)
        Me.lblTrack_03.Name = "lblTrack_03"
        Me.lblTrack_03.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_03.TabIndex = 49
        Me.lblTrack_03.Text = "3"
        Me.lblTrack_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_02
        '
        Me.lblTrack_02.AutoSize = True
        Me.lblTrack_02.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_02.CausesValidation = False
        Me.lblTrack_02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_02.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_02.ForeColor = System.Drawing.Color.White
        Me.lblTrack_02.Location = New System.Drawing.Point(58, 2)
        Me.lblTrack_02.Name = "lblTrack_02"
        Me.lblTrack_02.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_02.TabIndex = 48
        Me.lblTrack_02.Text = "2"
        Me.lblTrack_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trackDMX_01
        '
        Me.trackDMX_01.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_01.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_01.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack4.Border = System.Drawing.Color.WhiteSmoke
        ColorPack4.Face = System.Drawing.Color.Black
        ColorPack4.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_01.ColorDown = ColorPack4
        ColorPack5.Border = System.Drawing.Color.WhiteSmoke
        ColorPack5.Face = System.Drawing.Color.Black
        ColorPack5.Highlight = System.Drawing.Color.Red
        Me.trackDMX_01.ColorHover = ColorPack5
        ColorPack6.Border = System.Drawing.Color.DimGray
        ColorPack6.Face = System.Drawing.Color.Black
        ColorPack6.Highlight = System.Drawing.Color.Red
        Me.trackDMX_01.ColorUp = ColorPack6
        Me.trackDMX_01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_01.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_01.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_01.JumpToMouse = True
        Me.trackDMX_01.Label = ""
        Me.trackDMX_01.LabelFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_01.Location = New System.Drawing.Point(2, 36)
        Me.trackDMX_01.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_01.MaxValue = 255
        Me.trackDMX_01.Name = "trackDMX_01"
        Me.trackDMX_01.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_01.ShowFocus = False
        Me.trackDMX_01.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient3.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient3.ColorB = System.Drawing.Color.Black
        Me.trackDMX_01.SliderColorHigh = ColorLinearGradient3
        ColorLinearGradient4.ColorA = System.Drawing.Color.Black
        ColorLinearGradient4.ColorB = System.Drawing.Color.Red
        Me.trackDMX_01.SliderColorLow = ColorLinearGradient4
        Me.trackDMX_01.SliderFocalPt = CType(resources.GetObject("trackDMX_01.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_01.SliderHighlightPt = CType(resources.GetObject("trackDMX_01.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_01.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_01.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_01.SliderWidthHigh = 10.0!
        Me.trackDMX_01.SliderWidthLow = 10.0!
        Me.trackDMX_01.TabIndex = 35
        Me.trackDMX_01.TickColor = System.Drawing.Color.White
        Me.trackDMX_01.TickInterval = 25
        Me.trackDMX_01.TickThickness = 1.0!
        Me.trackDMX_01.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_01.Value = 0
        Me.trackDMX_01.ValueAdjusted = 0.0!
        Me.trackDMX_01.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_01.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_01.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_01.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_01.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_01.ValueStrFormat = Nothing
        '
        'trackDMX_12
        '
        Me.trackDMX_12.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_12.BorderColor = System.Drawing.Color.White
        Me.trackDMX_12.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_12.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack7.Border = System.Drawing.Color.WhiteSmoke
        ColorPack7.Face = System.Drawing.Color.Black
        ColorPack7.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_12.ColorDown = ColorPack7
        ColorPack8.Border = System.Drawing.Color.WhiteSmoke
        ColorPack8.Face = System.Drawing.Color.Black
        ColorPack8.Highlight = System.Drawing.Color.Red
        Me.trackDMX_12.ColorHover = ColorPack8
        ColorPack9.Border = System.Drawing.Color.DimGray
        ColorPack9.Face = System.Drawing.Color.Black
        ColorPack9.Highlight = System.Drawing.Color.Red
        Me.trackDMX_12.ColorUp = ColorPack9
        Me.trackDMX_12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_12.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_12.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_12.JumpToMouse = True
        Me.trackDMX_12.Label = ""
        Me.trackDMX_12.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_12.Location = New System.Drawing.Point(585, 36)
        Me.trackDMX_12.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_12.MaxValue = 255
        Me.trackDMX_12.Name = "trackDMX_12"
        Me.trackDMX_12.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_12.ShowFocus = False
        Me.trackDMX_12.Size = New System.Drawing.Size(53, 316)
        ColorLinearGradient5.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient5.ColorB = System.Drawing.Color.Black
        Me.trackDMX_12.SliderColorHigh = ColorLinearGradient5
        ColorLinearGradient6.ColorA = System.Drawing.Color.Black
        ColorLinearGradient6.ColorB = System.Drawing.Color.Red
        Me.trackDMX_12.SliderColorLow = ColorLinearGradient6
        Me.trackDMX_12.SliderFocalPt = CType(resources.GetObject("trackDMX_12.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_12.SliderHighlightPt = CType(resources.GetObject("trackDMX_12.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_12.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_12.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_12.SliderWidthHigh = 10.0!
        Me.trackDMX_12.SliderWidthLow = 10.0!
        Me.trackDMX_12.TabIndex = 46
        Me.trackDMX_12.TickColor = System.Drawing.Color.White
        Me.trackDMX_12.TickInterval = 25
        Me.trackDMX_12.TickThickness = 1.0!
        Me.trackDMX_12.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_12.Value = 0
        Me.trackDMX_12.ValueAdjusted = 0.0!
        Me.trackDMX_12.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_12.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_12.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_12.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_12.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_12.ValueStrFormat = Nothing
        '
        'trackDMX_02
        '
        Me.trackDMX_02.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_02.BorderColor = System.Drawing.Color.White
        Me.trackDMX_02.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_02.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack10.Border = System.Drawing.Color.WhiteSmoke
        ColorPack10.Face = System.Drawing.Color.Black
        ColorPack10.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_02.ColorDown = ColorPack10
        ColorPack11.Border = System.Drawing.Color.WhiteSmoke
        ColorPack11.Face = System.Drawing.Color.Black
        ColorPack11.Highlight = System.Drawing.Color.Red
        Me.trackDMX_02.ColorHover = ColorPack11
        ColorPack12.Border = System.Drawing.Color.DimGray
        ColorPack12.Face = System.Drawing.Color.Black
        ColorPack12.Highlight = System.Drawing.Color.Red
        Me.trackDMX_02.ColorUp = ColorPack12
        Me.trackDMX_02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_02.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_02.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_02.JumpToMouse = True
        Me.trackDMX_02.Label = ""
        Me.trackDMX_02.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_02.Location = New System.Drawing.Point(55, 36)
        Me.trackDMX_02.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_02.MaxValue = 255
        Me.trackDMX_02.Name = "trackDMX_02"
        Me.trackDMX_02.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_02.ShowFocus = False
        Me.trackDMX_02.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient7.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient7.ColorB = System.Drawing.Color.Black
        Me.trackDMX_02.SliderColorHigh = ColorLinearGradient7
        ColorLinearGradient8.ColorA = System.Drawing.Color.Black
        ColorLinearGradient8.ColorB = System.Drawing.Color.Red
        Me.trackDMX_02.SliderColorLow = ColorLinearGradient8
        Me.trackDMX_02.SliderFocalPt = CType(resources.GetObject("trackDMX_02.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_02.SliderHighlightPt = CType(resources.GetObject("trackDMX_02.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_02.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_02.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_02.SliderWidthHigh = 10.0!
        Me.trackDMX_02.SliderWidthLow = 10.0!
        Me.trackDMX_02.TabIndex = 36
        Me.trackDMX_02.TickColor = System.Drawing.Color.White
        Me.trackDMX_02.TickInterval = 25
        Me.trackDMX_02.TickThickness = 1.0!
        Me.trackDMX_02.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_02.Value = 0
        Me.trackDMX_02.ValueAdjusted = 0.0!
        Me.trackDMX_02.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_02.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_02.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_02.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_02.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_02.ValueStrFormat = Nothing
        '
        'trackDMX_03
        '
        Me.trackDMX_03.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_03.BorderColor = System.Drawing.Color.White
        Me.trackDMX_03.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_03.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack13.Border = System.Drawing.Color.WhiteSmoke
        ColorPack13.Face = System.Drawing.Color.Black
        ColorPack13.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_03.ColorDown = ColorPack13
        ColorPack14.Border = System.Drawing.Color.WhiteSmoke
        ColorPack14.Face = System.Drawing.Color.Black
        ColorPack14.Highlight = System.Drawing.Color.Red
        Me.trackDMX_03.ColorHover = ColorPack14
        ColorPack15.Border = System.Drawing.Color.DimGray
        ColorPack15.Face = System.Drawing.Color.Black
        ColorPack15.Highlight = System.Drawing.Color.Red
        Me.trackDMX_03.ColorUp = ColorPack15
        Me.trackDMX_03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_03.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_03.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_03.JumpToMouse = True
        Me.trackDMX_03.Label = ""
        Me.trackDMX_03.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_03.Location = New System.Drawing.Point(108, 36)
        Me.trackDMX_03.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_03.MaxValue = 255
        Me.trackDMX_03.Name = "trackDMX_03"
        Me.trackDMX_03.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_03.ShowFocus = False
        Me.trackDMX_03.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient9.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient9.ColorB = System.Drawing.Color.Black
        Me.trackDMX_03.SliderColorHigh = ColorLinearGradient9
        ColorLinearGradient10.ColorA = System.Drawing.Color.Black
        ColorLinearGradient10.ColorB = System.Drawing.Color.Red
        Me.trackDMX_03.SliderColorLow = ColorLinearGradient10
        Me.trackDMX_03.SliderFocalPt = CType(resources.GetObject("trackDMX_03.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_03.SliderHighlightPt = CType(resources.GetObject("trackDMX_03.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_03.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_03.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_03.SliderWidthHigh = 10.0!
        Me.trackDMX_03.SliderWidthLow = 10.0!
        Me.trackDMX_03.TabIndex = 37
        Me.trackDMX_03.TickColor = System.Drawing.Color.White
        Me.trackDMX_03.TickInterval = 25
        Me.trackDMX_03.TickThickness = 1.0!
        Me.trackDMX_03.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_03.Value = 0
        Me.trackDMX_03.ValueAdjusted = 0.0!
        Me.trackDMX_03.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_03.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_03.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_03.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_03.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_03.ValueStrFormat = Nothing
        '
        'trackDMX_11
        '
        Me.trackDMX_11.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_11.BorderColor = System.Drawing.Color.White
        Me.trackDMX_11.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_11.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack16.Border = System.Drawing.Color.WhiteSmoke
        ColorPack16.Face = System.Drawing.Color.Black
        ColorPack16.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_11.ColorDown = ColorPack16
        ColorPack17.Border = System.Drawing.Color.WhiteSmoke
        ColorPack17.Face = System.Drawing.Color.Black
        ColorPack17.Highlight = System.Drawing.Color.Red
        Me.trackDMX_11.ColorHover = ColorPack17
        ColorPack18.Border = System.Drawing.Color.DimGray
        ColorPack18.Face = System.Drawing.Color.Black
        ColorPack18.Highlight = System.Drawing.Color.Red
        Me.trackDMX_11.ColorUp = ColorPack18
        Me.trackDMX_11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_11.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_11.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_11.JumpToMouse = True
        Me.trackDMX_11.Label = ""
        Me.trackDMX_11.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_11.Location = New System.Drawing.Point(532, 36)
        Me.trackDMX_11.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_11.MaxValue = 255
        Me.trackDMX_11.Name = "trackDMX_11"
        Me.trackDMX_11.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_11.ShowFocus = False
        Me.trackDMX_11.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient11.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient11.ColorB = System.Drawing.Color.Black
        Me.trackDMX_11.SliderColorHigh = ColorLinearGradient11
        ColorLinearGradient12.ColorA = System.Drawing.Color.Black
        ColorLinearGradient12.ColorB = System.Drawing.Color.Red
        Me.trackDMX_11.SliderColorLow = ColorLinearGradient12
        Me.trackDMX_11.SliderFocalPt = CType(resources.GetObject("trackDMX_11.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_11.SliderHighlightPt = CType(resources.GetObject("trackDMX_11.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_11.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_11.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_11.SliderWidthHigh = 10.0!
        Me.trackDMX_11.SliderWidthLow = 10.0!
        Me.trackDMX_11.TabIndex = 45
        Me.trackDMX_11.TickColor = System.Drawing.Color.White
        Me.trackDMX_11.TickInterval = 25
        Me.trackDMX_11.TickThickness = 1.0!
        Me.trackDMX_11.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_11.Value = 0
        Me.trackDMX_11.ValueAdjusted = 0.0!
        Me.trackDMX_11.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_11.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_11.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_11.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_11.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_11.ValueStrFormat = Nothing
        '
        'trackDMX_04
        '
        Me.trackDMX_04.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_04.BorderColor = System.Drawing.Color.White
        Me.trackDMX_04.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_04.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack19.Border = System.Drawing.Color.WhiteSmoke
        ColorPack19.Face = System.Drawing.Color.Black
        ColorPack19.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_04.ColorDown = ColorPack19
        ColorPack20.Border = System.Drawing.Color.WhiteSmoke
        ColorPack20.Face = System.Drawing.Color.Black
        ColorPack20.Highlight = System.Drawing.Color.Red
        Me.trackDMX_04.ColorHover = ColorPack20
        ColorPack21.Border = System.Drawing.Color.DimGray
        ColorPack21.Face = System.Drawing.Color.Black
        ColorPack21.Highlight = System.Drawing.Color.Red
        Me.trackDMX_04.ColorUp = ColorPack21
        Me.trackDMX_04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_04.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_04.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_04.JumpToMouse = True
        Me.trackDMX_04.Label = ""
        Me.trackDMX_04.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_04.Location = New System.Drawing.Point(161, 36)
        Me.trackDMX_04.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_04.MaxValue = 255
        Me.trackDMX_04.Name = "trackDMX_04"
        Me.trackDMX_04.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_04.ShowFocus = False
        Me.trackDMX_04.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient13.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient13.ColorB = System.Drawing.Color.Black
        Me.trackDMX_04.SliderColorHigh = ColorLinearGradient13
        ColorLinearGradient14.ColorA = System.Drawing.Color.Black
        ColorLinearGradient14.ColorB = System.Drawing.Color.Red
        Me.trackDMX_04.SliderColorLow = ColorLinearGradient14
        Me.trackDMX_04.SliderFocalPt = CType(resources.GetObject("trackDMX_04.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_04.SliderHighlightPt = CType(resources.GetObject("trackDMX_04.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_04.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_04.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_04.SliderWidthHigh = 10.0!
        Me.trackDMX_04.SliderWidthLow = 10.0!
        Me.trackDMX_04.TabIndex = 38
        Me.trackDMX_04.TickColor = System.Drawing.Color.White
        Me.trackDMX_04.TickInterval = 25
        Me.trackDMX_04.TickThickness = 1.0!
        Me.trackDMX_04.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_04.Value = 0
        Me.trackDMX_04.ValueAdjusted = 0.0!
        Me.trackDMX_04.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_04.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_04.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_04.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_04.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_04.ValueStrFormat = Nothing
        '
        'trackDMX_05
        '
        Me.trackDMX_05.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_05.BorderColor = System.Drawing.Color.White
        Me.trackDMX_05.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_05.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack22.Border = System.Drawing.Color.WhiteSmoke
        ColorPack22.Face = System.Drawing.Color.Black
        ColorPack22.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_05.ColorDown = ColorPack22
        ColorPack23.Border = System.Drawing.Color.WhiteSmoke
        ColorPack23.Face = System.Drawing.Color.Black
        ColorPack23.Highlight = System.Drawing.Color.Red
        Me.trackDMX_05.ColorHover = ColorPack23
        ColorPack24.Border = System.Drawing.Color.DimGray
        ColorPack24.Face = System.Drawing.Color.Black
        ColorPack24.Highlight = System.Drawing.Color.Red
        Me.trackDMX_05.ColorUp = ColorPack24
        Me.trackDMX_05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_05.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_05.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_05.JumpToMouse = True
        Me.trackDMX_05.Label = ""
        Me.trackDMX_05.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_05.Location = New System.Drawing.Point(214, 36)
        Me.trackDMX_05.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_05.MaxValue = 255
        Me.trackDMX_05.Name = "trackDMX_05"
        Me.trackDMX_05.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_05.ShowFocus = False
        Me.trackDMX_05.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient15.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient15.ColorB = System.Drawing.Color.Black
        Me.trackDMX_05.SliderColorHigh = ColorLinearGradient15
        ColorLinearGradient16.ColorA = System.Drawing.Color.Black
        ColorLinearGradient16.ColorB = System.Drawing.Color.Red
        Me.trackDMX_05.SliderColorLow = ColorLinearGradient16
        Me.trackDMX_05.SliderFocalPt = CType(resources.GetObject("trackDMX_05.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_05.SliderHighlightPt = CType(resources.GetObject("trackDMX_05.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_05.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_05.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_05.SliderWidthHigh = 10.0!
        Me.trackDMX_05.SliderWidthLow = 10.0!
        Me.trackDMX_05.TabIndex = 39
        Me.trackDMX_05.TickColor = System.Drawing.Color.White
        Me.trackDMX_05.TickInterval = 25
        Me.trackDMX_05.TickThickness = 1.0!
        Me.trackDMX_05.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_05.Value = 0
        Me.trackDMX_05.ValueAdjusted = 0.0!
        Me.trackDMX_05.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_05.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_05.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_05.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_05.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_05.ValueStrFormat = Nothing
        '
        'trackDMX_10
        '
        Me.trackDMX_10.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_10.BorderColor = System.Drawing.Color.White
        Me.trackDMX_10.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_10.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack25.Border = System.Drawing.Color.WhiteSmoke
        ColorPack25.Face = System.Drawing.Color.Black
        ColorPack25.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_10.ColorDown = ColorPack25
        ColorPack26.Border = System.Drawing.Color.WhiteSmoke
        ColorPack26.Face = System.Drawing.Color.Black
        ColorPack26.Highlight = System.Drawing.Color.Red
        Me.trackDMX_10.ColorHover = ColorPack26
        ColorPack27.Border = System.Drawing.Color.DimGray
        ColorPack27.Face = System.Drawing.Color.Black
        ColorPack27.Highlight = System.Drawing.Color.Red
        Me.trackDMX_10.ColorUp = ColorPack27
        Me.trackDMX_10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_10.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_10.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_10.JumpToMouse = True
        Me.trackDMX_10.Label = ""
        Me.trackDMX_10.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_10.Location = New System.Drawing.Point(479, 36)
        Me.trackDMX_10.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_10.MaxValue = 255
        Me.trackDMX_10.Name = "trackDMX_10"
        Me.trackDMX_10.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_10.ShowFocus = False
        Me.trackDMX_10.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient17.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient17.ColorB = System.Drawing.Color.Black
        Me.trackDMX_10.SliderColorHigh = ColorLinearGradient17
        ColorLinearGradient18.ColorA = System.Drawing.Color.Black
        ColorLinearGradient18.ColorB = System.Drawing.Color.Red
        Me.trackDMX_10.SliderColorLow = ColorLinearGradient18
        Me.trackDMX_10.SliderFocalPt = CType(resources.GetObject("trackDMX_10.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_10.SliderHighlightPt = CType(resources.GetObject("trackDMX_10.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_10.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_10.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_10.SliderWidthHigh = 10.0!
        Me.trackDMX_10.SliderWidthLow = 10.0!
        Me.trackDMX_10.TabIndex = 44
        Me.trackDMX_10.TickColor = System.Drawing.Color.White
        Me.trackDMX_10.TickInterval = 25
        Me.trackDMX_10.TickThickness = 1.0!
        Me.trackDMX_10.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_10.Value = 0
        Me.trackDMX_10.ValueAdjusted = 0.0!
        Me.trackDMX_10.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_10.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_10.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_10.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_10.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_10.ValueStrFormat = Nothing
        '
        'trackDMX_06
        '
        Me.trackDMX_06.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_06.BorderColor = System.Drawing.Color.White
        Me.trackDMX_06.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_06.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack28.Border = System.Drawing.Color.WhiteSmoke
        ColorPack28.Face = System.Drawing.Color.Black
        ColorPack28.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_06.ColorDown = ColorPack28
        ColorPack29.Border = System.Drawing.Color.WhiteSmoke
        ColorPack29.Face = System.Drawing.Color.Black
        ColorPack29.Highlight = System.Drawing.Color.Red
        Me.trackDMX_06.ColorHover = ColorPack29
        ColorPack30.Border = System.Drawing.Color.DimGray
        ColorPack30.Face = System.Drawing.Color.Black
        ColorPack30.Highlight = System.Drawing.Color.Red
        Me.trackDMX_06.ColorUp = ColorPack30
        Me.trackDMX_06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_06.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_06.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_06.JumpToMouse = True
        Me.trackDMX_06.Label = ""
        Me.trackDMX_06.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_06.Location = New System.Drawing.Point(267, 36)
        Me.trackDMX_06.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_06.MaxValue = 255
        Me.trackDMX_06.Name = "trackDMX_06"
        Me.trackDMX_06.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_06.ShowFocus = False
        Me.trackDMX_06.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient19.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient19.ColorB = System.Drawing.Color.Black
        Me.trackDMX_06.SliderColorHigh = ColorLinearGradient19
        ColorLinearGradient20.ColorA = System.Drawing.Color.Black
        ColorLinearGradient20.ColorB = System.Drawing.Color.Red
        Me.trackDMX_06.SliderColorLow = ColorLinearGradient20
        Me.trackDMX_06.SliderFocalPt = CType(resources.GetObject("trackDMX_06.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_06.SliderHighlightPt = CType(resources.GetObject("trackDMX_06.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_06.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_06.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_06.SliderWidthHigh = 10.0!
        Me.trackDMX_06.SliderWidthLow = 10.0!
        Me.trackDMX_06.TabIndex = 40
        Me.trackDMX_06.TickColor = System.Drawing.Color.White
        Me.trackDMX_06.TickInterval = 25
        Me.trackDMX_06.TickThickness = 1.0!
        Me.trackDMX_06.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_06.Value = 0
        Me.trackDMX_06.ValueAdjusted = 0.0!
        Me.trackDMX_06.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_06.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_06.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_06.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_06.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_06.ValueStrFormat = Nothing
        '
        'trackDMX_07
        '
        Me.trackDMX_07.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_07.BorderColor = System.Drawing.Color.White
        Me.trackDMX_07.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_07.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack31.Border = System.Drawing.Color.WhiteSmoke
        ColorPack31.Face = System.Drawing.Color.Black
        ColorPack31.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_07.ColorDown = ColorPack31
        ColorPack32.Border = System.Drawing.Color.WhiteSmoke
        ColorPack32.Face = System.Drawing.Color.Black
        ColorPack32.Highlight = System.Drawing.Color.Red
        Me.trackDMX_07.ColorHover = ColorPack32
        ColorPack33.Border = System.Drawing.Color.DimGray
        ColorPack33.Face = System.Drawing.Color.Black
        ColorPack33.Highlight = System.Drawing.Color.Red
        Me.trackDMX_07.ColorUp = ColorPack33
        Me.trackDMX_07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_07.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_07.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_07.JumpToMouse = True
        Me.trackDMX_07.Label = ""
        Me.trackDMX_07.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_07.Location = New System.Drawing.Point(320, 36)
        Me.trackDMX_07.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_07.MaxValue = 255
        Me.trackDMX_07.Name = "trackDMX_07"
        Me.trackDMX_07.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_07.ShowFocus = False
        Me.trackDMX_07.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient21.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient21.ColorB = System.Drawing.Color.Black
        Me.trackDMX_07.SliderColorHigh = ColorLinearGradient21
        ColorLinearGradient22.ColorA = System.Drawing.Color.Black
        ColorLinearGradient22.ColorB = System.Drawing.Color.Red
        Me.trackDMX_07.SliderColorLow = ColorLinearGradient22
        Me.trackDMX_07.SliderFocalPt = CType(resources.GetObject("trackDMX_07.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_07.SliderHighlightPt = CType(resources.GetObject("trackDMX_07.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_07.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_07.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_07.SliderWidthHigh = 10.0!
        Me.trackDMX_07.SliderWidthLow = 10.0!
        Me.trackDMX_07.TabIndex = 41
        Me.trackDMX_07.TickColor = System.Drawing.Color.White
        Me.trackDMX_07.TickInterval = 25
        Me.trackDMX_07.TickThickness = 1.0!
        Me.trackDMX_07.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_07.Value = 0
        Me.trackDMX_07.ValueAdjusted = 0.0!
        Me.trackDMX_07.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_07.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_07.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_07.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_07.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_07.ValueStrFormat = Nothing
        '
        'trackDMX_09
        '
        Me.trackDMX_09.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_09.BorderColor = System.Drawing.Color.White
        Me.trackDMX_09.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_09.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack34.Border = System.Drawing.Color.WhiteSmoke
        ColorPack34.Face = System.Drawing.Color.Black
        ColorPack34.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_09.ColorDown = ColorPack34
        ColorPack35.Border = System.Drawing.Color.WhiteSmoke
        ColorPack35.Face = System.Drawing.Color.Black
        ColorPack35.Highlight = System.Drawing.Color.Red
        Me.trackDMX_09.ColorHover = ColorPack35
        ColorPack36.Border = System.Drawing.Color.DimGray
        ColorPack36.Face = System.Drawing.Color.Black
        ColorPack36.Highlight = System.Drawing.Color.Red
        Me.trackDMX_09.ColorUp = ColorPack36
        Me.trackDMX_09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_09.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_09.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_09.JumpToMouse = True
        Me.trackDMX_09.Label = ""
        Me.trackDMX_09.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_09.Location = New System.Drawing.Point(426, 36)
        Me.trackDMX_09.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_09.MaxValue = 255
        Me.trackDMX_09.Name = "trackDMX_09"
        Me.trackDMX_09.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_09.ShowFocus = False
        Me.trackDMX_09.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient23.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient23.ColorB = System.Drawing.Color.Black
        Me.trackDMX_09.SliderColorHigh = ColorLinearGradient23
        ColorLinearGradient24.ColorA = System.Drawing.Color.Black
        ColorLinearGradient24.ColorB = System.Drawing.Color.Red
        Me.trackDMX_09.SliderColorLow = ColorLinearGradient24
        Me.trackDMX_09.SliderFocalPt = CType(resources.GetObject("trackDMX_09.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_09.SliderHighlightPt = CType(resources.GetObject("trackDMX_09.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_09.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_09.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_09.SliderWidthHigh = 10.0!
        Me.trackDMX_09.SliderWidthLow = 10.0!
        Me.trackDMX_09.TabIndex = 43
        Me.trackDMX_09.TickColor = System.Drawing.Color.White
        Me.trackDMX_09.TickInterval = 25
        Me.trackDMX_09.TickThickness = 1.0!
        Me.trackDMX_09.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_09.Value = 0
        Me.trackDMX_09.ValueAdjusted = 0.0!
        Me.trackDMX_09.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_09.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_09.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_09.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_09.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_09.ValueStrFormat = Nothing
        '
        'trackDMX_08
        '
        Me.trackDMX_08.BackColor = System.Drawing.Color.Transparent
        Me.trackDMX_08.BorderColor = System.Drawing.Color.White
        Me.trackDMX_08.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.trackDMX_08.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.SolidFacial
        ColorPack37.Border = System.Drawing.Color.WhiteSmoke
        ColorPack37.Face = System.Drawing.Color.Black
        ColorPack37.Highlight = System.Drawing.Color.Lime
        Me.trackDMX_08.ColorDown = ColorPack37
        ColorPack38.Border = System.Drawing.Color.WhiteSmoke
        ColorPack38.Face = System.Drawing.Color.Black
        ColorPack38.Highlight = System.Drawing.Color.Red
        Me.trackDMX_08.ColorHover = ColorPack38
        ColorPack39.Border = System.Drawing.Color.DimGray
        ColorPack39.Face = System.Drawing.Color.Black
        ColorPack39.Highlight = System.Drawing.Color.Red
        Me.trackDMX_08.ColorUp = ColorPack39
        Me.trackDMX_08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trackDMX_08.FloatValueFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_08.FloatValueFontColor = System.Drawing.Color.White
        Me.trackDMX_08.JumpToMouse = True
        Me.trackDMX_08.Label = ""
        Me.trackDMX_08.LabelFont = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_08.Location = New System.Drawing.Point(373, 36)
        Me.trackDMX_08.Margin = New System.Windows.Forms.Padding(0)
        Me.trackDMX_08.MaxValue = 255
        Me.trackDMX_08.Name = "trackDMX_08"
        Me.trackDMX_08.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackDMX_08.ShowFocus = False
        Me.trackDMX_08.Size = New System.Drawing.Size(51, 316)
        ColorLinearGradient25.ColorA = System.Drawing.Color.LawnGreen
        ColorLinearGradient25.ColorB = System.Drawing.Color.Black
        Me.trackDMX_08.SliderColorHigh = ColorLinearGradient25
        ColorLinearGradient26.ColorA = System.Drawing.Color.Black
        ColorLinearGradient26.ColorB = System.Drawing.Color.Red
        Me.trackDMX_08.SliderColorLow = ColorLinearGradient26
        Me.trackDMX_08.SliderFocalPt = CType(resources.GetObject("trackDMX_08.SliderFocalPt"), System.Drawing.PointF)
        Me.trackDMX_08.SliderHighlightPt = CType(resources.GetObject("trackDMX_08.SliderHighlightPt"), System.Drawing.PointF)
        Me.trackDMX_08.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.trackDMX_08.SliderSize = New System.Drawing.Size(25, 15)
        Me.trackDMX_08.SliderWidthHigh = 10.0!
        Me.trackDMX_08.SliderWidthLow = 10.0!
        Me.trackDMX_08.TabIndex = 42
        Me.trackDMX_08.TickColor = System.Drawing.Color.White
        Me.trackDMX_08.TickInterval = 25
        Me.trackDMX_08.TickThickness = 1.0!
        Me.trackDMX_08.TickType = gTrackBar.gTrackBar.eTickType.Edge_Both
        Me.trackDMX_08.Value = 0
        Me.trackDMX_08.ValueAdjusted = 0.0!
        Me.trackDMX_08.ValueBox = gTrackBar.gTrackBar.eValueBox.Top
        Me.trackDMX_08.ValueBoxBorder = System.Drawing.Color.Black
        Me.trackDMX_08.ValueBoxFont = New System.Drawing.Font("Comic Sans MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackDMX_08.ValueBoxFontColor = System.Drawing.Color.Black
        Me.trackDMX_08.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.None
        Me.trackDMX_08.ValueStrFormat = Nothing
        '
        'lblTrack_01
        '
        Me.lblTrack_01.AutoSize = True
        Me.lblTrack_01.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_01.CausesValidation = False
        Me.lblTrack_01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_01.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_01.ForeColor = System.Drawing.Color.White
        Me.lblTrack_01.Location = New System.Drawing.Point(5, 2)
        Me.lblTrack_01.Name = "lblTrack_01"
        Me.lblTrack_01.Size = New System.Drawing.Size(45, 32)
        Me.lblTrack_01.TabIndex = 47
        Me.lblTrack_01.Text = "1"
        Me.lblTrack_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrack_12
        '
        Me.lblTrack_12.AutoSize = True
        Me.lblTrack_12.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_12.CausesValidation = False
        Me.lblTrack_12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrack_12.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrack_12.ForeColor = System.Drawing.Color.White
        Me.lblTrack_12.Location = New System.Drawing.Point(588, 2)
        Me.lblTrack_12.Name = "lblTrack_12"
        Me.lblTrack_12.Size = New System.Drawing.Size(47, 32)
        Me.lblTrack_12.TabIndex = 58
        Me.lblTrack_12.Text = "12"
        Me.lblTrack_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radHScroll
        '
        Me.radHScroll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radHScroll.LargeChange = 1
        Me.radHScroll.Location = New System.Drawing.Point(3, 1)
        Me.radHScroll.Margin = New System.Windows.Forms.Padding(0)
        Me.radHScroll.Maximum = 42
        Me.radHScroll.Name = "radHScroll"
        Me.radHScroll.Size = New System.Drawing.Size(634, 24)
        Me.radHScroll.TabIndex = 0
        Me.radHScroll.Text = "RadHScrollBar1"
        '
        'LauncherGroup
        '
        Me.LauncherGroup.AccessibleDescription = "Launcher"
        Me.LauncherGroup.AccessibleName = "Launcher"
        Me.LauncherGroup.CellSize = New System.Drawing.Size(155, 155)
        Me.LauncherGroup.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LauncherGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LauncherGroup.Items.AddRange(New Telerik.WinControls.RadItem() {Me.radTile_FIX, Me.radTile_DMX, Me.radTile_SERVICE, Me.radTile_MAP, Me.radTile_DOWNLOADS})
        Me.LauncherGroup.Margin = New System.Windows.Forms.Padding(100, 130, 65, 0)
        Me.LauncherGroup.Name = "LauncherGroup"
        Me.LauncherGroup.RowsCount = 2
        Me.LauncherGroup.Text = ""
        '
        'radTile_FIX
        '
        Me.radTile_FIX.AccessibleDescription = "FIX Remoter"
        Me.radTile_FIX.AccessibleName = "FIX Remoter"
        Me.radTile_FIX.AutoSize = False
        Me.radTile_FIX.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.radTile_FIX.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.radTile_FIX.BackgroundImage = Nothing
        Me.radTile_FIX.BorderColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.radTile_FIX.BorderColor2 = System.Drawing.SystemColors.ControlDark
        Me.radTile_FIX.BorderColor3 = System.Drawing.SystemColors.ControlDark
        Me.radTile_FIX.BorderColor4 = System.Drawing.SystemColors.ControlDark
        Me.radTile_FIX.BorderGradientStyle = Telerik.WinControls.GradientStyles.Solid
        Me.radTile_FIX.Bounds = New System.Drawing.Rectangle(0, 0, 300, 145)
        Me.radTile_FIX.CellPadding = New System.Windows.Forms.Padding(5)
        Me.radTile_FIX.DrawBorder = True
        Me.radTile_FIX.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTile_FIX.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.radTile_FIX.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.radTile_FIX.Name = "radTile_FIX"
        Me.radTile_FIX.Padding = New System.Windows.Forms.Padding(15, 15, 15, 10)
        Me.radTile_FIX.Text = "Fixture Remote"
        Me.radTile_FIX.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.radTile_FIX.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.radTile_FIX.TextWrap = True
        '
        'radTile_DMX
        '
        Me.radTile_DMX.AccessibleDescription = "DMX Controller"
        Me.radTile_DMX.AccessibleName = "DMX Controller"
        Me.radTile_DMX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.radTile_DMX.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.radTile_DMX.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.radTile_DMX.CellPadding = New System.Windows.Forms.Padding(5)
        Me.radTile_DMX.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTile_DMX.GradientStyle = Telerik.WinControls.GradientStyles.Linear
        Me.radTile_DMX.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.radTile_DMX.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.radTile_DMX.Name = "radTile_DMX"
        Me.radTile_DMX.Padding = New System.Windows.Forms.Padding(15, 15, 15, 10)
        Me.radTile_DMX.Row = 1
        Me.radTile_DMX.Text = "1-512 DMX Channels"
        Me.radTile_DMX.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.radTile_DMX.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.radTile_DMX.TextWrap = True
        '
        'radTile_SERVICE
        '
        Me.radTile_SERVICE.AccessibleDescription = "Links"
        Me.radTile_SERVICE.AccessibleName = "Links"
        Me.radTile_SERVICE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.radTile_SERVICE.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.radTile_SERVICE.BackgroundImage = Nothing
        Me.radTile_SERVICE.BorderColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.radTile_SERVICE.CellPadding = New System.Windows.Forms.Padding(5)
        Me.radTile_SERVICE.Column = 2
        Me.radTile_SERVICE.DisabledTextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.radTile_SERVICE.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTile_SERVICE.GradientStyle = Telerik.WinControls.GradientStyles.Linear
        Me.radTile_SERVICE.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.radTile_SERVICE.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.radTile_SERVICE.Name = "radTile_SERVICE"
        Me.radTile_SERVICE.Padding = New System.Windows.Forms.Padding(15, 15, 15, 10)
        Me.radTile_SERVICE.Row = 1
        Me.radTile_SERVICE.Text = "Service Links"
        Me.radTile_SERVICE.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.radTile_SERVICE.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.radTile_SERVICE.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.radTile_SERVICE.TextWrap = True
        '
        'radTile_MAP
        '
        Me.radTile_MAP.AccessibleDescription = "FIX Map"
        Me.radTile_MAP.AccessibleName = "FIX Map"
        Me.radTile_MAP.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.radTile_MAP.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.radTile_MAP.BorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.radTile_MAP.CellPadding = New System.Windows.Forms.Padding(5)
        Me.radTile_MAP.Column = 2
        Me.radTile_MAP.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTile_MAP.GradientStyle = Telerik.WinControls.GradientStyles.Linear
        Me.radTile_MAP.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.radTile_MAP.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.radTile_MAP.Name = "radTile_MAP"
        Me.radTile_MAP.Padding = New System.Windows.Forms.Padding(15, 15, 15, 10)
        Me.radTile_MAP.Text = "Fixture Select"
        Me.radTile_MAP.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.radTile_MAP.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.radTile_MAP.TextWrap = True
        '
        'radTile_DOWNLOADS
        '
        Me.radTile_DOWNLOADS.AccessibleDescription = "DMX512 Download Links"
        Me.radTile_DOWNLOADS.AccessibleName = "DMX512 Download Links"
        Me.radTile_DOWNLOADS.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.radTile_DOWNLOADS.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.radTile_DOWNLOADS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.radTile_DOWNLOADS.CellPadding = New System.Windows.Forms.Padding(5)
        Me.radTile_DOWNLOADS.Column = 1
        Me.radTile_DOWNLOADS.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTile_DOWNLOADS.GradientStyle = Telerik.WinControls.GradientStyles.Linear
        Me.radTile_DOWNLOADS.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.radTile_DOWNLOADS.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.radTile_DOWNLOADS.Name = "radTile_DOWNLOADS"
        Me.radTile_DOWNLOADS.Padding = New System.Windows.Forms.Padding(15, 15, 15, 10)
        Me.radTile_DOWNLOADS.Row = 1
        Me.radTile_DOWNLOADS.Text = "DMX512 Download Links"
        Me.radTile_DOWNLOADS.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.radTile_DOWNLOADS.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.radTile_DOWNLOADS.TextWrap = True
        '
        'RadTileElement2
        '
        Me.RadTileElement2.AccessibleDescription = "RadTileElement2"
        Me.RadTileElement2.AccessibleName = "RadTileElement2"
        Me.RadTileElement2.Name = "RadTileElement2"
        Me.RadTileElement2.Text = "RadTileElement2"
        '
        'vbLauncher
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1988, 882)
        Me.Controls.Add(Me.radPanorama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "vbLauncher"
        Me.Opacity = 0.0R
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PribeTix"
        CType(Me.radPanorama, System.ComponentModel.ISupportInitialize).EndInit()
        Me.radPanorama.ResumeLayout(False)
        Me.radPanorama.PerformLayout()
        Me.panelLINK_DEL.ResumeLayout(False)
        Me.panelLINK_DMX.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.pictLink_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictLink_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictLink_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelMAP.ResumeLayout(False)
        Me.panelFIX.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.btnLINK_Web, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLINK_Man, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.btnSCAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.panelRemoter.ResumeLayout(False)
        Me.panel_Display_SEG.ResumeLayout(False)
        Me.panelDisplay_Char4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.layoutTasti.ResumeLayout(False)
        CType(Me.btnPIU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMENU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnENTER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMENO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbScansione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDMX.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.radHScroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
