Partial Class frmConstellations
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConstellations))
        Me.StatusStripCurrObjects = New System.Windows.Forms.StatusStrip()
        Me.currRA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.currDec = New System.Windows.Forms.ToolStripStatusLabel()
        Me.currObject = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.pbSplash = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.DVGConst = New System.Windows.Forms.DataGridView()
        Me.groupBoxObjects = New System.Windows.Forms.GroupBox()
        Me.lblCurrObjHerschel = New System.Windows.Forms.Label()
        Me.lblMyObject = New System.Windows.Forms.Label()
        Me.lblCurrObjGVCS = New System.Windows.Forms.Label()
        Me.lblCurrObjectsLX200AlignStars = New System.Windows.Forms.Label()
        Me.lblCurrObjTychoStars = New System.Windows.Forms.Label()
        Me.lblCurrObjNGC = New System.Windows.Forms.Label()
        Me.lblCurrObjCaldwell = New System.Windows.Forms.Label()
        Me.lblCurrObjMessier = New System.Windows.Forms.Label()
        Me.lblCurrObjBrightStars = New System.Windows.Forms.Label()
        Me.picConstVis = New System.Windows.Forms.PictureBox()
        Me.ToolStripOptions = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.starMag = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.starOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ShowBrightStars = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowBrightStarNames = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowTycho2Stars = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowVariableStars = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDoubleStars = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLX200AlignStars = New System.Windows.Forms.ToolStripMenuItem()
        Me.deepSkyOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ShowMessier = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowCaldwell = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHerschel400 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowNGC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowMyObjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.constOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ShowConstellationBorders = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowConstellationShapes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowRADecGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNGCFilter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnFindObject = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnListObjects = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnMyObjects = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrint = New System.Windows.Forms.ToolStripSplitButton()
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScalePageToFitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowBlackOnWhite2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.StartMaximisedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.showBlackOnWhite = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnHelp = New System.Windows.Forms.ToolStripDropDownButton()
        Me.HelpHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpDonations = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpWebSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStripCurrObjects.SuspendLayout()
        Me.ToolStripContainer.ContentPanel.SuspendLayout()
        Me.ToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer.SuspendLayout()
        CType(Me.pbSplash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVGConst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBoxObjects.SuspendLayout()
        CType(Me.picConstVis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStripCurrObjects
        '
        Me.StatusStripCurrObjects.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.currRA, Me.currDec, Me.currObject})
        Me.StatusStripCurrObjects.Location = New System.Drawing.Point(0, 640)
        Me.StatusStripCurrObjects.Name = "StatusStripCurrObjects"
        Me.StatusStripCurrObjects.Size = New System.Drawing.Size(934, 22)
        Me.StatusStripCurrObjects.TabIndex = 0
        Me.StatusStripCurrObjects.Text = "StatusStrip1"
        '
        'currRA
        '
        Me.currRA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.currRA.Name = "currRA"
        Me.currRA.Size = New System.Drawing.Size(25, 17)
        Me.currRA.Text = "RA:"
        '
        'currDec
        '
        Me.currDec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.currDec.Name = "currDec"
        Me.currDec.Size = New System.Drawing.Size(30, 17)
        Me.currDec.Text = "Dec:"
        '
        'currObject
        '
        Me.currObject.BackColor = System.Drawing.SystemColors.Control
        Me.currObject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.currObject.Name = "currObject"
        Me.currObject.Size = New System.Drawing.Size(864, 17)
        Me.currObject.Spring = True
        Me.currObject.Text = "Object:"
        Me.currObject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripContainer
        '
        '
        'ToolStripContainer.ContentPanel
        '
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.pbSplash)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Label1)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.btnRefresh)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.DVGConst)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.groupBoxObjects)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.picConstVis)
        Me.ToolStripContainer.ContentPanel.Size = New System.Drawing.Size(934, 615)
        Me.ToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer.Name = "ToolStripContainer"
        Me.ToolStripContainer.Size = New System.Drawing.Size(934, 640)
        Me.ToolStripContainer.TabIndex = 1
        Me.ToolStripContainer.Text = "ToolStripContainer1"
        '
        'ToolStripContainer.TopToolStripPanel
        '
        Me.ToolStripContainer.TopToolStripPanel.BackColor = System.Drawing.Color.SkyBlue
        Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.ToolStripOptions)
        '
        'pbSplash
        '
        Me.pbSplash.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbSplash.BackColor = System.Drawing.Color.Black
        Me.pbSplash.BackgroundImage = My.Resources.Resources.banner
        Me.pbSplash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbSplash.Location = New System.Drawing.Point(340, 165)
        Me.pbSplash.Name = "pbSplash"
        Me.pbSplash.Size = New System.Drawing.Size(411, 259)
        Me.pbSplash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbSplash.TabIndex = 6
        Me.pbSplash.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 593)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(324, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "To Zoom: Use Mouse left button to draw box. Double click to reset."
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Location = New System.Drawing.Point(3, 339)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(146, 23)
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "Reset"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'DVGConst
        '
        Me.DVGConst.AllowUserToAddRows = False
        Me.DVGConst.AllowUserToDeleteRows = False
        Me.DVGConst.AllowUserToResizeColumns = False
        Me.DVGConst.AllowUserToResizeRows = False
        Me.DVGConst.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DVGConst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DVGConst.Location = New System.Drawing.Point(3, 3)
        Me.DVGConst.MultiSelect = False
        Me.DVGConst.Name = "DVGConst"
        Me.DVGConst.ReadOnly = True
        Me.DVGConst.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DVGConst.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DVGConst.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DVGConst.ShowEditingIcon = False
        Me.DVGConst.Size = New System.Drawing.Size(146, 328)
        Me.DVGConst.TabIndex = 1
        '
        'groupBoxObjects
        '
        Me.groupBoxObjects.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.groupBoxObjects.Controls.Add(Me.lblCurrObjHerschel)
        Me.groupBoxObjects.Controls.Add(Me.lblMyObject)
        Me.groupBoxObjects.Controls.Add(Me.lblCurrObjGVCS)
        Me.groupBoxObjects.Controls.Add(Me.lblCurrObjectsLX200AlignStars)
        Me.groupBoxObjects.Controls.Add(Me.lblCurrObjTychoStars)
        Me.groupBoxObjects.Controls.Add(Me.lblCurrObjNGC)
        Me.groupBoxObjects.Controls.Add(Me.lblCurrObjCaldwell)
        Me.groupBoxObjects.Controls.Add(Me.lblCurrObjMessier)
        Me.groupBoxObjects.Controls.Add(Me.lblCurrObjBrightStars)
        Me.groupBoxObjects.Location = New System.Drawing.Point(2, 368)
        Me.groupBoxObjects.Name = "groupBoxObjects"
        Me.groupBoxObjects.Size = New System.Drawing.Size(147, 222)
        Me.groupBoxObjects.TabIndex = 2
        Me.groupBoxObjects.TabStop = False
        Me.groupBoxObjects.Text = "Objects Displayed"
        '
        'lblCurrObjHerschel
        '
        Me.lblCurrObjHerschel.AutoSize = True
        Me.lblCurrObjHerschel.Location = New System.Drawing.Point(11, 109)
        Me.lblCurrObjHerschel.Name = "lblCurrObjHerschel"
        Me.lblCurrObjHerschel.Size = New System.Drawing.Size(61, 13)
        Me.lblCurrObjHerschel.TabIndex = 9
        Me.lblCurrObjHerschel.Text = "Herschel: 0"
        '
        'lblMyObject
        '
        Me.lblMyObject.AutoSize = True
        Me.lblMyObject.Location = New System.Drawing.Point(11, 153)
        Me.lblMyObject.Name = "lblMyObject"
        Me.lblMyObject.Size = New System.Drawing.Size(72, 13)
        Me.lblMyObject.TabIndex = 8
        Me.lblMyObject.Text = "My Objects: 0"
        '
        'lblCurrObjGVCS
        '
        Me.lblCurrObjGVCS.AutoSize = True
        Me.lblCurrObjGVCS.Location = New System.Drawing.Point(11, 197)
        Me.lblCurrObjGVCS.Name = "lblCurrObjGVCS"
        Me.lblCurrObjGVCS.Size = New System.Drawing.Size(75, 13)
        Me.lblCurrObjGVCS.TabIndex = 7
        Me.lblCurrObjGVCS.Text = "GCVS Stars: 0"
        '
        'lblCurrObjectsLX200AlignStars
        '
        Me.lblCurrObjectsLX200AlignStars.AutoSize = True
        Me.lblCurrObjectsLX200AlignStars.Location = New System.Drawing.Point(11, 175)
        Me.lblCurrObjectsLX200AlignStars.Name = "lblCurrObjectsLX200AlignStars"
        Me.lblCurrObjectsLX200AlignStars.Size = New System.Drawing.Size(103, 13)
        Me.lblCurrObjectsLX200AlignStars.TabIndex = 6
        Me.lblCurrObjectsLX200AlignStars.Text = "LX200 Align Stars: 0"
        '
        'lblCurrObjTychoStars
        '
        Me.lblCurrObjTychoStars.AutoSize = True
        Me.lblCurrObjTychoStars.Location = New System.Drawing.Point(11, 43)
        Me.lblCurrObjTychoStars.Name = "lblCurrObjTychoStars"
        Me.lblCurrObjTychoStars.Size = New System.Drawing.Size(85, 13)
        Me.lblCurrObjTychoStars.TabIndex = 4
        Me.lblCurrObjTychoStars.Text = "Tycho-2 Stars: 0"
        '
        'lblCurrObjNGC
        '
        Me.lblCurrObjNGC.AutoSize = True
        Me.lblCurrObjNGC.Location = New System.Drawing.Point(11, 131)
        Me.lblCurrObjNGC.Name = "lblCurrObjNGC"
        Me.lblCurrObjNGC.Size = New System.Drawing.Size(42, 13)
        Me.lblCurrObjNGC.TabIndex = 3
        Me.lblCurrObjNGC.Text = "NGC: 0"
        '
        'lblCurrObjCaldwell
        '
        Me.lblCurrObjCaldwell.AutoSize = True
        Me.lblCurrObjCaldwell.Location = New System.Drawing.Point(11, 87)
        Me.lblCurrObjCaldwell.Name = "lblCurrObjCaldwell"
        Me.lblCurrObjCaldwell.Size = New System.Drawing.Size(58, 13)
        Me.lblCurrObjCaldwell.TabIndex = 2
        Me.lblCurrObjCaldwell.Text = "Caldwell: 0"
        '
        'lblCurrObjMessier
        '
        Me.lblCurrObjMessier.AutoSize = True
        Me.lblCurrObjMessier.Location = New System.Drawing.Point(11, 65)
        Me.lblCurrObjMessier.Name = "lblCurrObjMessier"
        Me.lblCurrObjMessier.Size = New System.Drawing.Size(55, 13)
        Me.lblCurrObjMessier.TabIndex = 1
        Me.lblCurrObjMessier.Text = "Messier: 0"
        '
        'lblCurrObjBrightStars
        '
        Me.lblCurrObjBrightStars.AutoSize = True
        Me.lblCurrObjBrightStars.Location = New System.Drawing.Point(11, 21)
        Me.lblCurrObjBrightStars.Name = "lblCurrObjBrightStars"
        Me.lblCurrObjBrightStars.Size = New System.Drawing.Size(73, 13)
        Me.lblCurrObjBrightStars.TabIndex = 0
        Me.lblCurrObjBrightStars.Text = "Bright Stars: 0"
        '
        'picConstVis
        '
        Me.picConstVis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picConstVis.BackColor = System.Drawing.Color.Black
        Me.picConstVis.Location = New System.Drawing.Point(155, 3)
        Me.picConstVis.Name = "picConstVis"
        Me.picConstVis.Size = New System.Drawing.Size(775, 587)
        Me.picConstVis.TabIndex = 1
        Me.picConstVis.TabStop = False
        '
        'ToolStripOptions
        '
        Me.ToolStripOptions.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ToolStripOptions.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripOptions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.starMag, Me.ToolStripSeparator2, Me.starOptions, Me.deepSkyOptions, Me.constOptions, Me.ToolStripSeparator3, Me.btnNGCFilter, Me.ToolStripSeparator4, Me.btnFindObject, Me.ToolStripSeparator5, Me.btnListObjects, Me.ToolStripSeparator1, Me.btnMyObjects, Me.ToolStripSeparator6, Me.btnPrint, Me.ToolStripSeparator7, Me.ToolStripDropDownButton2, Me.btnHelp})
        Me.ToolStripOptions.Location = New System.Drawing.Point(3, 0)
        Me.ToolStripOptions.Name = "ToolStripOptions"
        Me.ToolStripOptions.Size = New System.Drawing.Size(853, 25)
        Me.ToolStripOptions.TabIndex = 2
        Me.ToolStripOptions.Text = "Options"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(123, 22)
        Me.ToolStripLabel1.Text = "Tycho-2 Stars to Mag:"
        '
        'starMag
        '
        Me.starMag.AutoSize = False
        Me.starMag.BackColor = System.Drawing.SystemColors.Control
        Me.starMag.DropDownWidth = 150
        Me.starMag.IntegralHeight = False
        Me.starMag.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.starMag.MaxDropDownItems = 13
        Me.starMag.MaxLength = 2
        Me.starMag.Name = "starMag"
        Me.starMag.Size = New System.Drawing.Size(40, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'starOptions
        '
        Me.starOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.starOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowBrightStars, Me.ShowBrightStarNames, Me.ShowTycho2Stars, Me.ShowVariableStars, Me.ShowDoubleStars, Me.ShowLX200AlignStars})
        Me.starOptions.Image = CType(resources.GetObject("starOptions.Image"), System.Drawing.Image)
        Me.starOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.starOptions.Name = "starOptions"
        Me.starOptions.Size = New System.Drawing.Size(45, 22)
        Me.starOptions.Text = "Stars"
        Me.starOptions.ToolTipText = "Star Options"
        '
        'ShowBrightStars
        '
        Me.ShowBrightStars.Checked = True
        Me.ShowBrightStars.CheckOnClick = True
        Me.ShowBrightStars.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowBrightStars.Name = "ShowBrightStars"
        Me.ShowBrightStars.Size = New System.Drawing.Size(242, 22)
        Me.ShowBrightStars.Text = "Show Bright Stars (to mag 3.5)"
        '
        'ShowBrightStarNames
        '
        Me.ShowBrightStarNames.Checked = True
        Me.ShowBrightStarNames.CheckOnClick = True
        Me.ShowBrightStarNames.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowBrightStarNames.Name = "ShowBrightStarNames"
        Me.ShowBrightStarNames.Size = New System.Drawing.Size(242, 22)
        Me.ShowBrightStarNames.Text = "Show Bright Star Names"
        '
        'ShowTycho2Stars
        '
        Me.ShowTycho2Stars.Checked = True
        Me.ShowTycho2Stars.CheckOnClick = True
        Me.ShowTycho2Stars.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowTycho2Stars.Name = "ShowTycho2Stars"
        Me.ShowTycho2Stars.Size = New System.Drawing.Size(242, 22)
        Me.ShowTycho2Stars.Text = "Show Tycho-2 Stars (to mag 11)"
        '
        'ShowVariableStars
        '
        Me.ShowVariableStars.CheckOnClick = True
        Me.ShowVariableStars.Name = "ShowVariableStars"
        Me.ShowVariableStars.Size = New System.Drawing.Size(242, 22)
        Me.ShowVariableStars.Text = "Show GCVS Variable Stars"
        '
        'ShowDoubleStars
        '
        Me.ShowDoubleStars.CheckOnClick = True
        Me.ShowDoubleStars.Name = "ShowDoubleStars"
        Me.ShowDoubleStars.Size = New System.Drawing.Size(242, 22)
        Me.ShowDoubleStars.Text = "Show Best Double Stars"
        '
        'ShowLX200AlignStars
        '
        Me.ShowLX200AlignStars.CheckOnClick = True
        Me.ShowLX200AlignStars.Name = "ShowLX200AlignStars"
        Me.ShowLX200AlignStars.Size = New System.Drawing.Size(242, 22)
        Me.ShowLX200AlignStars.Text = "Show LX200 Align Stars"
        '
        'deepSkyOptions
        '
        Me.deepSkyOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.deepSkyOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowMessier, Me.ShowCaldwell, Me.ShowHerschel400, Me.ShowNGC, Me.ShowMyObjects})
        Me.deepSkyOptions.Image = CType(resources.GetObject("deepSkyOptions.Image"), System.Drawing.Image)
        Me.deepSkyOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.deepSkyOptions.Name = "deepSkyOptions"
        Me.deepSkyOptions.Size = New System.Drawing.Size(68, 22)
        Me.deepSkyOptions.Text = "Deep Sky"
        Me.deepSkyOptions.ToolTipText = "Deep Sky Options"
        '
        'ShowMessier
        '
        Me.ShowMessier.Checked = True
        Me.ShowMessier.CheckOnClick = True
        Me.ShowMessier.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowMessier.Name = "ShowMessier"
        Me.ShowMessier.Size = New System.Drawing.Size(173, 22)
        Me.ShowMessier.Text = "Show Messier"
        '
        'ShowCaldwell
        '
        Me.ShowCaldwell.Checked = True
        Me.ShowCaldwell.CheckOnClick = True
        Me.ShowCaldwell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowCaldwell.Name = "ShowCaldwell"
        Me.ShowCaldwell.Size = New System.Drawing.Size(173, 22)
        Me.ShowCaldwell.Text = "Show Caldwell"
        '
        'ShowHerschel400
        '
        Me.ShowHerschel400.CheckOnClick = True
        Me.ShowHerschel400.Name = "ShowHerschel400"
        Me.ShowHerschel400.Size = New System.Drawing.Size(173, 22)
        Me.ShowHerschel400.Text = "Show Herschel 400"
        '
        'ShowNGC
        '
        Me.ShowNGC.CheckOnClick = True
        Me.ShowNGC.Name = "ShowNGC"
        Me.ShowNGC.Size = New System.Drawing.Size(173, 22)
        Me.ShowNGC.Text = "Show NGC"
        '
        'ShowMyObjects
        '
        Me.ShowMyObjects.CheckOnClick = True
        Me.ShowMyObjects.Name = "ShowMyObjects"
        Me.ShowMyObjects.Size = New System.Drawing.Size(173, 22)
        Me.ShowMyObjects.Text = "Show My Objects"
        '
        'constOptions
        '
        Me.constOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.constOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowConstellationBorders, Me.ShowConstellationShapes, Me.ShowRADecGrid})
        Me.constOptions.Image = CType(resources.GetObject("constOptions.Image"), System.Drawing.Image)
        Me.constOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.constOptions.Name = "constOptions"
        Me.constOptions.Size = New System.Drawing.Size(95, 22)
        Me.constOptions.Text = "Constellations"
        Me.constOptions.ToolTipText = "Constellation Options"
        '
        'ShowConstellationBorders
        '
        Me.ShowConstellationBorders.Checked = True
        Me.ShowConstellationBorders.CheckOnClick = True
        Me.ShowConstellationBorders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowConstellationBorders.Name = "ShowConstellationBorders"
        Me.ShowConstellationBorders.Size = New System.Drawing.Size(219, 22)
        Me.ShowConstellationBorders.Text = "Show Constellation Borders"
        '
        'ShowConstellationShapes
        '
        Me.ShowConstellationShapes.Checked = True
        Me.ShowConstellationShapes.CheckOnClick = True
        Me.ShowConstellationShapes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowConstellationShapes.Name = "ShowConstellationShapes"
        Me.ShowConstellationShapes.Size = New System.Drawing.Size(219, 22)
        Me.ShowConstellationShapes.Text = "Show Constellation Shapes"
        '
        'ShowRADecGrid
        '
        Me.ShowRADecGrid.CheckOnClick = True
        Me.ShowRADecGrid.Name = "ShowRADecGrid"
        Me.ShowRADecGrid.Size = New System.Drawing.Size(219, 22)
        Me.ShowRADecGrid.Text = "Show RA / Dec Grid"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnNGCFilter
        '
        Me.btnNGCFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnNGCFilter.Image = CType(resources.GetObject("btnNGCFilter.Image"), System.Drawing.Image)
        Me.btnNGCFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNGCFilter.Name = "btnNGCFilter"
        Me.btnNGCFilter.Size = New System.Drawing.Size(65, 22)
        Me.btnNGCFilter.Text = "NGC Filter"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnFindObject
        '
        Me.btnFindObject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnFindObject.Image = CType(resources.GetObject("btnFindObject.Image"), System.Drawing.Image)
        Me.btnFindObject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFindObject.Name = "btnFindObject"
        Me.btnFindObject.Size = New System.Drawing.Size(72, 22)
        Me.btnFindObject.Text = "Find Object"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'btnListObjects
        '
        Me.btnListObjects.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnListObjects.Image = CType(resources.GetObject("btnListObjects.Image"), System.Drawing.Image)
        Me.btnListObjects.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnListObjects.Name = "btnListObjects"
        Me.btnListObjects.Size = New System.Drawing.Size(72, 22)
        Me.btnListObjects.Text = "List Objects"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnMyObjects
        '
        Me.btnMyObjects.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnMyObjects.Image = CType(resources.GetObject("btnMyObjects.Image"), System.Drawing.Image)
        Me.btnMyObjects.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMyObjects.Name = "btnMyObjects"
        Me.btnMyObjects.Size = New System.Drawing.Size(71, 22)
        Me.btnMyObjects.Text = "My Objects"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'btnPrint
        '
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageSetupToolStripMenuItem, Me.ScalePageToFitToolStripMenuItem, Me.ShowBlackOnWhite2, Me.PrintPreviewToolStripMenuItem, Me.PrintToolStripMenuItem})
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(48, 22)
        Me.btnPrint.Text = "Print"
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PageSetupToolStripMenuItem.Text = "Page Setup"
        '
        'ScalePageToFitToolStripMenuItem
        '
        Me.ScalePageToFitToolStripMenuItem.Checked = True
        Me.ScalePageToFitToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ScalePageToFitToolStripMenuItem.Name = "ScalePageToFitToolStripMenuItem"
        Me.ScalePageToFitToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ScalePageToFitToolStripMenuItem.Text = "Scale to Fit Page"
        '
        'ShowBlackOnWhite2
        '
        Me.ShowBlackOnWhite2.Name = "ShowBlackOnWhite2"
        Me.ShowBlackOnWhite2.Size = New System.Drawing.Size(189, 22)
        Me.ShowBlackOnWhite2.Text = "Chart View (saves ink)"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Preview"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartMaximisedToolStripMenuItem, Me.showBlackOnWhite})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripDropDownButton2.Text = "Options"
        '
        'StartMaximisedToolStripMenuItem
        '
        Me.StartMaximisedToolStripMenuItem.Checked = My.MySettings.Default.MaximiseOnStartup
        Me.StartMaximisedToolStripMenuItem.CheckOnClick = True
        Me.StartMaximisedToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StartMaximisedToolStripMenuItem.Name = "StartMaximisedToolStripMenuItem"
        Me.StartMaximisedToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.StartMaximisedToolStripMenuItem.Text = "Start Maximised"
        '
        'showBlackOnWhite
        '
        Me.showBlackOnWhite.Name = "showBlackOnWhite"
        Me.showBlackOnWhite.Size = New System.Drawing.Size(225, 22)
        Me.showBlackOnWhite.Text = "Chart View (black and white)"
        '
        'btnHelp
        '
        Me.btnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpHelp, Me.helpAbout, Me.HelpDonations, Me.helpWebSite})
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(45, 22)
        Me.btnHelp.Text = "Help"
        Me.btnHelp.ToolTipText = "Help"
        '
        'HelpHelp
        '
        Me.HelpHelp.Name = "HelpHelp"
        Me.HelpHelp.Size = New System.Drawing.Size(182, 22)
        Me.HelpHelp.Text = "Help (pdf)"
        '
        'helpAbout
        '
        Me.helpAbout.Name = "helpAbout"
        Me.helpAbout.Size = New System.Drawing.Size(182, 22)
        Me.helpAbout.Text = "About"
        '
        'HelpDonations
        '
        Me.HelpDonations.Name = "HelpDonations"
        Me.HelpDonations.Size = New System.Drawing.Size(182, 22)
        Me.HelpDonations.Text = "Donations"
        '
        'helpWebSite
        '
        Me.helpWebSite.Name = "helpWebSite"
        Me.helpWebSite.Size = New System.Drawing.Size(182, 22)
        Me.helpWebSite.Text = "www.garvatia.co.uk"
        '
        'frmConstellations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 662)
        Me.Controls.Add(Me.ToolStripContainer)
        Me.Controls.Add(Me.StatusStripCurrObjects)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConstellations"
        Me.Text = "GarvaTia Constellations"
        Me.StatusStripCurrObjects.ResumeLayout(False)
        Me.StatusStripCurrObjects.PerformLayout()
        Me.ToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer.ContentPanel.PerformLayout()
        Me.ToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer.ResumeLayout(False)
        Me.ToolStripContainer.PerformLayout()
        CType(Me.pbSplash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVGConst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBoxObjects.ResumeLayout(False)
        Me.groupBoxObjects.PerformLayout()
        CType(Me.picConstVis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripOptions.ResumeLayout(False)
        Me.ToolStripOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
