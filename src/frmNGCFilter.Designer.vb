<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNGCFilter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNGCFilter))
        Me.ChkExcludeUnknownSize = New System.Windows.Forms.CheckBox
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.txtEstimatePcnt = New System.Windows.Forms.TextBox
        Me.txtEstimateTotal = New System.Windows.Forms.TextBox
        Me.CmdEstimateNGCTotal = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.ChkExcludeUnknownBrightness = New System.Windows.Forms.CheckBox
        Me.txtNGCBrightness = New System.Windows.Forms.TextBox
        Me.rgNGCBrightLeast = New System.Windows.Forms.RadioButton
        Me.sldNGCBrightness = New System.Windows.Forms.TrackBar
        Me.rgNGCBrightMost = New System.Windows.Forms.RadioButton
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.txtNGCSize = New System.Windows.Forms.TextBox
        Me.rgNGCSizeMost = New System.Windows.Forms.RadioButton
        Me.rgNGCSizeLeast = New System.Windows.Forms.RadioButton
        Me.SldNGCSize = New System.Windows.Forms.TrackBar
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.RgNGCFilterOff = New System.Windows.Forms.RadioButton
        Me.RgNGCFilterOn = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.chkUnknown = New System.Windows.Forms.CheckBox
        Me.chkGalaxy = New System.Windows.Forms.CheckBox
        Me.chkGlob = New System.Windows.Forms.CheckBox
        Me.chkOpenCluster = New System.Windows.Forms.CheckBox
        Me.chkPlanetaryNeb = New System.Windows.Forms.CheckBox
        Me.chkNebulae = New System.Windows.Forms.CheckBox
        Me.chkStars = New System.Windows.Forms.CheckBox
        Me.chkOther = New System.Windows.Forms.CheckBox
        Me.chkremarkbale = New System.Windows.Forms.CheckBox
        Me.chkveryremarkable = New System.Windows.Forms.CheckBox
        Me.chkMagnificent = New System.Windows.Forms.CheckBox
        Me.Frame8.SuspendLayout()
        Me.Frame6.SuspendLayout()
        CType(Me.sldNGCBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame7.SuspendLayout()
        CType(Me.SldNGCSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame5.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChkExcludeUnknownSize
        '
        Me.ChkExcludeUnknownSize.BackColor = System.Drawing.SystemColors.Control
        Me.ChkExcludeUnknownSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkExcludeUnknownSize.Location = New System.Drawing.Point(12, 102)
        Me.ChkExcludeUnknownSize.Name = "ChkExcludeUnknownSize"
        Me.ChkExcludeUnknownSize.Size = New System.Drawing.Size(146, 19)
        Me.ChkExcludeUnknownSize.TabIndex = 43
        Me.ChkExcludeUnknownSize.Text = "Exclude Unknown"
        Me.ChkExcludeUnknownSize.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.txtEstimatePcnt)
        Me.Frame8.Controls.Add(Me.txtEstimateTotal)
        Me.Frame8.Controls.Add(Me.CmdEstimateNGCTotal)
        Me.Frame8.Controls.Add(Me.Label25)
        Me.Frame8.Controls.Add(Me.Label26)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(6, 204)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(464, 59)
        Me.Frame8.TabIndex = 47
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Save and Show Filter Effect"
        '
        'txtEstimatePcnt
        '
        Me.txtEstimatePcnt.Location = New System.Drawing.Point(393, 24)
        Me.txtEstimatePcnt.Name = "txtEstimatePcnt"
        Me.txtEstimatePcnt.ReadOnly = True
        Me.txtEstimatePcnt.Size = New System.Drawing.Size(35, 20)
        Me.txtEstimatePcnt.TabIndex = 27
        '
        'txtEstimateTotal
        '
        Me.txtEstimateTotal.Location = New System.Drawing.Point(323, 24)
        Me.txtEstimateTotal.Name = "txtEstimateTotal"
        Me.txtEstimateTotal.ReadOnly = True
        Me.txtEstimateTotal.Size = New System.Drawing.Size(54, 20)
        Me.txtEstimateTotal.TabIndex = 26
        '
        'CmdEstimateNGCTotal
        '
        Me.CmdEstimateNGCTotal.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEstimateNGCTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEstimateNGCTotal.Location = New System.Drawing.Point(10, 20)
        Me.CmdEstimateNGCTotal.Name = "CmdEstimateNGCTotal"
        Me.CmdEstimateNGCTotal.Size = New System.Drawing.Size(294, 30)
        Me.CmdEstimateNGCTotal.TabIndex = 22
        Me.CmdEstimateNGCTotal.TabStop = False
        Me.CmdEstimateNGCTotal.Text = "Save Criteria && Count Matching NGC Objects"
        Me.CmdEstimateNGCTotal.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(426, 26)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 20)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "%)"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(383, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(16, 21)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "("
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.ChkExcludeUnknownBrightness)
        Me.Frame6.Controls.Add(Me.txtNGCBrightness)
        Me.Frame6.Controls.Add(Me.rgNGCBrightLeast)
        Me.Frame6.Controls.Add(Me.sldNGCBrightness)
        Me.Frame6.Controls.Add(Me.rgNGCBrightMost)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(492, 3)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(183, 124)
        Me.Frame6.TabIndex = 51
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Mag Threshold (1-18)"
        '
        'ChkExcludeUnknownBrightness
        '
        Me.ChkExcludeUnknownBrightness.BackColor = System.Drawing.SystemColors.Control
        Me.ChkExcludeUnknownBrightness.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkExcludeUnknownBrightness.Location = New System.Drawing.Point(10, 102)
        Me.ChkExcludeUnknownBrightness.Name = "ChkExcludeUnknownBrightness"
        Me.ChkExcludeUnknownBrightness.Size = New System.Drawing.Size(148, 19)
        Me.ChkExcludeUnknownBrightness.TabIndex = 50
        Me.ChkExcludeUnknownBrightness.Text = "Exclude Unknown"
        Me.ChkExcludeUnknownBrightness.UseVisualStyleBackColor = False
        '
        'txtNGCBrightness
        '
        Me.txtNGCBrightness.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNGCBrightness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNGCBrightness.Location = New System.Drawing.Point(11, 75)
        Me.txtNGCBrightness.Name = "txtNGCBrightness"
        Me.txtNGCBrightness.ReadOnly = True
        Me.txtNGCBrightness.Size = New System.Drawing.Size(160, 20)
        Me.txtNGCBrightness.TabIndex = 49
        Me.txtNGCBrightness.TabStop = False
        Me.txtNGCBrightness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rgNGCBrightLeast
        '
        Me.rgNGCBrightLeast.BackColor = System.Drawing.SystemColors.Control
        Me.rgNGCBrightLeast.Checked = True
        Me.rgNGCBrightLeast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rgNGCBrightLeast.Location = New System.Drawing.Point(8, 22)
        Me.rgNGCBrightLeast.Name = "rgNGCBrightLeast"
        Me.rgNGCBrightLeast.Size = New System.Drawing.Size(84, 19)
        Me.rgNGCBrightLeast.TabIndex = 48
        Me.rgNGCBrightLeast.TabStop = True
        Me.rgNGCBrightLeast.Text = "Dimmer"
        Me.rgNGCBrightLeast.UseVisualStyleBackColor = False
        '
        'sldNGCBrightness
        '
        Me.sldNGCBrightness.AutoSize = False
        Me.sldNGCBrightness.BackColor = System.Drawing.SystemColors.Control
        Me.sldNGCBrightness.LargeChange = 1
        Me.sldNGCBrightness.Location = New System.Drawing.Point(5, 46)
        Me.sldNGCBrightness.Maximum = 18
        Me.sldNGCBrightness.Minimum = 1
        Me.sldNGCBrightness.Name = "sldNGCBrightness"
        Me.sldNGCBrightness.Size = New System.Drawing.Size(172, 22)
        Me.sldNGCBrightness.TabIndex = 51
        Me.sldNGCBrightness.Value = 8
        '
        'rgNGCBrightMost
        '
        Me.rgNGCBrightMost.BackColor = System.Drawing.SystemColors.Control
        Me.rgNGCBrightMost.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rgNGCBrightMost.Location = New System.Drawing.Point(102, 22)
        Me.rgNGCBrightMost.Name = "rgNGCBrightMost"
        Me.rgNGCBrightMost.Size = New System.Drawing.Size(75, 19)
        Me.rgNGCBrightMost.TabIndex = 47
        Me.rgNGCBrightMost.Text = "Brighter"
        Me.rgNGCBrightMost.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.txtNGCSize)
        Me.Frame7.Controls.Add(Me.ChkExcludeUnknownSize)
        Me.Frame7.Controls.Add(Me.rgNGCSizeMost)
        Me.Frame7.Controls.Add(Me.rgNGCSizeLeast)
        Me.Frame7.Controls.Add(Me.SldNGCSize)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(492, 139)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(183, 124)
        Me.Frame7.TabIndex = 50
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Size Threshold (0 - 15)"
        '
        'txtNGCSize
        '
        Me.txtNGCSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNGCSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNGCSize.Location = New System.Drawing.Point(11, 75)
        Me.txtNGCSize.Name = "txtNGCSize"
        Me.txtNGCSize.ReadOnly = True
        Me.txtNGCSize.Size = New System.Drawing.Size(160, 20)
        Me.txtNGCSize.TabIndex = 44
        Me.txtNGCSize.TabStop = False
        Me.txtNGCSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rgNGCSizeMost
        '
        Me.rgNGCSizeMost.BackColor = System.Drawing.SystemColors.Control
        Me.rgNGCSizeMost.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rgNGCSizeMost.Location = New System.Drawing.Point(100, 22)
        Me.rgNGCSizeMost.Name = "rgNGCSizeMost"
        Me.rgNGCSizeMost.Size = New System.Drawing.Size(75, 18)
        Me.rgNGCSizeMost.TabIndex = 42
        Me.rgNGCSizeMost.Text = "Smaller"
        Me.rgNGCSizeMost.UseVisualStyleBackColor = False
        '
        'rgNGCSizeLeast
        '
        Me.rgNGCSizeLeast.BackColor = System.Drawing.SystemColors.Control
        Me.rgNGCSizeLeast.Checked = True
        Me.rgNGCSizeLeast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rgNGCSizeLeast.Location = New System.Drawing.Point(7, 20)
        Me.rgNGCSizeLeast.Name = "rgNGCSizeLeast"
        Me.rgNGCSizeLeast.Size = New System.Drawing.Size(85, 23)
        Me.rgNGCSizeLeast.TabIndex = 41
        Me.rgNGCSizeLeast.TabStop = True
        Me.rgNGCSizeLeast.Text = "Bigger"
        Me.rgNGCSizeLeast.UseVisualStyleBackColor = False
        '
        'SldNGCSize
        '
        Me.SldNGCSize.AutoSize = False
        Me.SldNGCSize.BackColor = System.Drawing.SystemColors.Control
        Me.SldNGCSize.LargeChange = 1
        Me.SldNGCSize.Location = New System.Drawing.Point(5, 46)
        Me.SldNGCSize.Maximum = 15
        Me.SldNGCSize.Name = "SldNGCSize"
        Me.SldNGCSize.Size = New System.Drawing.Size(166, 22)
        Me.SldNGCSize.TabIndex = 45
        Me.SldNGCSize.Value = 5
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.RgNGCFilterOff)
        Me.Frame5.Controls.Add(Me.RgNGCFilterOn)
        Me.Frame5.Controls.Add(Me.Label7)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(6, 3)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(463, 64)
        Me.Frame5.TabIndex = 49
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Filter"
        '
        'RgNGCFilterOff
        '
        Me.RgNGCFilterOff.BackColor = System.Drawing.SystemColors.Control
        Me.RgNGCFilterOff.Checked = True
        Me.RgNGCFilterOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RgNGCFilterOff.Location = New System.Drawing.Point(66, 15)
        Me.RgNGCFilterOff.Name = "RgNGCFilterOff"
        Me.RgNGCFilterOff.Size = New System.Drawing.Size(52, 26)
        Me.RgNGCFilterOff.TabIndex = 39
        Me.RgNGCFilterOff.TabStop = True
        Me.RgNGCFilterOff.Text = "Off"
        Me.RgNGCFilterOff.UseVisualStyleBackColor = False
        '
        'RgNGCFilterOn
        '
        Me.RgNGCFilterOn.BackColor = System.Drawing.SystemColors.Control
        Me.RgNGCFilterOn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RgNGCFilterOn.Location = New System.Drawing.Point(8, 18)
        Me.RgNGCFilterOn.Name = "RgNGCFilterOn"
        Me.RgNGCFilterOn.Size = New System.Drawing.Size(62, 21)
        Me.RgNGCFilterOn.TabIndex = 38
        Me.RgNGCFilterOn.Text = "On"
        Me.RgNGCFilterOn.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(133, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(294, 41)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "If on then the NGC objects shown will be selected based upon these criteria"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkUnknown)
        Me.Frame1.Controls.Add(Me.chkGalaxy)
        Me.Frame1.Controls.Add(Me.chkGlob)
        Me.Frame1.Controls.Add(Me.chkOpenCluster)
        Me.Frame1.Controls.Add(Me.chkPlanetaryNeb)
        Me.Frame1.Controls.Add(Me.chkNebulae)
        Me.Frame1.Controls.Add(Me.chkStars)
        Me.Frame1.Controls.Add(Me.chkOther)
        Me.Frame1.Controls.Add(Me.chkremarkbale)
        Me.Frame1.Controls.Add(Me.chkveryremarkable)
        Me.Frame1.Controls.Add(Me.chkMagnificent)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(6, 73)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(464, 110)
        Me.Frame1.TabIndex = 48
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Types"
        '
        'chkUnknown
        '
        Me.chkUnknown.BackColor = System.Drawing.SystemColors.Control
        Me.chkUnknown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUnknown.Location = New System.Drawing.Point(369, 45)
        Me.chkUnknown.Name = "chkUnknown"
        Me.chkUnknown.Size = New System.Drawing.Size(89, 30)
        Me.chkUnknown.TabIndex = 78
        Me.chkUnknown.Text = "Unknown"
        Me.chkUnknown.UseVisualStyleBackColor = False
        '
        'chkGalaxy
        '
        Me.chkGalaxy.BackColor = System.Drawing.SystemColors.Control
        Me.chkGalaxy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGalaxy.Location = New System.Drawing.Point(12, 20)
        Me.chkGalaxy.Name = "chkGalaxy"
        Me.chkGalaxy.Size = New System.Drawing.Size(88, 25)
        Me.chkGalaxy.TabIndex = 36
        Me.chkGalaxy.Text = "Galaxy"
        Me.chkGalaxy.UseVisualStyleBackColor = False
        '
        'chkGlob
        '
        Me.chkGlob.BackColor = System.Drawing.SystemColors.Control
        Me.chkGlob.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGlob.Location = New System.Drawing.Point(12, 45)
        Me.chkGlob.Name = "chkGlob"
        Me.chkGlob.Size = New System.Drawing.Size(124, 26)
        Me.chkGlob.TabIndex = 35
        Me.chkGlob.Text = "Globular Cluster"
        Me.chkGlob.UseVisualStyleBackColor = False
        '
        'chkOpenCluster
        '
        Me.chkOpenCluster.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpenCluster.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpenCluster.Location = New System.Drawing.Point(137, 20)
        Me.chkOpenCluster.Name = "chkOpenCluster"
        Me.chkOpenCluster.Size = New System.Drawing.Size(122, 25)
        Me.chkOpenCluster.TabIndex = 34
        Me.chkOpenCluster.Text = "Open Cluster"
        Me.chkOpenCluster.UseVisualStyleBackColor = False
        '
        'chkPlanetaryNeb
        '
        Me.chkPlanetaryNeb.BackColor = System.Drawing.SystemColors.Control
        Me.chkPlanetaryNeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlanetaryNeb.Location = New System.Drawing.Point(137, 45)
        Me.chkPlanetaryNeb.Name = "chkPlanetaryNeb"
        Me.chkPlanetaryNeb.Size = New System.Drawing.Size(124, 27)
        Me.chkPlanetaryNeb.TabIndex = 33
        Me.chkPlanetaryNeb.Text = "Planetary Neb"
        Me.chkPlanetaryNeb.UseVisualStyleBackColor = False
        '
        'chkNebulae
        '
        Me.chkNebulae.BackColor = System.Drawing.SystemColors.Control
        Me.chkNebulae.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNebulae.Location = New System.Drawing.Point(283, 20)
        Me.chkNebulae.Name = "chkNebulae"
        Me.chkNebulae.Size = New System.Drawing.Size(83, 30)
        Me.chkNebulae.TabIndex = 32
        Me.chkNebulae.Text = "Nebulae"
        Me.chkNebulae.UseVisualStyleBackColor = False
        '
        'chkStars
        '
        Me.chkStars.BackColor = System.Drawing.SystemColors.Control
        Me.chkStars.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkStars.Location = New System.Drawing.Point(283, 45)
        Me.chkStars.Name = "chkStars"
        Me.chkStars.Size = New System.Drawing.Size(63, 27)
        Me.chkStars.TabIndex = 31
        Me.chkStars.Text = "Stars"
        Me.chkStars.UseVisualStyleBackColor = False
        '
        'chkOther
        '
        Me.chkOther.BackColor = System.Drawing.SystemColors.Control
        Me.chkOther.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOther.Location = New System.Drawing.Point(369, 20)
        Me.chkOther.Name = "chkOther"
        Me.chkOther.Size = New System.Drawing.Size(70, 30)
        Me.chkOther.TabIndex = 30
        Me.chkOther.Text = "Other"
        Me.chkOther.UseVisualStyleBackColor = False
        '
        'chkremarkbale
        '
        Me.chkremarkbale.BackColor = System.Drawing.SystemColors.Control
        Me.chkremarkbale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkremarkbale.Location = New System.Drawing.Point(12, 72)
        Me.chkremarkbale.Name = "chkremarkbale"
        Me.chkremarkbale.Size = New System.Drawing.Size(116, 27)
        Me.chkremarkbale.TabIndex = 29
        Me.chkremarkbale.Text = "Remarkable"
        Me.chkremarkbale.UseVisualStyleBackColor = False
        '
        'chkveryremarkable
        '
        Me.chkveryremarkable.BackColor = System.Drawing.SystemColors.Control
        Me.chkveryremarkable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkveryremarkable.Location = New System.Drawing.Point(137, 72)
        Me.chkveryremarkable.Name = "chkveryremarkable"
        Me.chkveryremarkable.Size = New System.Drawing.Size(140, 27)
        Me.chkveryremarkable.TabIndex = 28
        Me.chkveryremarkable.Text = "Very Remarkable"
        Me.chkveryremarkable.UseVisualStyleBackColor = False
        '
        'chkMagnificent
        '
        Me.chkMagnificent.BackColor = System.Drawing.SystemColors.Control
        Me.chkMagnificent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMagnificent.Location = New System.Drawing.Point(283, 72)
        Me.chkMagnificent.Name = "chkMagnificent"
        Me.chkMagnificent.Size = New System.Drawing.Size(125, 27)
        Me.chkMagnificent.TabIndex = 27
        Me.chkMagnificent.Text = "Magnificent"
        Me.chkMagnificent.UseVisualStyleBackColor = False
        '
        'frmNGCFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 274)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmNGCFilter"
        Me.Text = "NGC Filter"
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        CType(Me.sldNGCBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        CType(Me.SldNGCSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame5.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChkExcludeUnknownSize As System.Windows.Forms.CheckBox
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEstimatePcnt As System.Windows.Forms.TextBox
    Friend WithEvents txtEstimateTotal As System.Windows.Forms.TextBox
    Friend WithEvents CmdEstimateNGCTotal As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkExcludeUnknownBrightness As System.Windows.Forms.CheckBox
    Friend WithEvents txtNGCBrightness As System.Windows.Forms.TextBox
    Friend WithEvents rgNGCBrightLeast As System.Windows.Forms.RadioButton
    Friend WithEvents sldNGCBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents rgNGCBrightMost As System.Windows.Forms.RadioButton
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNGCSize As System.Windows.Forms.TextBox
    Friend WithEvents rgNGCSizeMost As System.Windows.Forms.RadioButton
    Friend WithEvents rgNGCSizeLeast As System.Windows.Forms.RadioButton
    Friend WithEvents SldNGCSize As System.Windows.Forms.TrackBar
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents RgNGCFilterOff As System.Windows.Forms.RadioButton
    Friend WithEvents RgNGCFilterOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkUnknown As System.Windows.Forms.CheckBox
    Friend WithEvents chkGalaxy As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlob As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpenCluster As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlanetaryNeb As System.Windows.Forms.CheckBox
    Friend WithEvents chkNebulae As System.Windows.Forms.CheckBox
    Friend WithEvents chkStars As System.Windows.Forms.CheckBox
    Friend WithEvents chkOther As System.Windows.Forms.CheckBox
    Friend WithEvents chkremarkbale As System.Windows.Forms.CheckBox
    Friend WithEvents chkveryremarkable As System.Windows.Forms.CheckBox
    Friend WithEvents chkMagnificent As System.Windows.Forms.CheckBox
End Class
