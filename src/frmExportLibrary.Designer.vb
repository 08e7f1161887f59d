<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportLibrary
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents rbMicrons As System.Windows.Forms.RadioButton
    Friend WithEvents rbMils As System.Windows.Forms.RadioButton
    Friend WithEvents rbInches As System.Windows.Forms.RadioButton
    Friend WithEvents rbMillimetres As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents gpUnits As System.Windows.Forms.GroupBox
    Friend WithEvents rbMetres As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents gbDelimiters As System.Windows.Forms.GroupBox
    Friend WithEvents rbComma As System.Windows.Forms.RadioButton
    Friend WithEvents rbSpace As System.Windows.Forms.RadioButton
    Friend WithEvents rbTab As System.Windows.Forms.RadioButton
    Friend WithEvents rbOther As System.Windows.Forms.RadioButton
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmExportLibrary))
        Me.rbMicrons = New System.Windows.Forms.RadioButton
        Me.gpUnits = New System.Windows.Forms.GroupBox
        Me.rbMetres = New System.Windows.Forms.RadioButton
        Me.rbMillimetres = New System.Windows.Forms.RadioButton
        Me.rbInches = New System.Windows.Forms.RadioButton
        Me.rbMils = New System.Windows.Forms.RadioButton
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.gbDelimiters = New System.Windows.Forms.GroupBox
        Me.txtOther = New System.Windows.Forms.TextBox
        Me.rbOther = New System.Windows.Forms.RadioButton
        Me.rbSpace = New System.Windows.Forms.RadioButton
        Me.rbTab = New System.Windows.Forms.RadioButton
        Me.rbComma = New System.Windows.Forms.RadioButton
        Me.gpUnits.SuspendLayout()
        Me.gbDelimiters.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbMicrons
        '
        Me.rbMicrons.AccessibleDescription = resources.GetString("rbMicrons.AccessibleDescription")
        Me.rbMicrons.AccessibleName = resources.GetString("rbMicrons.AccessibleName")
        Me.rbMicrons.Anchor = CType(resources.GetObject("rbMicrons.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbMicrons.Appearance = CType(resources.GetObject("rbMicrons.Appearance"), System.Windows.Forms.Appearance)
        Me.rbMicrons.BackgroundImage = CType(resources.GetObject("rbMicrons.BackgroundImage"), System.Drawing.Image)
        Me.rbMicrons.CheckAlign = CType(resources.GetObject("rbMicrons.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbMicrons.Dock = CType(resources.GetObject("rbMicrons.Dock"), System.Windows.Forms.DockStyle)
        Me.rbMicrons.Enabled = CType(resources.GetObject("rbMicrons.Enabled"), Boolean)
        Me.rbMicrons.FlatStyle = CType(resources.GetObject("rbMicrons.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbMicrons.Font = CType(resources.GetObject("rbMicrons.Font"), System.Drawing.Font)
        Me.rbMicrons.Image = CType(resources.GetObject("rbMicrons.Image"), System.Drawing.Image)
        Me.rbMicrons.ImageAlign = CType(resources.GetObject("rbMicrons.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbMicrons.ImageIndex = CType(resources.GetObject("rbMicrons.ImageIndex"), Integer)
        Me.rbMicrons.ImeMode = CType(resources.GetObject("rbMicrons.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbMicrons.Location = CType(resources.GetObject("rbMicrons.Location"), System.Drawing.Point)
        Me.rbMicrons.Name = "rbMicrons"
        Me.rbMicrons.RightToLeft = CType(resources.GetObject("rbMicrons.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbMicrons.Size = CType(resources.GetObject("rbMicrons.Size"), System.Drawing.Size)
        Me.rbMicrons.TabIndex = CType(resources.GetObject("rbMicrons.TabIndex"), Integer)
        Me.rbMicrons.Text = resources.GetString("rbMicrons.Text")
        Me.rbMicrons.TextAlign = CType(resources.GetObject("rbMicrons.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbMicrons.Visible = CType(resources.GetObject("rbMicrons.Visible"), Boolean)
        '
        'gpUnits
        '
        Me.gpUnits.AccessibleDescription = resources.GetString("gpUnits.AccessibleDescription")
        Me.gpUnits.AccessibleName = resources.GetString("gpUnits.AccessibleName")
        Me.gpUnits.Anchor = CType(resources.GetObject("gpUnits.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gpUnits.BackgroundImage = CType(resources.GetObject("gpUnits.BackgroundImage"), System.Drawing.Image)
        Me.gpUnits.Controls.Add(Me.rbMetres)
        Me.gpUnits.Controls.Add(Me.rbMillimetres)
        Me.gpUnits.Controls.Add(Me.rbInches)
        Me.gpUnits.Controls.Add(Me.rbMils)
        Me.gpUnits.Controls.Add(Me.rbMicrons)
        Me.gpUnits.Dock = CType(resources.GetObject("gpUnits.Dock"), System.Windows.Forms.DockStyle)
        Me.gpUnits.Enabled = CType(resources.GetObject("gpUnits.Enabled"), Boolean)
        Me.gpUnits.Font = CType(resources.GetObject("gpUnits.Font"), System.Drawing.Font)
        Me.gpUnits.ImeMode = CType(resources.GetObject("gpUnits.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gpUnits.Location = CType(resources.GetObject("gpUnits.Location"), System.Drawing.Point)
        Me.gpUnits.Name = "gpUnits"
        Me.gpUnits.RightToLeft = CType(resources.GetObject("gpUnits.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gpUnits.Size = CType(resources.GetObject("gpUnits.Size"), System.Drawing.Size)
        Me.gpUnits.TabIndex = CType(resources.GetObject("gpUnits.TabIndex"), Integer)
        Me.gpUnits.TabStop = False
        Me.gpUnits.Text = resources.GetString("gpUnits.Text")
        Me.gpUnits.Visible = CType(resources.GetObject("gpUnits.Visible"), Boolean)
        '
        'rbMetres
        '
        Me.rbMetres.AccessibleDescription = resources.GetString("rbMetres.AccessibleDescription")
        Me.rbMetres.AccessibleName = resources.GetString("rbMetres.AccessibleName")
        Me.rbMetres.Anchor = CType(resources.GetObject("rbMetres.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbMetres.Appearance = CType(resources.GetObject("rbMetres.Appearance"), System.Windows.Forms.Appearance)
        Me.rbMetres.BackgroundImage = CType(resources.GetObject("rbMetres.BackgroundImage"), System.Drawing.Image)
        Me.rbMetres.CheckAlign = CType(resources.GetObject("rbMetres.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbMetres.Dock = CType(resources.GetObject("rbMetres.Dock"), System.Windows.Forms.DockStyle)
        Me.rbMetres.Enabled = CType(resources.GetObject("rbMetres.Enabled"), Boolean)
        Me.rbMetres.FlatStyle = CType(resources.GetObject("rbMetres.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbMetres.Font = CType(resources.GetObject("rbMetres.Font"), System.Drawing.Font)
        Me.rbMetres.Image = CType(resources.GetObject("rbMetres.Image"), System.Drawing.Image)
        Me.rbMetres.ImageAlign = CType(resources.GetObject("rbMetres.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbMetres.ImageIndex = CType(resources.GetObject("rbMetres.ImageIndex"), Integer)
        Me.rbMetres.ImeMode = CType(resources.GetObject("rbMetres.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbMetres.Location = CType(resources.GetObject("rbMetres.Location"), System.Drawing.Point)
        Me.rbMetres.Name = "rbMetres"
        Me.rbMetres.RightToLeft = CType(resources.GetObject("rbMetres.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbMetres.Size = CType(resources.GetObject("rbMetres.Size"), System.Drawing.Size)
        Me.rbMetres.TabIndex = CType(resources.GetObject("rbMetres.TabIndex"), Integer)
        Me.rbMetres.Text = resources.GetString("rbMetres.Text")
        Me.rbMetres.TextAlign = CType(resources.GetObject("rbMetres.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbMetres.Visible = CType(resources.GetObject("rbMetres.Visible"), Boolean)
        '
        'rbMillimetres
        '
        Me.rbMillimetres.AccessibleDescription = resources.GetString("rbMillimetres.AccessibleDescription")
        Me.rbMillimetres.AccessibleName = resources.GetString("rbMillimetres.AccessibleName")
        Me.rbMillimetres.Anchor = CType(resources.GetObject("rbMillimetres.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbMillimetres.Appearance = CType(resources.GetObject("rbMillimetres.Appearance"), System.Windows.Forms.Appearance)
        Me.rbMillimetres.BackgroundImage = CType(resources.GetObject("rbMillimetres.BackgroundImage"), System.Drawing.Image)
        Me.rbMillimetres.CheckAlign = CType(resources.GetObject("rbMillimetres.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbMillimetres.Dock = CType(resources.GetObject("rbMillimetres.Dock"), System.Windows.Forms.DockStyle)
        Me.rbMillimetres.Enabled = CType(resources.GetObject("rbMillimetres.Enabled"), Boolean)
        Me.rbMillimetres.FlatStyle = CType(resources.GetObject("rbMillimetres.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbMillimetres.Font = CType(resources.GetObject("rbMillimetres.Font"), System.Drawing.Font)
        Me.rbMillimetres.Image = CType(resources.GetObject("rbMillimetres.Image"), System.Drawing.Image)
        Me.rbMillimetres.ImageAlign = CType(resources.GetObject("rbMillimetres.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbMillimetres.ImageIndex = CType(resources.GetObject("rbMillimetres.ImageIndex"), Integer)
        Me.rbMillimetres.ImeMode = CType(resources.GetObject("rbMillimetres.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbMillimetres.Location = CType(resources.GetObject("rbMillimetres.Location"), System.Drawing.Point)
        Me.rbMillimetres.Name = "rbMillimetres"
        Me.rbMillimetres.RightToLeft = CType(resources.GetObject("rbMillimetres.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbMillimetres.Size = CType(resources.GetObject("rbMillimetres.Size"), System.Drawing.Size)
        Me.rbMillimetres.TabIndex = CType(resources.GetObject("rbMillimetres.TabIndex"), Integer)
        Me.rbMillimetres.Text = resources.GetString("rbMillimetres.Text")
        Me.rbMillimetres.TextAlign = CType(resources.GetObject("rbMillimetres.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbMillimetres.Visible = CType(resources.GetObject("rbMillimetres.Visible"), Boolean)
        '
        'rbInches
        '
        Me.rbInches.AccessibleDescription = resources.GetString("rbInches.AccessibleDescription")
        Me.rbInches.AccessibleName = resources.GetString("rbInches.AccessibleName")
        Me.rbInches.Anchor = CType(resources.GetObject("rbInches.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbInches.Appearance = CType(resources.GetObject("rbInches.Appearance"), System.Windows.Forms.Appearance)
        Me.rbInches.BackgroundImage = CType(resources.GetObject("rbInches.BackgroundImage"), System.Drawing.Image)
        Me.rbInches.CheckAlign = CType(resources.GetObject("rbInches.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbInches.Dock = CType(resources.GetObject("rbInches.Dock"), System.Windows.Forms.DockStyle)
        Me.rbInches.Enabled = CType(resources.GetObject("rbInches.Enabled"), Boolean)
        Me.rbInches.FlatStyle = CType(resources.GetObject("rbInches.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbInches.Font = CType(resources.GetObject("rbInches.Font"), System.Drawing.Font)
        Me.rbInches.Image = CType(resources.GetObject("rbInches.Image"), System.Drawing.Image)
        Me.rbInches.ImageAlign = CType(resources.GetObject("rbInches.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbInches.ImageIndex = CType(resources.GetObject("rbInches.ImageIndex"), Integer)
        Me.rbInches.ImeMode = CType(resources.GetObject("rbInches.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbInches.Location = CType(resources.GetObject("rbInches.Location"), System.Drawing.Point)
        Me.rbInches.Name = "rbInches"
        Me.rbInches.RightToLeft = CType(resources.GetObject("rbInches.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbInches.Size = CType(resources.GetObject("rbInches.Size"), System.Drawing.Size)
        Me.rbInches.TabIndex = CType(resources.GetObject("rbInches.TabIndex"), Integer)
        Me.rbInches.Text = resources.GetString("rbInches.Text")
        Me.rbInches.TextAlign = CType(resources.GetObject("rbInches.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbInches.Visible = CType(resources.GetObject("rbInches.Visible"), Boolean)
        '
        'rbMils
        '
        Me.rbMils.AccessibleDescription = resources.GetString("rbMils.AccessibleDescription")
        Me.rbMils.AccessibleName = resources.GetString("rbMils.AccessibleName")
        Me.rbMils.Anchor = CType(resources.GetObject("rbMils.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbMils.Appearance = CType(resources.GetObject("rbMils.Appearance"), System.Windows.Forms.Appearance)
        Me.rbMils.BackgroundImage = CType(resources.GetObject("rbMils.BackgroundImage"), System.Drawing.Image)
        Me.rbMils.CheckAlign = CType(resources.GetObject("rbMils.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbMils.Dock = CType(resources.GetObject("rbMils.Dock"), System.Windows.Forms.DockStyle)
        Me.rbMils.Enabled = CType(resources.GetObject("rbMils.Enabled"), Boolean)
        Me.rbMils.FlatStyle = CType(resources.GetObject("rbMils.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbMils.Font = CType(resources.GetObject("rbMils.Font"), System.Drawing.Font)
        Me.rbMils.Image = CType(resources.GetObject("rbMils.Image"), System.Drawing.Image)
        Me.rbMils.ImageAlign = CType(resources.GetObject("rbMils.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbMils.ImageIndex = CType(resources.GetObject("rbMils.ImageIndex"), Integer)
        Me.rbMils.ImeMode = CType(resources.GetObject("rbMils.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbMils.Location = CType(resources.GetObject("rbMils.Location"), System.Drawing.Point)
        Me.rbMils.Name = "rbMils"
        Me.rbMils.RightToLeft = CType(resources.GetObject("rbMils.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbMils.Size = CType(resources.GetObject("rbMils.Size"), System.Drawing.Size)
        Me.rbMils.TabIndex = CType(resources.GetObject("rbMils.TabIndex"), Integer)
        Me.rbMils.Text = resources.GetString("rbMils.Text")
        Me.rbMils.TextAlign = CType(resources.GetObject("rbMils.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbMils.Visible = CType(resources.GetObject("rbMils.Visible"), Boolean)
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
        'gbDelimiters
        '
        Me.gbDelimiters.AccessibleDescription = resources.GetString("gbDelimiters.AccessibleDescription")
        Me.gbDelimiters.AccessibleName = resources.GetString("gbDelimiters.AccessibleName")
        Me.gbDelimiters.Anchor = CType(resources.GetObject("gbDelimiters.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbDelimiters.BackgroundImage = CType(resources.GetObject("gbDelimiters.BackgroundImage"), System.Drawing.Image)
        Me.gbDelimiters.Controls.Add(Me.txtOther)
        Me.gbDelimiters.Controls.Add(Me.rbOther)
        Me.gbDelimiters.Controls.Add(Me.rbSpace)
        Me.gbDelimiters.Controls.Add(Me.rbTab)
        Me.gbDelimiters.Controls.Add(Me.rbComma)
        Me.gbDelimiters.Dock = CType(resources.GetObject("gbDelimiters.Dock"), System.Windows.Forms.DockStyle)
        Me.gbDelimiters.Enabled = CType(resources.GetObject("gbDelimiters.Enabled"), Boolean)
        Me.gbDelimiters.Font = CType(resources.GetObject("gbDelimiters.Font"), System.Drawing.Font)
        Me.gbDelimiters.ImeMode = CType(resources.GetObject("gbDelimiters.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbDelimiters.Location = CType(resources.GetObject("gbDelimiters.Location"), System.Drawing.Point)
        Me.gbDelimiters.Name = "gbDelimiters"
        Me.gbDelimiters.RightToLeft = CType(resources.GetObject("gbDelimiters.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbDelimiters.Size = CType(resources.GetObject("gbDelimiters.Size"), System.Drawing.Size)
        Me.gbDelimiters.TabIndex = CType(resources.GetObject("gbDelimiters.TabIndex"), Integer)
        Me.gbDelimiters.TabStop = False
        Me.gbDelimiters.Text = resources.GetString("gbDelimiters.Text")
        Me.gbDelimiters.Visible = CType(resources.GetObject("gbDelimiters.Visible"), Boolean)
        '
        'txtOther
        '
        Me.txtOther.AccessibleDescription = resources.GetString("txtOther.AccessibleDescription")
        Me.txtOther.AccessibleName = resources.GetString("txtOther.AccessibleName")
        Me.txtOther.Anchor = CType(resources.GetObject("txtOther.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtOther.AutoSize = CType(resources.GetObject("txtOther.AutoSize"), Boolean)
        Me.txtOther.BackgroundImage = CType(resources.GetObject("txtOther.BackgroundImage"), System.Drawing.Image)
        Me.txtOther.Dock = CType(resources.GetObject("txtOther.Dock"), System.Windows.Forms.DockStyle)
        Me.txtOther.Enabled = CType(resources.GetObject("txtOther.Enabled"), Boolean)
        Me.txtOther.Font = CType(resources.GetObject("txtOther.Font"), System.Drawing.Font)
        Me.txtOther.ImeMode = CType(resources.GetObject("txtOther.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtOther.Location = CType(resources.GetObject("txtOther.Location"), System.Drawing.Point)
        Me.txtOther.MaxLength = CType(resources.GetObject("txtOther.MaxLength"), Integer)
        Me.txtOther.Multiline = CType(resources.GetObject("txtOther.Multiline"), Boolean)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.PasswordChar = CType(resources.GetObject("txtOther.PasswordChar"), Char)
        Me.txtOther.RightToLeft = CType(resources.GetObject("txtOther.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtOther.ScrollBars = CType(resources.GetObject("txtOther.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtOther.Size = CType(resources.GetObject("txtOther.Size"), System.Drawing.Size)
        Me.txtOther.TabIndex = CType(resources.GetObject("txtOther.TabIndex"), Integer)
        Me.txtOther.Text = resources.GetString("txtOther.Text")
        Me.txtOther.TextAlign = CType(resources.GetObject("txtOther.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtOther.Visible = CType(resources.GetObject("txtOther.Visible"), Boolean)
        Me.txtOther.WordWrap = CType(resources.GetObject("txtOther.WordWrap"), Boolean)
        '
        'rbOther
        '
        Me.rbOther.AccessibleDescription = resources.GetString("rbOther.AccessibleDescription")
        Me.rbOther.AccessibleName = resources.GetString("rbOther.AccessibleName")
        Me.rbOther.Anchor = CType(resources.GetObject("rbOther.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbOther.Appearance = CType(resources.GetObject("rbOther.Appearance"), System.Windows.Forms.Appearance)
        Me.rbOther.BackgroundImage = CType(resources.GetObject("rbOther.BackgroundImage"), System.Drawing.Image)
        Me.rbOther.CheckAlign = CType(resources.GetObject("rbOther.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbOther.Dock = CType(resources.GetObject("rbOther.Dock"), System.Windows.Forms.DockStyle)
        Me.rbOther.Enabled = CType(resources.GetObject("rbOther.Enabled"), Boolean)
        Me.rbOther.FlatStyle = CType(resources.GetObject("rbOther.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbOther.Font = CType(resources.GetObject("rbOther.Font"), System.Drawing.Font)
        Me.rbOther.Image = CType(resources.GetObject("rbOther.Image"), System.Drawing.Image)
        Me.rbOther.ImageAlign = CType(resources.GetObject("rbOther.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbOther.ImageIndex = CType(resources.GetObject("rbOther.ImageIndex"), Integer)
        Me.rbOther.ImeMode = CType(resources.GetObject("rbOther.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbOther.Location = CType(resources.GetObject("rbOther.Location"), System.Drawing.Point)
        Me.rbOther.Name = "rbOther"
        Me.rbOther.RightToLeft = CType(resources.GetObject("rbOther.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbOther.Size = CType(resources.GetObject("rbOther.Size"), System.Drawing.Size)
        Me.rbOther.TabIndex = CType(resources.GetObject("rbOther.TabIndex"), Integer)
        Me.rbOther.Text = resources.GetString("rbOther.Text")
        Me.rbOther.TextAlign = CType(resources.GetObject("rbOther.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbOther.Visible = CType(resources.GetObject("rbOther.Visible"), Boolean)
        '
        'rbSpace
        '
        Me.rbSpace.AccessibleDescription = resources.GetString("rbSpace.AccessibleDescription")
        Me.rbSpace.AccessibleName = resources.GetString("rbSpace.AccessibleName")
        Me.rbSpace.Anchor = CType(resources.GetObject("rbSpace.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbSpace.Appearance = CType(resources.GetObject("rbSpace.Appearance"), System.Windows.Forms.Appearance)
        Me.rbSpace.BackgroundImage = CType(resources.GetObject("rbSpace.BackgroundImage"), System.Drawing.Image)
        Me.rbSpace.CheckAlign = CType(resources.GetObject("rbSpace.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbSpace.Dock = CType(resources.GetObject("rbSpace.Dock"), System.Windows.Forms.DockStyle)
        Me.rbSpace.Enabled = CType(resources.GetObject("rbSpace.Enabled"), Boolean)
        Me.rbSpace.FlatStyle = CType(resources.GetObject("rbSpace.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbSpace.Font = CType(resources.GetObject("rbSpace.Font"), System.Drawing.Font)
        Me.rbSpace.Image = CType(resources.GetObject("rbSpace.Image"), System.Drawing.Image)
        Me.rbSpace.ImageAlign = CType(resources.GetObject("rbSpace.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbSpace.ImageIndex = CType(resources.GetObject("rbSpace.ImageIndex"), Integer)
        Me.rbSpace.ImeMode = CType(resources.GetObject("rbSpace.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbSpace.Location = CType(resources.GetObject("rbSpace.Location"), System.Drawing.Point)
        Me.rbSpace.Name = "rbSpace"
        Me.rbSpace.RightToLeft = CType(resources.GetObject("rbSpace.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbSpace.Size = CType(resources.GetObject("rbSpace.Size"), System.Drawing.Size)
        Me.rbSpace.TabIndex = CType(resources.GetObject("rbSpace.TabIndex"), Integer)
        Me.rbSpace.Text = resources.GetString("rbSpace.Text")
        Me.rbSpace.TextAlign = CType(resources.GetObject("rbSpace.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbSpace.Visible = CType(resources.GetObject("rbSpace.Visible"), Boolean)
        '
        'rbTab
        '
        Me.rbTab.AccessibleDescription = resources.GetString("rbTab.AccessibleDescription")
        Me.rbTab.AccessibleName = resources.GetString("rbTab.AccessibleName")
        Me.rbTab.Anchor = CType(resources.GetObject("rbTab.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbTab.Appearance = CType(resources.GetObject("rbTab.Appearance"), System.Windows.Forms.Appearance)
        Me.rbTab.BackgroundImage = CType(resources.GetObject("rbTab.BackgroundImage"), System.Drawing.Image)
        Me.rbTab.CheckAlign = CType(resources.GetObject("rbTab.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbTab.Dock = CType(resources.GetObject("rbTab.Dock"), System.Windows.Forms.DockStyle)
        Me.rbTab.Enabled = CType(resources.GetObject("rbTab.Enabled"), Boolean)
        Me.rbTab.FlatStyle = CType(resources.GetObject("rbTab.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbTab.Font = CType(resources.GetObject("rbTab.Font"), System.Drawing.Font)
        Me.rbTab.Image = CType(resources.GetObject("rbTab.Image"), System.Drawing.Image)
        Me.rbTab.ImageAlign = CType(resources.GetObject("rbTab.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbTab.ImageIndex = CType(resources.GetObject("rbTab.ImageIndex"), Integer)
        Me.rbTab.ImeMode = CType(resources.GetObject("rbTab.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbTab.Location = CType(resources.GetObject("rbTab.Location"), System.Drawing.Point)
        Me.rbTab.Name = "rbTab"
        Me.rbTab.RightToLeft = CType(resources.GetObject("rbTab.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbTab.Size = CType(resources.GetObject("rbTab.Size"), System.Drawing.Size)
        Me.rbTab.TabIndex = CType(resources.GetObject("rbTab.TabIndex"), Integer)
        Me.rbTab.Text = resources.GetString("rbTab.Text")
        Me.rbTab.TextAlign = CType(resources.GetObject("rbTab.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbTab.Visible = CType(resources.GetObject("rbTab.Visible"), Boolean)
        '
        'rbComma
        '
        Me.rbComma.AccessibleDescription = resources.GetString("rbComma.AccessibleDescription")
        Me.rbComma.AccessibleName = resources.GetString("rbComma.AccessibleName")
        Me.rbComma.Anchor = CType(resources.GetObject("rbComma.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbComma.Appearance = CType(resources.GetObject("rbComma.Appearance"), System.Windows.Forms.Appearance)
        Me.rbComma.BackgroundImage = CType(resources.GetObject("rbComma.BackgroundImage"), System.Drawing.Image)
        Me.rbComma.CheckAlign = CType(resources.GetObject("rbComma.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbComma.Checked = True
        Me.rbComma.Dock = CType(resources.GetObject("rbComma.Dock"), System.Windows.Forms.DockStyle)
        Me.rbComma.Enabled = CType(resources.GetObject("rbComma.Enabled"), Boolean)
        Me.rbComma.FlatStyle = CType(resources.GetObject("rbComma.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbComma.Font = CType(resources.GetObject("rbComma.Font"), System.Drawing.Font)
        Me.rbComma.Image = CType(resources.GetObject("rbComma.Image"), System.Drawing.Image)
        Me.rbComma.ImageAlign = CType(resources.GetObject("rbComma.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbComma.ImageIndex = CType(resources.GetObject("rbComma.ImageIndex"), Integer)
        Me.rbComma.ImeMode = CType(resources.GetObject("rbComma.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbComma.Location = CType(resources.GetObject("rbComma.Location"), System.Drawing.Point)
        Me.rbComma.Name = "rbComma"
        Me.rbComma.RightToLeft = CType(resources.GetObject("rbComma.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbComma.Size = CType(resources.GetObject("rbComma.Size"), System.Drawing.Size)
        Me.rbComma.TabIndex = CType(resources.GetObject("rbComma.TabIndex"), Integer)
        Me.rbComma.TabStop = True
        Me.rbComma.Text = resources.GetString("rbComma.Text")
        Me.rbComma.TextAlign = CType(resources.GetObject("rbComma.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbComma.Visible = CType(resources.GetObject("rbComma.Visible"), Boolean)
        '
        'frmExportLibrary
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.gbDelimiters)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.gpUnits)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmExportLibrary"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gpUnits.ResumeLayout(False)
        Me.gbDelimiters.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
