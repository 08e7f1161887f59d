Partial Public Class frmDataRCC
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDataRCC))
        Me.objDataset1 = New JalsaTix.MaterialsLibrary
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.lblSupplierDescription = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblStockNumber = New System.Windows.Forms.Label
        Me.lblBaseThickness = New System.Windows.Forms.Label
        Me.lblFinishedThickness = New System.Windows.Forms.Label
        Me.lblDielectricConstant = New System.Windows.Forms.Label
        Me.lblCuThickness = New System.Windows.Forms.Label
        Me.lblResinContent = New System.Windows.Forms.Label
        Me.lblTg = New System.Windows.Forms.Label
        Me.editSupplier = New System.Windows.Forms.TextBox
        Me.editSupplierDescription = New System.Windows.Forms.TextBox
        Me.editDescription = New System.Windows.Forms.TextBox
        Me.editStockNumber = New System.Windows.Forms.TextBox
        Me.editBaseThickness = New PolarFormControl.ctlNumericTextBox
        Me.editFinishedThickness = New PolarFormControl.ctlNumericTextBox
        Me.editDielectricConstant = New System.Windows.Forms.TextBox
        Me.editCuThickness = New PolarFormControl.ctlNumericTextBox
        Me.editResinContent = New System.Windows.Forms.TextBox
        Me.editTg = New System.Windows.Forms.TextBox
        Me.lblTd = New System.Windows.Forms.Label
        Me.lblCAFResistance = New System.Windows.Forms.Label
        Me.lblZAxisExpansion = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.editTd = New System.Windows.Forms.TextBox
        Me.editCAFResistance = New System.Windows.Forms.TextBox
        Me.editZAxisExpansion = New System.Windows.Forms.TextBox
        Me.editType = New System.Windows.Forms.TextBox
        Me.btnNavFirst = New System.Windows.Forms.Button
        Me.btnNavPrev = New System.Windows.Forms.Button
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.btnNavNext = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.editExcessResin = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.lblCost = New System.Windows.Forms.Label
        Me.editCost = New System.Windows.Forms.TextBox
        Me.lblTolerance = New System.Windows.Forms.Label
        Me.editTolerance = New System.Windows.Forms.TextBox
        Me.lblLeadTime = New System.Windows.Forms.Label
        Me.editLeadTime = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.editNote5 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.editNote4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.editNote3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.editNote2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.editNote1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.editSize = New System.Windows.Forms.TextBox
        CType(Me.objDataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'objDataset1
        '
        Me.objDataset1.DataSetName = "Dataset1"
        Me.objDataset1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.objDataset1.MaterialsLibraryFilename = Nothing
        '
        'lblSupplier
        '
        Me.lblSupplier.AccessibleDescription = resources.GetString("lblSupplier.AccessibleDescription")
        Me.lblSupplier.AccessibleName = resources.GetString("lblSupplier.AccessibleName")
        Me.lblSupplier.Anchor = CType(resources.GetObject("lblSupplier.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSupplier.AutoSize = CType(resources.GetObject("lblSupplier.AutoSize"), Boolean)
        Me.lblSupplier.Dock = CType(resources.GetObject("lblSupplier.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSupplier.Enabled = CType(resources.GetObject("lblSupplier.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblSupplier, resources.GetString("lblSupplier.Error"))
        Me.lblSupplier.Font = CType(resources.GetObject("lblSupplier.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblSupplier, CType(resources.GetObject("lblSupplier.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblSupplier, CType(resources.GetObject("lblSupplier.IconPadding"), Integer))
        Me.lblSupplier.Image = CType(resources.GetObject("lblSupplier.Image"), System.Drawing.Image)
        Me.lblSupplier.ImageAlign = CType(resources.GetObject("lblSupplier.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSupplier.ImageIndex = CType(resources.GetObject("lblSupplier.ImageIndex"), Integer)
        Me.lblSupplier.ImeMode = CType(resources.GetObject("lblSupplier.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSupplier.Location = CType(resources.GetObject("lblSupplier.Location"), System.Drawing.Point)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.RightToLeft = CType(resources.GetObject("lblSupplier.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSupplier.Size = CType(resources.GetObject("lblSupplier.Size"), System.Drawing.Size)
        Me.lblSupplier.TabIndex = CType(resources.GetObject("lblSupplier.TabIndex"), Integer)
        Me.lblSupplier.Text = resources.GetString("lblSupplier.Text")
        Me.lblSupplier.TextAlign = CType(resources.GetObject("lblSupplier.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSupplier.Visible = CType(resources.GetObject("lblSupplier.Visible"), Boolean)
        '
        'lblSupplierDescription
        '
        Me.lblSupplierDescription.AccessibleDescription = resources.GetString("lblSupplierDescription.AccessibleDescription")
        Me.lblSupplierDescription.AccessibleName = resources.GetString("lblSupplierDescription.AccessibleName")
        Me.lblSupplierDescription.Anchor = CType(resources.GetObject("lblSupplierDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSupplierDescription.AutoSize = CType(resources.GetObject("lblSupplierDescription.AutoSize"), Boolean)
        Me.lblSupplierDescription.Dock = CType(resources.GetObject("lblSupplierDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSupplierDescription.Enabled = CType(resources.GetObject("lblSupplierDescription.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblSupplierDescription, resources.GetString("lblSupplierDescription.Error"))
        Me.lblSupplierDescription.Font = CType(resources.GetObject("lblSupplierDescription.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblSupplierDescription, CType(resources.GetObject("lblSupplierDescription.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblSupplierDescription, CType(resources.GetObject("lblSupplierDescription.IconPadding"), Integer))
        Me.lblSupplierDescription.Image = CType(resources.GetObject("lblSupplierDescription.Image"), System.Drawing.Image)
        Me.lblSupplierDescription.ImageAlign = CType(resources.GetObject("lblSupplierDescription.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSupplierDescription.ImageIndex = CType(resources.GetObject("lblSupplierDescription.ImageIndex"), Integer)
        Me.lblSupplierDescription.ImeMode = CType(resources.GetObject("lblSupplierDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSupplierDescription.Location = CType(resources.GetObject("lblSupplierDescription.Location"), System.Drawing.Point)
        Me.lblSupplierDescription.Name = "lblSupplierDescription"
        Me.lblSupplierDescription.RightToLeft = CType(resources.GetObject("lblSupplierDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSupplierDescription.Size = CType(resources.GetObject("lblSupplierDescription.Size"), System.Drawing.Size)
        Me.lblSupplierDescription.TabIndex = CType(resources.GetObject("lblSupplierDescription.TabIndex"), Integer)
        Me.lblSupplierDescription.Text = resources.GetString("lblSupplierDescription.Text")
        Me.lblSupplierDescription.TextAlign = CType(resources.GetObject("lblSupplierDescription.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSupplierDescription.Visible = CType(resources.GetObject("lblSupplierDescription.Visible"), Boolean)
        '
        'lblDescription
        '
        Me.lblDescription.AccessibleDescription = resources.GetString("lblDescription.AccessibleDescription")
        Me.lblDescription.AccessibleName = resources.GetString("lblDescription.AccessibleName")
        Me.lblDescription.Anchor = CType(resources.GetObject("lblDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDescription.AutoSize = CType(resources.GetObject("lblDescription.AutoSize"), Boolean)
        Me.lblDescription.Dock = CType(resources.GetObject("lblDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDescription.Enabled = CType(resources.GetObject("lblDescription.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblDescription, resources.GetString("lblDescription.Error"))
        Me.lblDescription.Font = CType(resources.GetObject("lblDescription.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblDescription, CType(resources.GetObject("lblDescription.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblDescription, CType(resources.GetObject("lblDescription.IconPadding"), Integer))
        Me.lblDescription.Image = CType(resources.GetObject("lblDescription.Image"), System.Drawing.Image)
        Me.lblDescription.ImageAlign = CType(resources.GetObject("lblDescription.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDescription.ImageIndex = CType(resources.GetObject("lblDescription.ImageIndex"), Integer)
        Me.lblDescription.ImeMode = CType(resources.GetObject("lblDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDescription.Location = CType(resources.GetObject("lblDescription.Location"), System.Drawing.Point)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = CType(resources.GetObject("lblDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDescription.Size = CType(resources.GetObject("lblDescription.Size"), System.Drawing.Size)
        Me.lblDescription.TabIndex = CType(resources.GetObject("lblDescription.TabIndex"), Integer)
        Me.lblDescription.Text = resources.GetString("lblDescription.Text")
        Me.lblDescription.TextAlign = CType(resources.GetObject("lblDescription.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDescription.Visible = CType(resources.GetObject("lblDescription.Visible"), Boolean)
        '
        'lblStockNumber
        '
        Me.lblStockNumber.AccessibleDescription = resources.GetString("lblStockNumber.AccessibleDescription")
        Me.lblStockNumber.AccessibleName = resources.GetString("lblStockNumber.AccessibleName")
        Me.lblStockNumber.Anchor = CType(resources.GetObject("lblStockNumber.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblStockNumber.AutoSize = CType(resources.GetObject("lblStockNumber.AutoSize"), Boolean)
        Me.lblStockNumber.Dock = CType(resources.GetObject("lblStockNumber.Dock"), System.Windows.Forms.DockStyle)
        Me.lblStockNumber.Enabled = CType(resources.GetObject("lblStockNumber.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblStockNumber, resources.GetString("lblStockNumber.Error"))
        Me.lblStockNumber.Font = CType(resources.GetObject("lblStockNumber.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblStockNumber, CType(resources.GetObject("lblStockNumber.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblStockNumber, CType(resources.GetObject("lblStockNumber.IconPadding"), Integer))
        Me.lblStockNumber.Image = CType(resources.GetObject("lblStockNumber.Image"), System.Drawing.Image)
        Me.lblStockNumber.ImageAlign = CType(resources.GetObject("lblStockNumber.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblStockNumber.ImageIndex = CType(resources.GetObject("lblStockNumber.ImageIndex"), Integer)
        Me.lblStockNumber.ImeMode = CType(resources.GetObject("lblStockNumber.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblStockNumber.Location = CType(resources.GetObject("lblStockNumber.Location"), System.Drawing.Point)
        Me.lblStockNumber.Name = "lblStockNumber"
        Me.lblStockNumber.RightToLeft = CType(resources.GetObject("lblStockNumber.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblStockNumber.Size = CType(resources.GetObject("lblStockNumber.Size"), System.Drawing.Size)
        Me.lblStockNumber.TabIndex = CType(resources.GetObject("lblStockNumber.TabIndex"), Integer)
        Me.lblStockNumber.Text = resources.GetString("lblStockNumber.Text")
        Me.lblStockNumber.TextAlign = CType(resources.GetObject("lblStockNumber.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblStockNumber.Visible = CType(resources.GetObject("lblStockNumber.Visible"), Boolean)
        '
        'lblBaseThickness
        '
        Me.lblBaseThickness.AccessibleDescription = resources.GetString("lblBaseThickness.AccessibleDescription")
        Me.lblBaseThickness.AccessibleName = resources.GetString("lblBaseThickness.AccessibleName")
        Me.lblBaseThickness.Anchor = CType(resources.GetObject("lblBaseThickness.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblBaseThickness.AutoSize = CType(resources.GetObject("lblBaseThickness.AutoSize"), Boolean)
        Me.lblBaseThickness.Dock = CType(resources.GetObject("lblBaseThickness.Dock"), System.Windows.Forms.DockStyle)
        Me.lblBaseThickness.Enabled = CType(resources.GetObject("lblBaseThickness.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblBaseThickness, resources.GetString("lblBaseThickness.Error"))
        Me.lblBaseThickness.Font = CType(resources.GetObject("lblBaseThickness.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblBaseThickness, CType(resources.GetObject("lblBaseThickness.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblBaseThickness, CType(resources.GetObject("lblBaseThickness.IconPadding"), Integer))
        Me.lblBaseThickness.Image = CType(resources.GetObject("lblBaseThickness.Image"), System.Drawing.Image)
        Me.lblBaseThickness.ImageAlign = CType(resources.GetObject("lblBaseThickness.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblBaseThickness.ImageIndex = CType(resources.GetObject("lblBaseThickness.ImageIndex"), Integer)
        Me.lblBaseThickness.ImeMode = CType(resources.GetObject("lblBaseThickness.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblBaseThickness.Location = CType(resources.GetObject("lblBaseThickness.Location"), System.Drawing.Point)
        Me.lblBaseThickness.Name = "lblBaseThickness"
        Me.lblBaseThickness.RightToLeft = CType(resources.GetObject("lblBaseThickness.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblBaseThickness.Size = CType(resources.GetObject("lblBaseThickness.Size"), System.Drawing.Size)
        Me.lblBaseThickness.TabIndex = CType(resources.GetObject("lblBaseThickness.TabIndex"), Integer)
        Me.lblBaseThickness.Text = resources.GetString("lblBaseThickness.Text")
        Me.lblBaseThickness.TextAlign = CType(resources.GetObject("lblBaseThickness.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblBaseThickness.Visible = CType(resources.GetObject("lblBaseThickness.Visible"), Boolean)
        '
        'lblFinishedThickness
        '
        Me.lblFinishedThickness.AccessibleDescription = resources.GetString("lblFinishedThickness.AccessibleDescription")
        Me.lblFinishedThickness.AccessibleName = resources.GetString("lblFinishedThickness.AccessibleName")
        Me.lblFinishedThickness.Anchor = CType(resources.GetObject("lblFinishedThickness.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFinishedThickness.AutoSize = CType(resources.GetObject("lblFinishedThickness.AutoSize"), Boolean)
        Me.lblFinishedThickness.Dock = CType(resources.GetObject("lblFinishedThickness.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFinishedThickness.Enabled = CType(resources.GetObject("lblFinishedThickness.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblFinishedThickness, resources.GetString("lblFinishedThickness.Error"))
        Me.lblFinishedThickness.Font = CType(resources.GetObject("lblFinishedThickness.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblFinishedThickness, CType(resources.GetObject("lblFinishedThickness.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblFinishedThickness, CType(resources.GetObject("lblFinishedThickness.IconPadding"), Integer))
        Me.lblFinishedThickness.Image = CType(resources.GetObject("lblFinishedThickness.Image"), System.Drawing.Image)
        Me.lblFinishedThickness.ImageAlign = CType(resources.GetObject("lblFinishedThickness.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFinishedThickness.ImageIndex = CType(resources.GetObject("lblFinishedThickness.ImageIndex"), Integer)
        Me.lblFinishedThickness.ImeMode = CType(resources.GetObject("lblFinishedThickness.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFinishedThickness.Location = CType(resources.GetObject("lblFinishedThickness.Location"), System.Drawing.Point)
        Me.lblFinishedThickness.Name = "lblFinishedThickness"
        Me.lblFinishedThickness.RightToLeft = CType(resources.GetObject("lblFinishedThickness.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFinishedThickness.Size = CType(resources.GetObject("lblFinishedThickness.Size"), System.Drawing.Size)
        Me.lblFinishedThickness.TabIndex = CType(resources.GetObject("lblFinishedThickness.TabIndex"), Integer)
        Me.lblFinishedThickness.Text = resources.GetString("lblFinishedThickness.Text")
        Me.lblFinishedThickness.TextAlign = CType(resources.GetObject("lblFinishedThickness.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFinishedThickness.Visible = CType(resources.GetObject("lblFinishedThickness.Visible"), Boolean)
        '
        'lblDielectricConstant
        '
        Me.lblDielectricConstant.AccessibleDescription = resources.GetString("lblDielectricConstant.AccessibleDescription")
        Me.lblDielectricConstant.AccessibleName = resources.GetString("lblDielectricConstant.AccessibleName")
        Me.lblDielectricConstant.Anchor = CType(resources.GetObject("lblDielectricConstant.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDielectricConstant.AutoSize = CType(resources.GetObject("lblDielectricConstant.AutoSize"), Boolean)
        Me.lblDielectricConstant.Dock = CType(resources.GetObject("lblDielectricConstant.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDielectricConstant.Enabled = CType(resources.GetObject("lblDielectricConstant.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblDielectricConstant, resources.GetString("lblDielectricConstant.Error"))
        Me.lblDielectricConstant.Font = CType(resources.GetObject("lblDielectricConstant.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblDielectricConstant, CType(resources.GetObject("lblDielectricConstant.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblDielectricConstant, CType(resources.GetObject("lblDielectricConstant.IconPadding"), Integer))
        Me.lblDielectricConstant.Image = CType(resources.GetObject("lblDielectricConstant.Image"), System.Drawing.Image)
        Me.lblDielectricConstant.ImageAlign = CType(resources.GetObject("lblDielectricConstant.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDielectricConstant.ImageIndex = CType(resources.GetObject("lblDielectricConstant.ImageIndex"), Integer)
        Me.lblDielectricConstant.ImeMode = CType(resources.GetObject("lblDielectricConstant.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDielectricConstant.Location = CType(resources.GetObject("lblDielectricConstant.Location"), System.Drawing.Point)
        Me.lblDielectricConstant.Name = "lblDielectricConstant"
        Me.lblDielectricConstant.RightToLeft = CType(resources.GetObject("lblDielectricConstant.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDielectricConstant.Size = CType(resources.GetObject("lblDielectricConstant.Size"), System.Drawing.Size)
        Me.lblDielectricConstant.TabIndex = CType(resources.GetObject("lblDielectricConstant.TabIndex"), Integer)
        Me.lblDielectricConstant.Text = resources.GetString("lblDielectricConstant.Text")
        Me.lblDielectricConstant.TextAlign = CType(resources.GetObject("lblDielectricConstant.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDielectricConstant.Visible = CType(resources.GetObject("lblDielectricConstant.Visible"), Boolean)
        '
        'lblCuThickness
        '
        Me.lblCuThickness.AccessibleDescription = resources.GetString("lblCuThickness.AccessibleDescription")
        Me.lblCuThickness.AccessibleName = resources.GetString("lblCuThickness.AccessibleName")
        Me.lblCuThickness.Anchor = CType(resources.GetObject("lblCuThickness.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCuThickness.AutoSize = CType(resources.GetObject("lblCuThickness.AutoSize"), Boolean)
        Me.lblCuThickness.Dock = CType(resources.GetObject("lblCuThickness.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCuThickness.Enabled = CType(resources.GetObject("lblCuThickness.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblCuThickness, resources.GetString("lblCuThickness.Error"))
        Me.lblCuThickness.Font = CType(resources.GetObject("lblCuThickness.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblCuThickness, CType(resources.GetObject("lblCuThickness.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblCuThickness, CType(resources.GetObject("lblCuThickness.IconPadding"), Integer))
        Me.lblCuThickness.Image = CType(resources.GetObject("lblCuThickness.Image"), System.Drawing.Image)
        Me.lblCuThickness.ImageAlign = CType(resources.GetObject("lblCuThickness.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCuThickness.ImageIndex = CType(resources.GetObject("lblCuThickness.ImageIndex"), Integer)
        Me.lblCuThickness.ImeMode = CType(resources.GetObject("lblCuThickness.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCuThickness.Location = CType(resources.GetObject("lblCuThickness.Location"), System.Drawing.Point)
        Me.lblCuThickness.Name = "lblCuThickness"
        Me.lblCuThickness.RightToLeft = CType(resources.GetObject("lblCuThickness.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCuThickness.Size = CType(resources.GetObject("lblCuThickness.Size"), System.Drawing.Size)
        Me.lblCuThickness.TabIndex = CType(resources.GetObject("lblCuThickness.TabIndex"), Integer)
        Me.lblCuThickness.Text = resources.GetString("lblCuThickness.Text")
        Me.lblCuThickness.TextAlign = CType(resources.GetObject("lblCuThickness.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCuThickness.Visible = CType(resources.GetObject("lblCuThickness.Visible"), Boolean)
        '
        'lblResinContent
        '
        Me.lblResinContent.AccessibleDescription = resources.GetString("lblResinContent.AccessibleDescription")
        Me.lblResinContent.AccessibleName = resources.GetString("lblResinContent.AccessibleName")
        Me.lblResinContent.Anchor = CType(resources.GetObject("lblResinContent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblResinContent.AutoSize = CType(resources.GetObject("lblResinContent.AutoSize"), Boolean)
        Me.lblResinContent.Dock = CType(resources.GetObject("lblResinContent.Dock"), System.Windows.Forms.DockStyle)
        Me.lblResinContent.Enabled = CType(resources.GetObject("lblResinContent.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblResinContent, resources.GetString("lblResinContent.Error"))
        Me.lblResinContent.Font = CType(resources.GetObject("lblResinContent.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblResinContent, CType(resources.GetObject("lblResinContent.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblResinContent, CType(resources.GetObject("lblResinContent.IconPadding"), Integer))
        Me.lblResinContent.Image = CType(resources.GetObject("lblResinContent.Image"), System.Drawing.Image)
        Me.lblResinContent.ImageAlign = CType(resources.GetObject("lblResinContent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblResinContent.ImageIndex = CType(resources.GetObject("lblResinContent.ImageIndex"), Integer)
        Me.lblResinContent.ImeMode = CType(resources.GetObject("lblResinContent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblResinContent.Location = CType(resources.GetObject("lblResinContent.Location"), System.Drawing.Point)
        Me.lblResinContent.Name = "lblResinContent"
        Me.lblResinContent.RightToLeft = CType(resources.GetObject("lblResinContent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblResinContent.Size = CType(resources.GetObject("lblResinContent.Size"), System.Drawing.Size)
        Me.lblResinContent.TabIndex = CType(resources.GetObject("lblResinContent.TabIndex"), Integer)
        Me.lblResinContent.Text = resources.GetString("lblResinContent.Text")
        Me.lblResinContent.TextAlign = CType(resources.GetObject("lblResinContent.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblResinContent.Visible = CType(resources.GetObject("lblResinContent.Visible"), Boolean)
        '
        'lblTg
        '
        Me.lblTg.AccessibleDescription = resources.GetString("lblTg.AccessibleDescription")
        Me.lblTg.AccessibleName = resources.GetString("lblTg.AccessibleName")
        Me.lblTg.Anchor = CType(resources.GetObject("lblTg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTg.AutoSize = CType(resources.GetObject("lblTg.AutoSize"), Boolean)
        Me.lblTg.Dock = CType(resources.GetObject("lblTg.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTg.Enabled = CType(resources.GetObject("lblTg.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.lblTg, resources.GetString("lblTg.Error"))
        Me.lblTg.Font = CType(resources.GetObject("lblTg.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.lblTg, CType(resources.GetObject("lblTg.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.lblTg, CType(resources.GetObject("lblTg.IconPadding"), Integer))
        Me.lblTg.Image = CType(resources.GetObject("lblTg.Image"), System.Drawing.Image)
        Me.lblTg.ImageAlign = CType(resources.GetObject("lblTg.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTg.ImageIndex = CType(resources.GetObject("lblTg.ImageIndex"), Integer)
        Me.lblTg.ImeMode = CType(resources.GetObject("lblTg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTg.Location = CType(resources.GetObject("lblTg.Location"), System.Drawing.Point)
        Me.lblTg.Name = "lblTg"
        Me.lblTg.RightToLeft = CType(resources.GetObject("lblTg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTg.Size = CType(resources.GetObject("lblTg.Size"), System.Drawing.Size)
        Me.lblTg.TabIndex = CType(resources.GetObject("lblTg.TabIndex"), Integer)
        Me.lblTg.Text = resources.GetString("lblTg.Text")
        Me.lblTg.TextAlign = CType(resources.GetObject("lblTg.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTg.Visible = CType(resources.GetObject("lblTg.Visible"), Boolean)
        '
        'editSupplier
        '
        Me.editSupplier.AccessibleDescription = resources.GetString("editSupplier.AccessibleDescription")
        Me.editSupplier.AccessibleName = resources.GetString("editSupplier.AccessibleName")
        Me.editSupplier.Anchor = CType(resources.GetObject("editSupplier.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.editSupplier.AutoSize = CType(resources.GetObject("editSupplier.AutoSize"), Boolean)
        Me.editSupplier.BackgroundImage = CType(resources.GetObject("editSupplier.BackgroundImage"), System.Drawing.Image)
        Me.editSupplier.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataset1, "RCC.Supplier"))
        Me.editSupplier.Dock = CType(resources.GetObject("editSupplier.Dock"), System.Windows.Forms.DockStyle)
        Me.editSupplier.Enabled = CType(resources.GetObject("editSupplier.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.editSupplier, resources.GetString("editSupplier.Error"))
        Me.editSupplier.Font = CType(resources.GetObject("editSupplier.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.editSupplier, CType(resources.GetObject("editSupplier.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.editSupplier, CType(resources.GetObject("editSupplier.IconPadding"), Integer))
        Me.editSupplier.ImeMode = CType(resources.GetObject("editSupplier.ImeMode"), System.Windows.Forms.ImeMode)
        Me.editSupplier.Location = CType(resources.GetObject("editSupplier.Location"), System.Drawing.Point)
        Me.editSupplier.MaxLength = CType(resources.GetObject("editSupplier.MaxLength"), Integer)
        Me.editSupplier.Multiline = CType(resources.GetObject("editSupplier.Multiline"), Boolean)
        Me.editSupplier.Name = "editSupplier"
        Me.editSupplier.PasswordChar = CType(resources.GetObject("editSupplier.PasswordChar"), Char)
        Me.editSupplier.RightToLeft = CType(resources.GetObject("editSupplier.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.editSupplier.ScrollBars = CType(resources.GetObject("editSupplier.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.editSupplier.Size = CType(resources.GetObject("editSupplier.Size"), System.Drawing.Size)
        Me.editSupplier.TabIndex = CType(resources.GetObject("editSupplier.TabIndex"), Integer)
        Me.editSupplier.Text = resources.GetString("editSupplier.Text")
        Me.editSupplier.TextAlign = CType(resources.GetObject("editSupplier.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.editSupplier.Visible = CType(resources.GetObject("editSupplier.Visible"), Boolean)
        Me.editSupplier.WordWrap = CType(resources.GetObject("editSupplier.WordWrap"), Boolean)
        '
        'editSupplierDescription
        '
        Me.editSupplierDescription.AccessibleDescription = resources.GetString("editSupplierDescription.AccessibleDescription")
        Me.editSupplierDescription.AccessibleName = resources.GetString("editSupplierDescription.AccessibleName")
        Me.editSupplierDescription.Anchor = CType(resources.GetObject("editSupplierDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.editSupplierDescription.AutoSize = CType(resources.GetObject("editSupplierDescription.AutoSize"), Boolean)
        Me.editSupplierDescription.BackgroundImage = CType(resources.GetObject("editSupplierDescription.BackgroundImage"), System.Drawing.Image)
        Me.editSupplierDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataset1, "RCC.SupplierDescription"))
        Me.editSupplierDescription.Dock = CType(resources.GetObject("editSupplierDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.editSupplierDescription.Enabled = CType(resources.GetObject("editSupplierDescription.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.editSupplierDescription, resources.GetString("editSupplierDescription.Error"))
        Me.editSupplierDescription.Font = CType(resources.GetObject("editSupplierDescription.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.editSupplierDescription, CType(resources.GetObject("editSupplierDescription.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.editSupplierDescription, CType(resources.GetObject("editSupplierDescription.IconPadding"), Integer))
        Me.editSupplierDescription.ImeMode = CType(resources.GetObject("editSupplierDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.editSupplierDescription.Location = CType(resources.GetObject("editSupplierDescription.Location"), System.Drawing.Point)
        Me.editSupplierDescription.MaxLength = CType(resources.GetObject("editSupplierDescription.MaxLength"), Integer)
        Me.editSupplierDescription.Multiline = CType(resources.GetObject("editSupplierDescription.Multiline"), Boolean)
        Me.editSupplierDescription.Name = "editSupplierDescription"
        Me.editSupplierDescription.PasswordChar = CType(resources.GetObject("editSupplierDescription.PasswordChar"), Char)
        Me.editSupplierDescription.RightToLeft = CType(resources.GetObject("editSupplierDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.editSupplierDescription.ScrollBars = CType(resources.GetObject("editSupplierDescription.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.editSupplierDescription.Size = CType(resources.GetObject("editSupplierDescription.Size"), System.Drawing.Size)
        Me.editSupplierDescription.TabIndex = CType(resources.GetObject("editSupplierDescription.TabIndex"), Integer)
        Me.editSupplierDescription.Text = resources.GetString("editSupplierDescription.Text")
        Me.editSupplierDescription.TextAlign = CType(resources.GetObject("editSupplierDescription.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.editSupplierDescription.Visible = CType(resources.GetObject("editSupplierDescription.Visible"), Boolean)
        Me.editSupplierDescription.WordWrap = CType(resources.GetObject("editSupplierDescription.WordWrap"), Boolean)
        '
        'editDescription
        '
        Me.editDescription.AccessibleDescription = resources.GetString("editDescription.AccessibleDescription")
        Me.editDescription.AccessibleName = resources.GetString("editDescription.AccessibleName")
        Me.editDescription.Anchor = CType(resources.GetObject("editDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.editDescription.AutoSize = CType(resources.GetObject("editDescription.AutoSize"), Boolean)
        Me.editDescription.BackgroundImage = CType(resources.GetObject("editDescription.BackgroundImage"), System.Drawing.Image)
        Me.editDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataset1, "RCC.Description"))
        Me.editDescription.Dock = CType(resources.GetObject("editDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.editDescription.Enabled = CType(resources.GetObject("editDescription.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.editDescription, resources.GetString("editDescription.Error"))
        Me.editDescription.Font = CType(resources.GetObject("editDescription.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.editDescription, CType(resources.GetObject("editDescription.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.editDescription, CType(resources.GetObject("editDescription.IconPadding"), Integer))
        Me.editDescription.ImeMode = CType(resources.GetObject("editDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.editDescription.Location = CType(resources.GetObject("editDescription.Location"), System.Drawing.Point)
        Me.editDescription.MaxLength = CType(resources.GetObject("editDescription.MaxLength"), Integer)
        Me.editDescription.Multiline = CType(resources.GetObject("editDescription.Multiline"), Boolean)
        Me.editDescription.Name = "editDescription"
        Me.editDescription.PasswordChar = CType(resources.GetObject("editDescription.PasswordChar"), Char)
        Me.editDescription.RightToLeft = CType(resources.GetObject("editDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.editDescription.ScrollBars = CType(resources.GetObject("editDescription.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.editDescription.Size = CType(resources.GetObject("editDescription.Size"), System.Drawing.Size)
        Me.editDescription.TabIndex = CType(resources.GetObject("editDescription.TabIndex"), Integer)
        Me.editDescription.Text = resources.GetString("editDescription.Text")
        Me.editDescription.TextAlign = CType(resources.GetObject("editDescription.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.editDescription.Visible = CType(resources.GetObject("editDescription.Visible"), Boolean)
        Me.editDescription.WordWrap = CType(resources.GetObject("editDescription.WordWrap"), Boolean)
        '
        'editStockNumber
        '
        Me.editStockNumber.AccessibleDescription = resources.GetString("editStockNumber.AccessibleDescription")
        Me.editStockNumber.AccessibleName = resources.GetString("editStockNumber.AccessibleName")
        Me.editStockNumber.Anchor = CType(resources.GetObject("editStockNumber.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.editStockNumber.AutoSize = CType(resources.GetObject("editStockNumber.AutoSize"), Boolean)
        Me.editStockNumber.BackgroundImage = CType(resources.GetObject("editStockNumber.BackgroundImage"), System.Drawing.Image)
        Me.editStockNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataset1, "RCC.StockNumber"))
        Me.editStockNumber.Dock = CType(resources.GetObject("editStockNumber.Dock"), System.Windows.Forms.DockStyle)
        Me.editStockNumber.Enabled = CType(resources.GetObject("editStockNumber.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.editStockNumber, resources.GetString("editStockNumber.Error"))
        Me.editStockNumber.Font = CType(resources.GetObject("editStockNumber.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.editStockNumber, CType(resources.GetObject("editStockNumber.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.editStockNumber, CType(resources.GetObject("editStockNumber.IconPadding"), Integer))
        Me.editStockNumber.ImeMode = CType(resources.GetObject("editStockNumber.ImeMode"), System.Windows.Forms.ImeMode)
        Me.editStockNumber.Location = CType(resources.GetObject("editStockNumber.Location"), System.Drawing.Point)
        Me.editStockNumber.MaxLength = CType(resources.GetObject("editStockNumber.MaxLength"), Integer)
        Me.editStockNumber.Multiline = CType(resources.GetObject("editStockNumber.Multiline"), Boolean)
        Me.editStockNumber.Name = "editStockNumber"
        Me.editStockNumber.PasswordChar = CType(resources.GetObject("editStockNumber.PasswordChar"), Char)
        Me.editStockNumber.RightToLeft = CType(resources.GetObject("editStockNumber.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.editStockNumber.ScrollBars = CType(resources.GetObject("editStockNumber.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.editStockNumber.Size = CType(resources.GetObject("editStockNumber.Size"), System.Drawing.Size)
        Me.editStockNumber.TabIndex = CType(resources.GetObject("editStockNumber.TabIndex"), Integer)
        Me.editStockNumber.Text = resources.GetString("editStockNumber.Text")
        Me.editStockNumber.TextAlign = CType(resources.GetObject("editStockNumber.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.editStockNumber.Visible = CType(resources.GetObject("editStockNumber.Visible"), Boolean)
        Me.editStockNumber.WordWrap = CType(resources.GetObject("editStockNumber.WordWrap"), Boolean)
        '
        'editBaseThickness
        '
        Me.editBaseThickness.AccessibleDescription = resources.GetString("editBaseThickness.AccessibleDescription")
        Me.editBaseThickness.AccessibleName = resources.GetString("editBaseThickness.AccessibleName")
        Me.editBaseThickness.Anchor = CType(resources.GetObject("editBaseThickness.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.editBaseThickness.AutoSize = CType(resources.GetObject("editBaseThickness.AutoSize"), Boolean)
        Me.editBaseThickness.BackgroundImage = CType(resources.GetObject("editBaseThickness.BackgroundImage"), System.Drawing.Image)
        Me.editBaseThickness.DataBindings.Add(New System.Windows.Forms.Binding("Number", Me.objDataset1, "RCC.BaseThickness"))
        Me.editBaseThickness.Dock = CType(resources.GetObject("editBaseThickness.Dock"), System.Windows.Forms.DockStyle)
        Me.editBaseThickness.Enabled = CType(resources.GetObject("editBaseThickness.Enabled"), Boolean)
        Me.ErrorProvider1.SetError(Me.editBaseThickness, resources.GetString("editBaseThickness.Error"))
        Me.editBaseThickness.Font = CType(resources.GetObject("editBaseThickness.Font"), System.Drawing.Font)
        Me.ErrorProvider1.SetIconAlignment(Me.editBaseThickness, CType(resources.GetObject("editBaseThickness.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.editBaseThickness, CType(resources.GetObject("editBaseThickness.IconPadding"), Integer))
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

#End Region

End Class
