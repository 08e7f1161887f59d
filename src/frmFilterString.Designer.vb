<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilterString
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents dgtsFilter As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcOperand As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcValue As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcMore As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents cmbOperand As System.Windows.Forms.ComboBox
    Friend WithEvents cmbField As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCriteria As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAND As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnDeleteRow As System.Windows.Forms.Button
    Friend WithEvents btnSaveFilter As System.Windows.Forms.Button
    Friend WithEvents btnLoadFilter As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFilterString))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.cmbField = New System.Windows.Forms.ComboBox()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.dgtsFilter = New System.Windows.Forms.DataGridTableStyle()
        Me.dgtbcField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcOperand = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcValue = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcMore = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.cmbOperand = New System.Windows.Forms.ComboBox()
        Me.cmbCriteria = New System.Windows.Forms.ComboBox()
        Me.cmbAND = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnDeleteRow = New System.Windows.Forms.Button()
        Me.btnSaveFilter = New System.Windows.Forms.Button()
        Me.btnLoadFilter = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = CType(resources.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCancel.Enabled = CType(resources.GetObject("btnCancel.Enabled"), Boolean)
        Me.btnCancel.FlatStyle = CType(resources.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCancel.Font = CType(resources.GetObject("btnCancel.Font"), System.Drawing.Font)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = CType(resources.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.ImageIndex = CType(resources.GetObject("btnCancel.ImageIndex"), Integer)
        Me.btnCancel.ImeMode = CType(resources.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = CType(resources.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Dock = CType(resources.GetObject("btnOK.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOK.Enabled = CType(resources.GetObject("btnOK.Enabled"), Boolean)
        Me.btnOK.FlatStyle = CType(resources.GetObject("btnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOK.Font = CType(resources.GetObject("btnOK.Font"), System.Drawing.Font)
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = CType(resources.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.ImageIndex = CType(resources.GetObject("btnOK.ImageIndex"), Integer)
        Me.btnOK.ImeMode = CType(resources.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = CType(resources.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.Visible = CType(resources.GetObject("btnOK.Visible"), Boolean)
        '
        'cmbField
        '
        Me.cmbField.AccessibleDescription = resources.GetString("cmbField.AccessibleDescription")
        Me.cmbField.AccessibleName = resources.GetString("cmbField.AccessibleName")
        Me.cmbField.Anchor = CType(resources.GetObject("cmbField.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbField.BackgroundImage = CType(resources.GetObject("cmbField.BackgroundImage"), System.Drawing.Image)
        Me.cmbField.Dock = CType(resources.GetObject("cmbField.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbField.Enabled = CType(resources.GetObject("cmbField.Enabled"), Boolean)
        Me.cmbField.Font = CType(resources.GetObject("cmbField.Font"), System.Drawing.Font)
        Me.cmbField.ImeMode = CType(resources.GetObject("cmbField.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbField.IntegralHeight = CType(resources.GetObject("cmbField.IntegralHeight"), Boolean)
        Me.cmbField.ItemHeight = CType(resources.GetObject("cmbField.ItemHeight"), Integer)
        Me.cmbField.Items.AddRange(New Object() {resources.GetString("cmbField.Items"), resources.GetString("cmbField.Items1"), resources.GetString("cmbField.Items2"), resources.GetString("cmbField.Items3"), resources.GetString("cmbField.Items4"), resources.GetString("cmbField.Items5"), resources.GetString("cmbField.Items6"), resources.GetString("cmbField.Items7")})
        Me.cmbField.Location = CType(resources.GetObject("cmbField.Location"), System.Drawing.Point)
        Me.cmbField.MaxDropDownItems = CType(resources.GetObject("cmbField.MaxDropDownItems"), Integer)
        Me.cmbField.MaxLength = CType(resources.GetObject("cmbField.MaxLength"), Integer)
        Me.cmbField.Name = "cmbField"
        Me.cmbField.RightToLeft = CType(resources.GetObject("cmbField.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbField.Size = CType(resources.GetObject("cmbField.Size"), System.Drawing.Size)
        Me.cmbField.TabIndex = CType(resources.GetObject("cmbField.TabIndex"), Integer)
        Me.cmbField.Text = resources.GetString("cmbField.Text")
        Me.cmbField.Visible = CType(resources.GetObject("cmbField.Visible"), Boolean)
        '
        'DataGrid1
        '
        Me.DataGrid1.AccessibleDescription = resources.GetString("DataGrid1.AccessibleDescription")
        Me.DataGrid1.AccessibleName = resources.GetString("DataGrid1.AccessibleName")
        Me.DataGrid1.Anchor = CType(resources.GetObject("DataGrid1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.BackgroundImage = CType(resources.GetObject("DataGrid1.BackgroundImage"), System.Drawing.Image)
        Me.DataGrid1.CaptionFont = CType(resources.GetObject("DataGrid1.CaptionFont"), System.Drawing.Font)
        Me.DataGrid1.CaptionText = resources.GetString("DataGrid1.CaptionText")
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Dock = CType(resources.GetObject("DataGrid1.Dock"), System.Windows.Forms.DockStyle)
        Me.DataGrid1.Enabled = CType(resources.GetObject("DataGrid1.Enabled"), Boolean)
        Me.DataGrid1.Font = CType(resources.GetObject("DataGrid1.Font"), System.Drawing.Font)
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.ImeMode = CType(resources.GetObject("DataGrid1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DataGrid1.Location = CType(resources.GetObject("DataGrid1.Location"), System.Drawing.Point)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.RightToLeft = CType(resources.GetObject("DataGrid1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DataGrid1.Size = CType(resources.GetObject("DataGrid1.Size"), System.Drawing.Size)
        Me.DataGrid1.TabIndex = CType(resources.GetObject("DataGrid1.TabIndex"), Integer)
        Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsFilter})
        Me.DataGrid1.Visible = CType(resources.GetObject("DataGrid1.Visible"), Boolean)
        '
        'dgtsFilter
        '
        Me.dgtsFilter.DataGrid = Me.DataGrid1
        Me.dgtsFilter.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcField, Me.dgtbcOperand, Me.dgtbcValue, Me.dgtbcMore})
        Me.dgtsFilter.HeaderFont = CType(resources.GetObject("dgtsFilter.HeaderFont"), System.Drawing.Font)
        Me.dgtsFilter.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsFilter.MappingName = "Local"
        Me.dgtsFilter.PreferredColumnWidth = CType(resources.GetObject("dgtsFilter.PreferredColumnWidth"), Integer)
        Me.dgtsFilter.PreferredRowHeight = CType(resources.GetObject("dgtsFilter.PreferredRowHeight"), Integer)
        Me.dgtsFilter.RowHeaderWidth = CType(resources.GetObject("dgtsFilter.RowHeaderWidth"), Integer)
        '
        'dgtbcField
        '
        Me.dgtbcField.Alignment = CType(resources.GetObject("dgtbcField.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.dgtbcField.Format = ""
        Me.dgtbcField.FormatInfo = Nothing
        Me.dgtbcField.HeaderText = resources.GetString("dgtbcField.HeaderText")
        Me.dgtbcField.MappingName = resources.GetString("dgtbcField.MappingName")
        Me.dgtbcField.NullText = resources.GetString("dgtbcField.NullText")
        Me.dgtbcField.ReadOnly = True
        Me.dgtbcField.Width = CType(resources.GetObject("dgtbcField.Width"), Integer)
        '
        'dgtbcOperand
        '
        Me.dgtbcOperand.Alignment = CType(resources.GetObject("dgtbcOperand.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.dgtbcOperand.Format = ""
        Me.dgtbcOperand.FormatInfo = Nothing
        Me.dgtbcOperand.HeaderText = resources.GetString("dgtbcOperand.HeaderText")
        Me.dgtbcOperand.MappingName = resources.GetString("dgtbcOperand.MappingName")
        Me.dgtbcOperand.NullText = resources.GetString("dgtbcOperand.NullText")
        Me.dgtbcOperand.ReadOnly = True
        Me.dgtbcOperand.Width = CType(resources.GetObject("dgtbcOperand.Width"), Integer)
        '
        'dgtbcValue
        '
        Me.dgtbcValue.Alignment = CType(resources.GetObject("dgtbcValue.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.dgtbcValue.Format = ""
        Me.dgtbcValue.FormatInfo = Nothing
        Me.dgtbcValue.HeaderText = resources.GetString("dgtbcValue.HeaderText")
        Me.dgtbcValue.MappingName = resources.GetString("dgtbcValue.MappingName")
        Me.dgtbcValue.NullText = resources.GetString("dgtbcValue.NullText")
        Me.dgtbcValue.Width = CType(resources.GetObject("dgtbcValue.Width"), Integer)
        '
        'dgtbcMore
        '
        Me.dgtbcMore.Alignment = CType(resources.GetObject("dgtbcMore.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.dgtbcMore.Format = ""
        Me.dgtbcMore.FormatInfo = Nothing
        Me.dgtbcMore.HeaderText = resources.GetString("dgtbcMore.HeaderText")
        Me.dgtbcMore.MappingName = resources.GetString("dgtbcMore.MappingName")
        Me.dgtbcMore.NullText = resources.GetString("dgtbcMore.NullText")
        Me.dgtbcMore.Width = CType(resources.GetObject("dgtbcMore.Width"), Integer)
        '
        'cmbOperand
        '
        Me.cmbOperand.AccessibleDescription = resources.GetString("cmbOperand.AccessibleDescription")
        Me.cmbOperand.AccessibleName = resources.GetString("cmbOperand.AccessibleName")
        Me.cmbOperand.Anchor = CType(resources.GetObject("cmbOperand.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbOperand.BackgroundImage = CType(resources.GetObject("cmbOperand.BackgroundImage"), System.Drawing.Image)
        Me.cmbOperand.Dock = CType(resources.GetObject("cmbOperand.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbOperand.Enabled = CType(resources.GetObject("cmbOperand.Enabled"), Boolean)
        Me.cmbOperand.Font = CType(resources.GetObject("cmbOperand.Font"), System.Drawing.Font)
        Me.cmbOperand.ImeMode = CType(resources.GetObject("cmbOperand.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbOperand.IntegralHeight = CType(resources.GetObject("cmbOperand.IntegralHeight"), Boolean)
        Me.cmbOperand.ItemHeight = CType(resources.GetObject("cmbOperand.ItemHeight"), Integer)
        Me.cmbOperand.Items.AddRange(New Object() {resources.GetString("cmbOperand.Items"), resources.GetString("cmbOperand.Items1"), resources.GetString("cmbOperand.Items2"), resources.GetString("cmbOperand.Items3"), resources.GetString("cmbOperand.Items4"), resources.GetString("cmbOperand.Items5"), resources.GetString("cmbOperand.Items6")})
        Me.cmbOperand.Location = CType(resources.GetObject("cmbOperand.Location"), System.Drawing.Point)
        Me.cmbOperand.MaxDropDownItems = CType(resources.GetObject("cmbOperand.MaxDropDownItems"), Integer)
        Me.cmbOperand.MaxLength = CType(resources.GetObject("cmbOperand.MaxLength"), Integer)
        Me.cmbOperand.Name = "cmbOperand"
        Me.cmbOperand.RightToLeft = CType(resources.GetObject("cmbOperand.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbOperand.Size = CType(resources.GetObject("cmbOperand.Size"), System.Drawing.Size)
        Me.cmbOperand.TabIndex = CType(resources.GetObject("cmbOperand.TabIndex"), Integer)
        Me.cmbOperand.Text = resources.GetString("cmbOperand.Text")
        Me.cmbOperand.Visible = CType(resources.GetObject("cmbOperand.Visible"), Boolean)
        '
        'cmbCriteria
        '
        Me.cmbCriteria.AccessibleDescription = resources.GetString("cmbCriteria.AccessibleDescription")
        Me.cmbCriteria.AccessibleName = resources.GetString("cmbCriteria.AccessibleName")
        Me.cmbCriteria.Anchor = CType(resources.GetObject("cmbCriteria.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbCriteria.BackgroundImage = CType(resources.GetObject("cmbCriteria.BackgroundImage"), System.Drawing.Image)
        Me.cmbCriteria.Dock = CType(resources.GetObject("cmbCriteria.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbCriteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cmbCriteria.Enabled = CType(resources.GetObject("cmbCriteria.Enabled"), Boolean)
        Me.cmbCriteria.Font = CType(resources.GetObject("cmbCriteria.Font"), System.Drawing.Font)
        Me.cmbCriteria.ImeMode = CType(resources.GetObject("cmbCriteria.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbCriteria.IntegralHeight = CType(resources.GetObject("cmbCriteria.IntegralHeight"), Boolean)
        Me.cmbCriteria.ItemHeight = CType(resources.GetObject("cmbCriteria.ItemHeight"), Integer)
        Me.cmbCriteria.Items.AddRange(New Object() {resources.GetString("cmbCriteria.Items"), resources.GetString("cmbCriteria.Items1"), resources.GetString("cmbCriteria.Items2"), resources.GetString("cmbCriteria.Items3"), resources.GetString("cmbCriteria.Items4"), resources.GetString("cmbCriteria.Items5"), resources.GetString("cmbCriteria.Items6"), resources.GetString("cmbCriteria.Items7")})
        Me.cmbCriteria.Location = CType(resources.GetObject("cmbCriteria.Location"), System.Drawing.Point)
        Me.cmbCriteria.MaxDropDownItems = CType(resources.GetObject("cmbCriteria.MaxDropDownItems"), Integer)
        Me.cmbCriteria.MaxLength = CType(resources.GetObject("cmbCriteria.MaxLength"), Integer)
        Me.cmbCriteria.Name = "cmbCriteria"
        Me.cmbCriteria.RightToLeft = CType(resources.GetObject("cmbCriteria.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbCriteria.Size = CType(resources.GetObject("cmbCriteria.Size"), System.Drawing.Size)
        Me.cmbCriteria.TabIndex = CType(resources.GetObject("cmbCriteria.TabIndex"), Integer)
        Me.cmbCriteria.Text = resources.GetString("cmbCriteria.Text")
        Me.cmbCriteria.Visible = CType(resources.GetObject("cmbCriteria.Visible"), Boolean)
        '
        'cmbAND
        '
        Me.cmbAND.AccessibleDescription = resources.GetString("cmbAND.AccessibleDescription")
        Me.cmbAND.AccessibleName = resources.GetString("cmbAND.AccessibleName")
        Me.cmbAND.Anchor = CType(resources.GetObject("cmbAND.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbAND.BackgroundImage = CType(resources.GetObject("cmbAND.BackgroundImage"), System.Drawing.Image)
        Me.cmbAND.Dock = CType(resources.GetObject("cmbAND.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbAND.Enabled = CType(resources.GetObject("cmbAND.Enabled"), Boolean)
        Me.cmbAND.Font = CType(resources.GetObject("cmbAND.Font"), System.Drawing.Font)
        Me.cmbAND.ImeMode = CType(resources.GetObject("cmbAND.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbAND.IntegralHeight = CType(resources.GetObject("cmbAND.IntegralHeight"), Boolean)
        Me.cmbAND.ItemHeight = CType(resources.GetObject("cmbAND.ItemHeight"), Integer)
        Me.cmbAND.Items.AddRange(New Object() {resources.GetString("cmbAND.Items"), resources.GetString("cmbAND.Items1"), resources.GetString("cmbAND.Items2")})
        Me.cmbAND.Location = CType(resources.GetObject("cmbAND.Location"), System.Drawing.Point)
        Me.cmbAND.MaxDropDownItems = CType(resources.GetObject("cmbAND.MaxDropDownItems"), Integer)
        Me.cmbAND.MaxLength = CType(resources.GetObject("cmbAND.MaxLength"), Integer)
        Me.cmbAND.Name = "cmbAND"
        Me.cmbAND.RightToLeft = CType(resources.GetObject("cmbAND.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbAND.Size = CType(resources.GetObject("cmbAND.Size"), System.Drawing.Size)
        Me.cmbAND.TabIndex = CType(resources.GetObject("cmbAND.TabIndex"), Integer)
        Me.cmbAND.Text = resources.GetString("cmbAND.Text")
        Me.cmbAND.Visible = CType(resources.GetObject("cmbAND.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'lblFilter
        '
        Me.lblFilter.AccessibleDescription = resources.GetString("lblFilter.AccessibleDescription")
        Me.lblFilter.AccessibleName = resources.GetString("lblFilter.AccessibleName")
        Me.lblFilter.Anchor = CType(resources.GetObject("lblFilter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFilter.AutoSize = CType(resources.GetObject("lblFilter.AutoSize"), Boolean)
        Me.lblFilter.BackColor = System.Drawing.SystemColors.Window
        Me.lblFilter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFilter.Dock = CType(resources.GetObject("lblFilter.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFilter.Enabled = CType(resources.GetObject("lblFilter.Enabled"), Boolean)
        Me.lblFilter.Font = CType(resources.GetObject("lblFilter.Font"), System.Drawing.Font)
        Me.lblFilter.Image = CType(resources.GetObject("lblFilter.Image"), System.Drawing.Image)
        Me.lblFilter.ImageAlign = CType(resources.GetObject("lblFilter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFilter.ImageIndex = CType(resources.GetObject("lblFilter.ImageIndex"), Integer)
        Me.lblFilter.ImeMode = CType(resources.GetObject("lblFilter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFilter.Location = CType(resources.GetObject("lblFilter.Location"), System.Drawing.Point)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.RightToLeft = CType(resources.GetObject("lblFilter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFilter.Size = CType(resources.GetObject("lblFilter.Size"), System.Drawing.Size)
        Me.lblFilter.TabIndex = CType(resources.GetObject("lblFilter.TabIndex"), Integer)
        Me.lblFilter.Text = resources.GetString("lblFilter.Text")
        Me.lblFilter.TextAlign = CType(resources.GetObject("lblFilter.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFilter.Visible = CType(resources.GetObject("lblFilter.Visible"), Boolean)
        '
        'btnClear
        '
        Me.btnClear.AccessibleDescription = resources.GetString("btnClear.AccessibleDescription")
        Me.btnClear.AccessibleName = resources.GetString("btnClear.AccessibleName")
        Me.btnClear.Anchor = CType(resources.GetObject("btnClear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BackgroundImage = CType(resources.GetObject("btnClear.BackgroundImage"), System.Drawing.Image)
        Me.btnClear.Dock = CType(resources.GetObject("btnClear.Dock"), System.Windows.Forms.DockStyle)
        Me.btnClear.Enabled = CType(resources.GetObject("btnClear.Enabled"), Boolean)
        Me.btnClear.FlatStyle = CType(resources.GetObject("btnClear.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnClear.Font = CType(resources.GetObject("btnClear.Font"), System.Drawing.Font)
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.ImageAlign = CType(resources.GetObject("btnClear.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnClear.ImageIndex = CType(resources.GetObject("btnClear.ImageIndex"), Integer)
        Me.btnClear.ImeMode = CType(resources.GetObject("btnClear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnClear.Location = CType(resources.GetObject("btnClear.Location"), System.Drawing.Point)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.RightToLeft = CType(resources.GetObject("btnClear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnClear.Size = CType(resources.GetObject("btnClear.Size"), System.Drawing.Size)
        Me.btnClear.TabIndex = CType(resources.GetObject("btnClear.TabIndex"), Integer)
        Me.btnClear.Text = resources.GetString("btnClear.Text")
        Me.btnClear.TextAlign = CType(resources.GetObject("btnClear.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnClear.Visible = CType(resources.GetObject("btnClear.Visible"), Boolean)
        '
        'btnDeleteRow
        '
        Me.btnDeleteRow.AccessibleDescription = resources.GetString("btnDeleteRow.AccessibleDescription")
        Me.btnDeleteRow.AccessibleName = resources.GetString("btnDeleteRow.AccessibleName")
        Me.btnDeleteRow.Anchor = CType(resources.GetObject("btnDeleteRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteRow.BackgroundImage = CType(resources.GetObject("btnDeleteRow.BackgroundImage"), System.Drawing.Image)
        Me.btnDeleteRow.Dock = CType(resources.GetObject("btnDeleteRow.Dock"), System.Windows.Forms.DockStyle)
        Me.btnDeleteRow.Enabled = CType(resources.GetObject("btnDeleteRow.Enabled"), Boolean)
        Me.btnDeleteRow.FlatStyle = CType(resources.GetObject("btnDeleteRow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnDeleteRow.Font = CType(resources.GetObject("btnDeleteRow.Font"), System.Drawing.Font)
        Me.btnDeleteRow.Image = CType(resources.GetObject("btnDeleteRow.Image"), System.Drawing.Image)
        Me.btnDeleteRow.ImageAlign = CType(resources.GetObject("btnDeleteRow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnDeleteRow.ImageIndex = CType(resources.GetObject("btnDeleteRow.ImageIndex"), Integer)
        Me.btnDeleteRow.ImeMode = CType(resources.GetObject("btnDeleteRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnDeleteRow.Location = CType(resources.GetObject("btnDeleteRow.Location"), System.Drawing.Point)
        Me.btnDeleteRow.Name = "btnDeleteRow"
        Me.btnDeleteRow.RightToLeft = CType(resources.GetObject("btnDeleteRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnDeleteRow.Size = CType(resources.GetObject("btnDeleteRow.Size"), System.Drawing.Size)
        Me.btnDeleteRow.TabIndex = CType(resources.GetObject("btnDeleteRow.TabIndex"), Integer)
        Me.btnDeleteRow.Text = resources.GetString("btnDeleteRow.Text")
        Me.btnDeleteRow.TextAlign = CType(resources.GetObject("btnDeleteRow.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnDeleteRow.Visible = CType(resources.GetObject("btnDeleteRow.Visible"), Boolean)
        '
        'btnSaveFilter
        '
        Me.btnSaveFilter.AccessibleDescription = resources.GetString("btnSaveFilter.AccessibleDescription")
        Me.btnSaveFilter.AccessibleName = resources.GetString("btnSaveFilter.AccessibleName")
        Me.btnSaveFilter.Anchor = CType(resources.GetObject("btnSaveFilter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnSaveFilter.BackgroundImage = CType(resources.GetObject("btnSaveFilter.BackgroundImage"), System.Drawing.Image)
        Me.btnSaveFilter.Dock = CType(resources.GetObject("btnSaveFilter.Dock"), System.Windows.Forms.DockStyle)
        Me.btnSaveFilter.Enabled = CType(resources.GetObject("btnSaveFilter.Enabled"), Boolean)
        Me.btnSaveFilter.FlatStyle = CType(resources.GetObject("btnSaveFilter.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnSaveFilter.Font = CType(resources.GetObject("btnSaveFilter.Font"), System.Drawing.Font)
        Me.btnSaveFilter.Image = CType(resources.GetObject("btnSaveFilter.Image"), System.Drawing.Image)
        Me.btnSaveFilter.ImageAlign = CType(resources.GetObject("btnSaveFilter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnSaveFilter.ImageIndex = CType(resources.GetObject("btnSaveFilter.ImageIndex"), Integer)
        Me.btnSaveFilter.ImeMode = CType(resources.GetObject("btnSaveFilter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnSaveFilter.Location = CType(resources.GetObject("btnSaveFilter.Location"), System.Drawing.Point)
        Me.btnSaveFilter.Name = "btnSaveFilter"
        Me.btnSaveFilter.RightToLeft = CType(resources.GetObject("btnSaveFilter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnSaveFilter.Size = CType(resources.GetObject("btnSaveFilter.Size"), System.Drawing.Size)
        Me.btnSaveFilter.TabIndex = CType(resources.GetObject("btnSaveFilter.TabIndex"), Integer)
        Me.btnSaveFilter.Text = resources.GetString("btnSaveFilter.Text")
        Me.btnSaveFilter.TextAlign = CType(resources.GetObject("btnSaveFilter.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnSaveFilter.Visible = CType(resources.GetObject("btnSaveFilter.Visible"), Boolean)
        '
        'btnLoadFilter
        '
        Me.btnLoadFilter.AccessibleDescription = resources.GetString("btnLoadFilter.AccessibleDescription")
        Me.btnLoadFilter.AccessibleName = resources.GetString("btnLoadFilter.AccessibleName")
        Me.btnLoadFilter.Anchor = CType(resources.GetObject("btnLoadFilter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnLoadFilter.BackgroundImage = CType(resources.GetObject("btnLoadFilter.BackgroundImage"), System.Drawing.Image)
        Me.btnLoadFilter.Dock = CType(resources.GetObject("btnLoadFilter.Dock"), System.Windows.Forms.DockStyle)
        Me.btnLoadFilter.Enabled = CType(resources.GetObject("btnLoadFilter.Enabled"), Boolean)
        Me.btnLoadFilter.FlatStyle = CType(resources.GetObject("btnLoadFilter.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnLoadFilter.Font = CType(resources.GetObject("btnLoadFilter.Font"), System.Drawing.Font)
        Me.btnLoadFilter.Image = CType(resources.GetObject("btnLoadFilter.Image"), System.Drawing.Image)
        Me.btnLoadFilter.ImageAlign = CType(resources.GetObject("btnLoadFilter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnLoadFilter.ImageIndex = CType(resources.GetObject("btnLoadFilter.ImageIndex"), Integer)
        Me.btnLoadFilter.ImeMode = CType(resources.GetObject("btnLoadFilter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnLoadFilter.Location = CType(resources.GetObject("btnLoadFilter.Location"), System.Drawing.Point)
        Me.btnLoadFilter.Name = "btnLoadFilter"
        Me.btnLoadFilter.RightToLeft = CType(resources.GetObject("btnLoadFilter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnLoadFilter.Size = CType(resources.GetObject("btnLoadFilter.Size"), System.Drawing.Size)
        Me.btnLoadFilter.TabIndex = CType(resources.GetObject("btnLoadFilter.TabIndex"), Integer)
        Me.btnLoadFilter.Text = resources.GetString("btnLoadFilter.Text")
        Me.btnLoadFilter.TextAlign = CType(resources.GetObject("btnLoadFilter.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnLoadFilter.Visible = CType(resources.GetObject("btnLoadFilter.Visible"), Boolean)
        '
        'btnUp
        '
        Me.btnUp.AccessibleDescription = resources.GetString("btnUp.AccessibleDescription")
        Me.btnUp.AccessibleName = resources.GetString("btnUp.AccessibleName")
        Me.btnUp.Anchor = CType(resources.GetObject("btnUp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnUp.BackgroundImage = CType(resources.GetObject("btnUp.BackgroundImage"), System.Drawing.Image)
        Me.btnUp.Dock = CType(resources.GetObject("btnUp.Dock"), System.Windows.Forms.DockStyle)
        Me.btnUp.Enabled = CType(resources.GetObject("btnUp.Enabled"), Boolean)
        Me.btnUp.FlatStyle = CType(resources.GetObject("btnUp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnUp.Font = CType(resources.GetObject("btnUp.Font"), System.Drawing.Font)
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.ImageAlign = CType(resources.GetObject("btnUp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnUp.ImageIndex = CType(resources.GetObject("btnUp.ImageIndex"), Integer)
        Me.btnUp.ImeMode = CType(resources.GetObject("btnUp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnUp.Location = CType(resources.GetObject("btnUp.Location"), System.Drawing.Point)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.RightToLeft = CType(resources.GetObject("btnUp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnUp.Size = CType(resources.GetObject("btnUp.Size"), System.Drawing.Size)
        Me.btnUp.TabIndex = CType(resources.GetObject("btnUp.TabIndex"), Integer)
        Me.btnUp.Text = resources.GetString("btnUp.Text")
        Me.btnUp.TextAlign = CType(resources.GetObject("btnUp.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnUp.Visible = CType(resources.GetObject("btnUp.Visible"), Boolean)
        '
        'btnDown
        '
        Me.btnDown.AccessibleDescription = resources.GetString("btnDown.AccessibleDescription")
        Me.btnDown.AccessibleName = resources.GetString("btnDown.AccessibleName")
        Me.btnDown.Anchor = CType(resources.GetObject("btnDown.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnDown.BackgroundImage = CType(resources.GetObject("btnDown.BackgroundImage"), System.Drawing.Image)
        Me.btnDown.Dock = CType(resources.GetObject("btnDown.Dock"), System.Windows.Forms.DockStyle)
        Me.btnDown.Enabled = CType(resources.GetObject("btnDown.Enabled"), Boolean)
        Me.btnDown.FlatStyle = CType(resources.GetObject("btnDown.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnDown.Font = CType(resources.GetObject("btnDown.Font"), System.Drawing.Font)
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.ImageAlign = CType(resources.GetObject("btnDown.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnDown.ImageIndex = CType(resources.GetObject("btnDown.ImageIndex"), Integer)
        Me.btnDown.ImeMode = CType(resources.GetObject("btnDown.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnDown.Location = CType(resources.GetObject("btnDown.Location"), System.Drawing.Point)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.RightToLeft = CType(resources.GetObject("btnDown.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnDown.Size = CType(resources.GetObject("btnDown.Size"), System.Drawing.Size)
        Me.btnDown.TabIndex = CType(resources.GetObject("btnDown.TabIndex"), Integer)
        Me.btnDown.Text = resources.GetString("btnDown.Text")
        Me.btnDown.TextAlign = CType(resources.GetObject("btnDown.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnDown.Visible = CType(resources.GetObject("btnDown.Visible"), Boolean)
        '
        'frmFilterString
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.btnLoadFilter)
        Me.Controls.Add(Me.btnSaveFilter)
        Me.Controls.Add(Me.btnDeleteRow)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAND)
        Me.Controls.Add(Me.cmbCriteria)
        Me.Controls.Add(Me.cmbOperand)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.cmbField)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmFilterString"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
