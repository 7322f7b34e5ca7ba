Partial Class frmDonation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LogoPanel As System.Windows.Forms.Panel
    Friend WithEvents cmdPaypalDonation As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDonation))
        Me.LogoPanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdPaypalDonation = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LogoPanel
        '
        Me.LogoPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LogoPanel.BackColor = System.Drawing.Color.Transparent
        Me.LogoPanel.BackgroundImage = My.Resources.Resources.splash
        Me.LogoPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LogoPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LogoPanel.ForeColor = System.Drawing.Color.White
        Me.LogoPanel.Location = New System.Drawing.Point(2, 2)
        Me.LogoPanel.Name = "LogoPanel"
        Me.LogoPanel.Size = New System.Drawing.Size(372, 230)
        Me.LogoPanel.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(339, 160)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdPaypalDonation
        '
        Me.cmdPaypalDonation.Location = New System.Drawing.Point(31, 407)
        Me.cmdPaypalDonation.Name = "cmdPaypalDonation"
        Me.cmdPaypalDonation.Size = New System.Drawing.Size(312, 54)
        Me.cmdPaypalDonation.TabIndex = 18
        Me.cmdPaypalDonation.Text = "Take me to www.garvatia.example " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to make a donation via PayP" & _
    "al"
        Me.cmdPaypalDonation.UseVisualStyleBackColor = True
        '
        'frmDonation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(376, 469)
        Me.Controls.Add(Me.cmdPaypalDonation)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LogoPanel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDonation"
        Me.Text = "Donation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
