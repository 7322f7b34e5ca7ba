<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyObjects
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyObjects))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Best_objectsBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.Best_objectsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyObjectsDataSet = New SelteVan.myObjectsDataSet()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Best_objectsBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.Best_objectsDataGridView = New System.Windows.Forms.DataGridView()
        Me.col_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_type = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.col_const_code = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.col_magnitude = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ra_hrs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ra_mins = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ra_secs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_dec_degs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_dec_mins = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_dec_secs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_seq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Best_objectsTableAdapter = New SelteVan.myObjectsDataSetTableAdapters.best_objectsTableAdapter()
        Me.TableAdapterManager = New SelteVan.myObjectsDataSetTableAdapters.TableAdapterManager()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        CType(Me.Best_objectsBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Best_objectsBindingNavigator.SuspendLayout()
        CType(Me.Best_objectsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyObjectsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Best_objectsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Best_objectsBindingNavigator
        '
        Me.Best_objectsBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.Best_objectsBindingNavigator.BindingSource = Me.Best_objectsBindingSource
        Me.Best_objectsBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.Best_objectsBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.Best_objectsBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.Best_objectsBindingNavigatorSaveItem})
        Me.Best_objectsBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.Best_objectsBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Best_objectsBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Best_objectsBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Best_objectsBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Best_objectsBindingNavigator.Name = "Best_objectsBindingNavigator"
        Me.Best_objectsBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.Best_objectsBindingNavigator.Size = New System.Drawing.Size(1012, 25)
        Me.Best_objectsBindingNavigator.TabIndex = 0
        Me.Best_objectsBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.ToolTipText = "Add new record"
        '
        'Best_objectsBindingSource
        '
        Me.Best_objectsBindingSource.DataMember = "best_objects"
        Me.Best_objectsBindingSource.DataSource = Me.MyObjectsDataSet
        '
        'MyObjectsDataSet
        '
        Me.MyObjectsDataSet.DataSetName = "myObjectsDataSet"
        Me.MyObjectsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.ToolTipText = "Delete current record"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Best_objectsBindingNavigatorSaveItem
        '
        Me.Best_objectsBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Best_objectsBindingNavigatorSaveItem.Image = CType(resources.GetObject("Best_objectsBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.Best_objectsBindingNavigatorSaveItem.Name = "Best_objectsBindingNavigatorSaveItem"
        Me.Best_objectsBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.Best_objectsBindingNavigatorSaveItem.Text = "Save Data"
        Me.Best_objectsBindingNavigatorSaveItem.ToolTipText = "Save all changes"
        '
        'Best_objectsDataGridView
        '
        Me.Best_objectsDataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Best_objectsDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Best_objectsDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Best_objectsDataGridView.AutoGenerateColumns = False
        Me.Best_objectsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Best_objectsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_ID, Me.col_type, Me.col_const_code, Me.col_magnitude, Me.col_size, Me.col_ra_hrs, Me.col_ra_mins, Me.col_ra_secs, Me.col_dec_degs, Me.col_dec_mins, Me.col_dec_secs, Me.col_name, Me.col_description, Me.col_seq})
        Me.Best_objectsDataGridView.DataSource = Me.Best_objectsBindingSource
        Me.Best_objectsDataGridView.Location = New System.Drawing.Point(0, 50)
        Me.Best_objectsDataGridView.Name = "Best_objectsDataGridView"
        Me.Best_objectsDataGridView.Size = New System.Drawing.Size(1012, 315)
        Me.Best_objectsDataGridView.TabIndex = 1
        '
        'col_ID
        '
        Me.col_ID.DataPropertyName = "ID"
        Me.col_ID.HeaderText = "ID"
        Me.col_ID.MaxInputLength = 20
        Me.col_ID.Name = "col_ID"
        '
        'col_type
        '
        Me.col_type.DataPropertyName = "type"
        Me.col_type.HeaderText = "Type"
        Me.col_type.Items.AddRange(New Object() {"BN", "BS", "DN", "GAL", "GC", "OC", "PN", "QS", "SN"})
        Me.col_type.MaxDropDownItems = 9
        Me.col_type.Name = "col_type"
        Me.col_type.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_type.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_type.Width = 60
        '
        'col_const_code
        '
        Me.col_const_code.DataPropertyName = "const_code"
        Me.col_const_code.HeaderText = "Const"
        Me.col_const_code.Items.AddRange(New Object() {"AND", "ANT", "APS", "AQL", "AQR", "ARA", "ARI", "AUR", "BOO", "CAE", "CAM", "CAP", "CAR", "CAS", "CEN", "CEP", "CET", "CHA", "CIR", "CMA", "CMI", "CNC", "COL", "COM", "CRA", "CRB", "CRT", "CRU", "CRV", "CVN", "CYG", "DEL", "DOR", "DRA", "EQU", "ERI", "FOR", "GEM", "GRU", "HER", "HOR", "HYA", "HYI", "IND", "LAC", "LEO", "LEP", "LIB", "LMI", "LUP", "LYN", "LYR", "MEN", "MIC", "MON", "MUS", "NOR", "OCT", "OPH", "ORI", "PAV", "PEG", "PER", "PHE", "PIC", "PSA", "PSC", "PUP", "PYX", "RET", "SCL", "SCO", "SCT", "SER", "SEX", "SGE", "SGR", "TAU", "TEL", "TRA", "TRI", "TUC", "UMA", "UMI", "VEL", "VIR", "VOL", "VUL"})
        Me.col_const_code.MaxDropDownItems = 20
        Me.col_const_code.Name = "col_const_code"
        Me.col_const_code.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_const_code.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_const_code.Width = 60
        '
        'col_magnitude
        '
        Me.col_magnitude.DataPropertyName = "magnitude"
        Me.col_magnitude.HeaderText = "Mag"
        Me.col_magnitude.MaxInputLength = 5
        Me.col_magnitude.Name = "col_magnitude"
        Me.col_magnitude.Width = 60
        '
        'col_size
        '
        Me.col_size.DataPropertyName = "size"
        Me.col_size.HeaderText = "Size"
        Me.col_size.MaxInputLength = 20
        Me.col_size.Name = "col_size"
        '
        'col_ra_hrs
        '
        Me.col_ra_hrs.DataPropertyName = "ra_hrs"
        Me.col_ra_hrs.HeaderText = "RA Hrs"
        Me.col_ra_hrs.MaxInputLength = 2
        Me.col_ra_hrs.Name = "col_ra_hrs"
        Me.col_ra_hrs.Width = 60
        '
        'col_ra_mins
        '
        Me.col_ra_mins.DataPropertyName = "ra_mins"
        Me.col_ra_mins.HeaderText = "RA Mins"
        Me.col_ra_mins.MaxInputLength = 2
        Me.col_ra_mins.Name = "col_ra_mins"
        Me.col_ra_mins.Width = 60
        '
        'col_ra_secs
        '
        Me.col_ra_secs.DataPropertyName = "ra_secs"
        Me.col_ra_secs.HeaderText = "RA Secs"
        Me.col_ra_secs.MaxInputLength = 2
        Me.col_ra_secs.Name = "col_ra_secs"
        Me.col_ra_secs.Width = 60
        '
        'col_dec_degs
        '
        Me.col_dec_degs.DataPropertyName = "dec_degs"
        Me.col_dec_degs.HeaderText = "Dec Degs"
        Me.col_dec_degs.MaxInputLength = 3
        Me.col_dec_degs.Name = "col_dec_degs"
        Me.col_dec_degs.Width = 60
        '
        'col_dec_mins
        '
        Me.col_dec_mins.DataPropertyName = "dec_mins"
        Me.col_dec_mins.HeaderText = "Dec Mins"
        Me.col_dec_mins.MaxInputLength = 2
        Me.col_dec_mins.Name = "col_dec_mins"
        Me.col_dec_mins.Width = 60
        '
        'col_dec_secs
        '
        Me.col_dec_secs.DataPropertyName = "dec_secs"
        Me.col_dec_secs.HeaderText = "Dec Secs"
        Me.col_dec_secs.MaxInputLength = 2
        Me.col_dec_secs.Name = "col_dec_secs"
        Me.col_dec_secs.Width = 60
        '
        'col_name
        '
        Me.col_name.DataPropertyName = "name"
        Me.col_name.HeaderText = "Name"
        Me.col_name.MaxInputLength = 30
        Me.col_name.Name = "col_name"
        '
        'col_description
        '
        Me.col_description.DataPropertyName = "description"
        Me.col_description.HeaderText = "Description"
        Me.col_description.MaxInputLength = 200
        Me.col_description.Name = "col_description"
        '
        'col_seq
        '
        Me.col_seq.DataPropertyName = "seq"
        Me.col_seq.HeaderText = "seq"
        Me.col_seq.Name = "col_seq"
        Me.col_seq.Visible = False
        '
        'Best_objectsTableAdapter
        '
        Me.Best_objectsTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.best_objectsTableAdapter = Me.Best_objectsTableAdapter
        Me.TableAdapterManager.UpdateOrder = SelteVan.myObjectsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-1, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(428, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Edit, delete or add new objects. Use the Escape key to cancel any edit."
        '
        'txtHelp
        '
        Me.txtHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHelp.Location = New System.Drawing.Point(1, 371)
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.ReadOnly = True
        Me.txtHelp.Size = New System.Drawing.Size(1010, 20)
        Me.txtHelp.TabIndex = 5
        '
        'frmMyObjects
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 395)
        Me.Controls.Add(Me.txtHelp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Best_objectsDataGridView)
        Me.Controls.Add(Me.Best_objectsBindingNavigator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMyObjects"
        Me.Text = "My Objects"
        CType(Me.Best_objectsBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Best_objectsBindingNavigator.ResumeLayout(False)
        Me.Best_objectsBindingNavigator.PerformLayout()
        CType(Me.Best_objectsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyObjectsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Best_objectsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyObjectsDataSet As SelteVan.myObjectsDataSet
    Friend WithEvents Best_objectsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Best_objectsTableAdapter As SelteVan.myObjectsDataSetTableAdapters.best_objectsTableAdapter
    Friend WithEvents TableAdapterManager As SelteVan.myObjectsDataSetTableAdapters.TableAdapterManager
    Friend WithEvents Best_objectsBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Best_objectsBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents Best_objectsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
    Friend WithEvents col_ID As DataGridViewTextBoxColumn
    Friend WithEvents col_type As DataGridViewComboBoxColumn
    Friend WithEvents col_const_code As DataGridViewComboBoxColumn
    Friend WithEvents col_magnitude As DataGridViewTextBoxColumn
    Friend WithEvents col_size As DataGridViewTextBoxColumn
    Friend WithEvents col_ra_hrs As DataGridViewTextBoxColumn
    Friend WithEvents col_ra_mins As DataGridViewTextBoxColumn
    Friend WithEvents col_ra_secs As DataGridViewTextBoxColumn
    Friend WithEvents col_dec_degs As DataGridViewTextBoxColumn
    Friend WithEvents col_dec_mins As DataGridViewTextBoxColumn
    Friend WithEvents col_dec_secs As DataGridViewTextBoxColumn
    Friend WithEvents col_name As DataGridViewTextBoxColumn
    Friend WithEvents col_description As DataGridViewTextBoxColumn
    Friend WithEvents col_seq As DataGridViewTextBoxColumn
End Class
