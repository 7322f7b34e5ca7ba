<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObjectList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmObjectList))
        Me.dgrdConstObjects = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.BrightStarsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.showBrightStars = New System.Windows.Forms.ToolStripMenuItem()
        Me.showMessier = New System.Windows.Forms.ToolStripMenuItem()
        Me.showCaldwell = New System.Windows.Forms.ToolStripMenuItem()
        Me.showHerschel400 = New System.Windows.Forms.ToolStripMenuItem()
        Me.showNGC = New System.Windows.Forms.ToolStripMenuItem()
        Me.showBestObjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.showBestDoubleStars = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.dgrdConstObjects, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgrdConstObjects
        '
        Me.dgrdConstObjects.AllowUserToAddRows = False
        Me.dgrdConstObjects.AllowUserToDeleteRows = False
        Me.dgrdConstObjects.AllowUserToOrderColumns = True
        Me.dgrdConstObjects.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrdConstObjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrdConstObjects.Location = New System.Drawing.Point(0, 24)
        Me.dgrdConstObjects.Name = "dgrdConstObjects"
        Me.dgrdConstObjects.ReadOnly = True
        Me.dgrdConstObjects.Size = New System.Drawing.Size(733, 374)
        Me.dgrdConstObjects.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BrightStarsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(733, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'BrightStarsToolStripMenuItem
        '
        Me.BrightStarsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.showBrightStars, Me.showMessier, Me.showCaldwell, Me.showHerschel400, Me.showNGC, Me.showBestObjects, Me.showBestDoubleStars})
        Me.BrightStarsToolStripMenuItem.Name = "BrightStarsToolStripMenuItem"
        Me.BrightStarsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.BrightStarsToolStripMenuItem.Text = "Options"
        '
        'showBrightStars
        '
        Me.showBrightStars.Checked = True
        Me.showBrightStars.CheckOnClick = True
        Me.showBrightStars.CheckState = System.Windows.Forms.CheckState.Checked
        Me.showBrightStars.Name = "showBrightStars"
        Me.showBrightStars.Size = New System.Drawing.Size(165, 22)
        Me.showBrightStars.Text = "Bright Stars"
        '
        'showMessier
        '
        Me.showMessier.Checked = True
        Me.showMessier.CheckOnClick = True
        Me.showMessier.CheckState = System.Windows.Forms.CheckState.Checked
        Me.showMessier.Name = "showMessier"
        Me.showMessier.Size = New System.Drawing.Size(165, 22)
        Me.showMessier.Text = "Messier"
        '
        'showCaldwell
        '
        Me.showCaldwell.Checked = True
        Me.showCaldwell.CheckOnClick = True
        Me.showCaldwell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.showCaldwell.Name = "showCaldwell"
        Me.showCaldwell.Size = New System.Drawing.Size(165, 22)
        Me.showCaldwell.Text = "Caldwell"
        '
        'showHerschel400
        '
        Me.showHerschel400.Checked = True
        Me.showHerschel400.CheckOnClick = True
        Me.showHerschel400.CheckState = System.Windows.Forms.CheckState.Checked
        Me.showHerschel400.Name = "showHerschel400"
        Me.showHerschel400.Size = New System.Drawing.Size(165, 22)
        Me.showHerschel400.Text = "Herschel 400"
        '
        'showNGC
        '
        Me.showNGC.Checked = True
        Me.showNGC.CheckOnClick = True
        Me.showNGC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.showNGC.Name = "showNGC"
        Me.showNGC.Size = New System.Drawing.Size(165, 22)
        Me.showNGC.Text = "NGC"
        '
        'showBestObjects
        '
        Me.showBestObjects.Checked = True
        Me.showBestObjects.CheckOnClick = True
        Me.showBestObjects.CheckState = System.Windows.Forms.CheckState.Checked
        Me.showBestObjects.Name = "showBestObjects"
        Me.showBestObjects.Size = New System.Drawing.Size(165, 22)
        Me.showBestObjects.Text = "My Objects"
        '
        'showBestDoubleStars
        '
        Me.showBestDoubleStars.Checked = True
        Me.showBestDoubleStars.CheckOnClick = True
        Me.showBestDoubleStars.CheckState = System.Windows.Forms.CheckState.Checked
        Me.showBestDoubleStars.Name = "showBestDoubleStars"
        Me.showBestDoubleStars.Size = New System.Drawing.Size(165, 22)
        Me.showBestDoubleStars.Text = "Best Double Stars"
        '
        'frmObjectList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(733, 398)
        Me.Controls.Add(Me.dgrdConstObjects)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmObjectList"
        Me.Text = "Constellation Objects"
        CType(Me.dgrdConstObjects, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgrdConstObjects As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents BrightStarsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showMessier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showCaldwell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showNGC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showBrightStars As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showBestDoubleStars As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showBestObjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showHerschel400 As System.Windows.Forms.ToolStripMenuItem
End Class
