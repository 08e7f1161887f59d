<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport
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
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents lstFileType As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxTab As System.Windows.Forms.RadioButton
    Friend WithEvents cbxComma As System.Windows.Forms.RadioButton
    Friend WithEvents cbxOther As System.Windows.Forms.RadioButton
    Friend WithEvents cbxNewLibrary As System.Windows.Forms.RadioButton
    Friend WithEvents cbxAppend As System.Windows.Forms.RadioButton
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents gpUnits As System.Windows.Forms.GroupBox
    Friend WithEvents rbMetres As System.Windows.Forms.RadioButton
    Friend WithEvents rbMillimetres As System.Windows.Forms.RadioButton
    Friend WithEvents rbInches As System.Windows.Forms.RadioButton
    Friend WithEvents rbMils As System.Windows.Forms.RadioButton
    Friend WithEvents rbMicrons As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImport))
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.lstFileType = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbxOther = New System.Windows.Forms.RadioButton()
        Me.cbxComma = New System.Windows.Forms.RadioButton()
        Me.cbxTab = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbxNewLibrary = New System.Windows.Forms.RadioButton()
        Me.cbxAppend = New System.Windows.Forms.RadioButton()
        Me.btnDone = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gpUnits = New System.Windows.Forms.GroupBox()
        Me.rbMetres = New System.Windows.Forms.RadioButton()
        Me.rbMillimetres = New System.Windows.Forms.RadioButton()
        Me.rbInches = New System.Windows.Forms.RadioButton()
        Me.rbMils = New System.Windows.Forms.RadioButton()
        Me.rbMicrons = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gpUnits.SuspendLayout()
        Me.SuspendLayout()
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
        Me.ToolTip1.SetToolTip(Me.txtOther, resources.GetString("txtOther.ToolTip"))
        Me.txtOther.Visible = CType(resources.GetObject("txtOther.Visible"), Boolean)
        Me.txtOther.WordWrap = CType(resources.GetObject("txtOther.WordWrap"), Boolean)
        '
        'btnApply
        '
        Me.btnApply.AccessibleDescription = resources.GetString("btnApply.AccessibleDescription")
        Me.btnApply.AccessibleName = resources.GetString("btnApply.AccessibleName")
        Me.btnApply.Anchor = CType(resources.GetObject("btnApply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnApply.BackgroundImage = CType(resources.GetObject("btnApply.BackgroundImage"), System.Drawing.Image)
        Me.btnApply.Dock = CType(resources.GetObject("btnApply.Dock"), System.Windows.Forms.DockStyle)
        Me.btnApply.Enabled = CType(resources.GetObject("btnApply.Enabled"), Boolean)
        Me.btnApply.FlatStyle = CType(resources.GetObject("btnApply.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnApply.Font = CType(resources.GetObject("btnApply.Font"), System.Drawing.Font)
        Me.btnApply.Image = CType(resources.GetObject("btnApply.Image"), System.Drawing.Image)
        Me.btnApply.ImageAlign = CType(resources.GetObject("btnApply.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnApply.ImageIndex = CType(resources.GetObject("btnApply.ImageIndex"), Integer)
        Me.btnApply.ImeMode = CType(resources.GetObject("btnApply.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnApply.Location = CType(resources.GetObject("btnApply.Location"), System.Drawing.Point)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.RightToLeft = CType(resources.GetObject("btnApply.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnApply.Size = CType(resources.GetObject("btnApply.Size"), System.Drawing.Size)
        Me.btnApply.TabIndex = CType(resources.GetObject("btnApply.TabIndex"), Integer)
        Me.btnApply.Text = resources.GetString("btnApply.Text")
        Me.btnApply.TextAlign = CType(resources.GetObject("btnApply.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnApply, resources.GetString("btnApply.ToolTip"))
        Me.btnApply.Visible = CType(resources.GetObject("btnApply.Visible"), Boolean)
        '
        'lstFileType
        '
        Me.lstFileType.AccessibleDescription = resources.GetString("lstFileType.AccessibleDescription")
        Me.lstFileType.AccessibleName = resources.GetString("lstFileType.AccessibleName")
        Me.lstFileType.Anchor = CType(resources.GetObject("lstFileType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstFileType.BackgroundImage = CType(resources.GetObject("lstFileType.BackgroundImage"), System.Drawing.Image)
        Me.lstFileType.ColumnWidth = CType(resources.GetObject("lstFileType.ColumnWidth"), Integer)
        Me.lstFileType.Dock = CType(resources.GetObject("lstFileType.Dock"), System.Windows.Forms.DockStyle)
        Me.lstFileType.Enabled = CType(resources.GetObject("lstFileType.Enabled"), Boolean)
        Me.lstFileType.Font = CType(resources.GetObject("lstFileType.Font"), System.Drawing.Font)
        Me.lstFileType.HorizontalExtent = CType(resources.GetObject("lstFileType.HorizontalExtent"), Integer)
        Me.lstFileType.HorizontalScrollbar = CType(resources.GetObject("lstFileType.HorizontalScrollbar"), Boolean)
        Me.lstFileType.ImeMode = CType(resources.GetObject("lstFileType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstFileType.IntegralHeight = CType(resources.GetObject("lstFileType.IntegralHeight"), Boolean)
        Me.lstFileType.ItemHeight = CType(resources.GetObject("lstFileType.ItemHeight"), Integer)
        Me.lstFileType.Items.AddRange(New Object() {resources.GetString("lstFileType.Items"), resources.GetString("lstFileType.Items1"), resources.GetString("lstFileType.Items2"), resources.GetString("lstFileType.Items3"), resources.GetString("lstFileType.Items4"), resources.GetString("lstFileType.Items5"), resources.GetString("lstFileType.Items6"), resources.GetString("lstFileType.Items7")})
        Me.lstFileType.Location = CType(resources.GetObject("lstFileType.Location"), System.Drawing.Point)
        Me.lstFileType.Name = "lstFileType"
        Me.lstFileType.RightToLeft = CType(resources.GetObject("lstFileType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstFileType.ScrollAlwaysVisible = CType(resources.GetObject("lstFileType.ScrollAlwaysVisible"), Boolean)
        Me.lstFileType.Size = CType(resources.GetObject("lstFileType.Size"), System.Drawing.Size)
        Me.lstFileType.TabIndex = CType(resources.GetObject("lstFileType.TabIndex"), Integer)
        Me.ToolTip1.SetToolTip(Me.lstFileType, resources.GetString("lstFileType.ToolTip"))
        Me.lstFileType.Visible = CType(resources.GetObject("lstFileType.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.cbxOther)
        Me.GroupBox1.Controls.Add(Me.cbxComma)
        Me.GroupBox1.Controls.Add(Me.cbxTab)
        Me.GroupBox1.Controls.Add(Me.txtOther)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'cbxOther
        '
        Me.cbxOther.AccessibleDescription = resources.GetString("cbxOther.AccessibleDescription")
        Me.cbxOther.AccessibleName = resources.GetString("cbxOther.AccessibleName")
        Me.cbxOther.Anchor = CType(resources.GetObject("cbxOther.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbxOther.Appearance = CType(resources.GetObject("cbxOther.Appearance"), System.Windows.Forms.Appearance)
        Me.cbxOther.BackgroundImage = CType(resources.GetObject("cbxOther.BackgroundImage"), System.Drawing.Image)
        Me.cbxOther.CheckAlign = CType(resources.GetObject("cbxOther.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbxOther.Dock = CType(resources.GetObject("cbxOther.Dock"), System.Windows.Forms.DockStyle)
        Me.cbxOther.Enabled = CType(resources.GetObject("cbxOther.Enabled"), Boolean)
        Me.cbxOther.FlatStyle = CType(resources.GetObject("cbxOther.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbxOther.Font = CType(resources.GetObject("cbxOther.Font"), System.Drawing.Font)
        Me.cbxOther.Image = CType(resources.GetObject("cbxOther.Image"), System.Drawing.Image)
        Me.cbxOther.ImageAlign = CType(resources.GetObject("cbxOther.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbxOther.ImageIndex = CType(resources.GetObject("cbxOther.ImageIndex"), Integer)
        Me.cbxOther.ImeMode = CType(resources.GetObject("cbxOther.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbxOther.Location = CType(resources.GetObject("cbxOther.Location"), System.Drawing.Point)
        Me.cbxOther.Name = "cbxOther"
        Me.cbxOther.RightToLeft = CType(resources.GetObject("cbxOther.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbxOther.Size = CType(resources.GetObject("cbxOther.Size"), System.Drawing.Size)
        Me.cbxOther.TabIndex = CType(resources.GetObject("cbxOther.TabIndex"), Integer)
        Me.cbxOther.Text = resources.GetString("cbxOther.Text")
        Me.cbxOther.TextAlign = CType(resources.GetObject("cbxOther.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cbxOther, resources.GetString("cbxOther.ToolTip"))
        Me.cbxOther.Visible = CType(resources.GetObject("cbxOther.Visible"), Boolean)
        '
        'cbxComma
        '
        Me.cbxComma.AccessibleDescription = resources.GetString("cbxComma.AccessibleDescription")
        Me.cbxComma.AccessibleName = resources.GetString("cbxComma.AccessibleName")
        Me.cbxComma.Anchor = CType(resources.GetObject("cbxComma.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbxComma.Appearance = CType(resources.GetObject("cbxComma.Appearance"), System.Windows.Forms.Appearance)
        Me.cbxComma.BackgroundImage = CType(resources.GetObject("cbxComma.BackgroundImage"), System.Drawing.Image)
        Me.cbxComma.CheckAlign = CType(resources.GetObject("cbxComma.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbxComma.Checked = True
        Me.cbxComma.Dock = CType(resources.GetObject("cbxComma.Dock"), System.Windows.Forms.DockStyle)
        Me.cbxComma.Enabled = CType(resources.GetObject("cbxComma.Enabled"), Boolean)
        Me.cbxComma.FlatStyle = CType(resources.GetObject("cbxComma.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbxComma.Font = CType(resources.GetObject("cbxComma.Font"), System.Drawing.Font)
        Me.cbxComma.Image = CType(resources.GetObject("cbxComma.Image"), System.Drawing.Image)
        Me.cbxComma.ImageAlign = CType(resources.GetObject("cbxComma.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbxComma.ImageIndex = CType(resources.GetObject("cbxComma.ImageIndex"), Integer)
        Me.cbxComma.ImeMode = CType(resources.GetObject("cbxComma.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbxComma.Location = CType(resources.GetObject("cbxComma.Location"), System.Drawing.Point)
        Me.cbxComma.Name = "cbxComma"
        Me.cbxComma.RightToLeft = CType(resources.GetObject("cbxComma.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbxComma.Size = CType(resources.GetObject("cbxComma.Size"), System.Drawing.Size)
        Me.cbxComma.TabIndex = CType(resources.GetObject("cbxComma.TabIndex"), Integer)
        Me.cbxComma.TabStop = True
        Me.cbxComma.Text = resources.GetString("cbxComma.Text")
        Me.cbxComma.TextAlign = CType(resources.GetObject("cbxComma.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cbxComma, resources.GetString("cbxComma.ToolTip"))
        Me.cbxComma.Visible = CType(resources.GetObject("cbxComma.Visible"), Boolean)
        '
        'cbxTab
        '
        Me.cbxTab.AccessibleDescription = resources.GetString("cbxTab.AccessibleDescription")
        Me.cbxTab.AccessibleName = resources.GetString("cbxTab.AccessibleName")
        Me.cbxTab.Anchor = CType(resources.GetObject("cbxTab.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbxTab.Appearance = CType(resources.GetObject("cbxTab.Appearance"), System.Windows.Forms.Appearance)
        Me.cbxTab.BackgroundImage = CType(resources.GetObject("cbxTab.BackgroundImage"), System.Drawing.Image)
        Me.cbxTab.CheckAlign = CType(resources.GetObject("cbxTab.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbxTab.Dock = CType(resources.GetObject("cbxTab.Dock"), System.Windows.Forms.DockStyle)
        Me.cbxTab.Enabled = CType(resources.GetObject("cbxTab.Enabled"), Boolean)
        Me.cbxTab.FlatStyle = CType(resources.GetObject("cbxTab.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbxTab.Font = CType(resources.GetObject("cbxTab.Font"), System.Drawing.Font)
        Me.cbxTab.Image = CType(resources.GetObject("cbxTab.Image"), System.Drawing.Image)
        Me.cbxTab.ImageAlign = CType(resources.GetObject("cbxTab.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbxTab.ImageIndex = CType(resources.GetObject("cbxTab.ImageIndex"), Integer)
        Me.cbxTab.ImeMode = CType(resources.GetObject("cbxTab.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbxTab.Location = CType(resources.GetObject("cbxTab.Location"), System.Drawing.Point)
        Me.cbxTab.Name = "cbxTab"
        Me.cbxTab.RightToLeft = CType(resources.GetObject("cbxTab.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbxTab.Size = CType(resources.GetObject("cbxTab.Size"), System.Drawing.Size)
        Me.cbxTab.TabIndex = CType(resources.GetObject("cbxTab.TabIndex"), Integer)
        Me.cbxTab.Text = resources.GetString("cbxTab.Text")
        Me.cbxTab.TextAlign = CType(resources.GetObject("cbxTab.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cbxTab, resources.GetString("cbxTab.ToolTip"))
        Me.cbxTab.Visible = CType(resources.GetObject("cbxTab.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.lstFileType)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'cbxNewLibrary
        '
        Me.cbxNewLibrary.AccessibleDescription = resources.GetString("cbxNewLibrary.AccessibleDescription")
        Me.cbxNewLibrary.AccessibleName = resources.GetString("cbxNewLibrary.AccessibleName")
        Me.cbxNewLibrary.Anchor = CType(resources.GetObject("cbxNewLibrary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbxNewLibrary.Appearance = CType(resources.GetObject("cbxNewLibrary.Appearance"), System.Windows.Forms.Appearance)
        Me.cbxNewLibrary.BackgroundImage = CType(resources.GetObject("cbxNewLibrary.BackgroundImage"), System.Drawing.Image)
        Me.cbxNewLibrary.CheckAlign = CType(resources.GetObject("cbxNewLibrary.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbxNewLibrary.Checked = True
        Me.cbxNewLibrary.Dock = CType(resources.GetObject("cbxNewLibrary.Dock"), System.Windows.Forms.DockStyle)
        Me.cbxNewLibrary.Enabled = CType(resources.GetObject("cbxNewLibrary.Enabled"), Boolean)
        Me.cbxNewLibrary.FlatStyle = CType(resources.GetObject("cbxNewLibrary.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbxNewLibrary.Font = CType(resources.GetObject("cbxNewLibrary.Font"), System.Drawing.Font)
        Me.cbxNewLibrary.Image = CType(resources.GetObject("cbxNewLibrary.Image"), System.Drawing.Image)
        Me.cbxNewLibrary.ImageAlign = CType(resources.GetObject("cbxNewLibrary.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbxNewLibrary.ImageIndex = CType(resources.GetObject("cbxNewLibrary.ImageIndex"), Integer)
        Me.cbxNewLibrary.ImeMode = CType(resources.GetObject("cbxNewLibrary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbxNewLibrary.Location = CType(resources.GetObject("cbxNewLibrary.Location"), System.Drawing.Point)
        Me.cbxNewLibrary.Name = "cbxNewLibrary"
        Me.cbxNewLibrary.RightToLeft = CType(resources.GetObject("cbxNewLibrary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbxNewLibrary.Size = CType(resources.GetObject("cbxNewLibrary.Size"), System.Drawing.Size)
        Me.cbxNewLibrary.TabIndex = CType(resources.GetObject("cbxNewLibrary.TabIndex"), Integer)
        Me.cbxNewLibrary.TabStop = True
        Me.cbxNewLibrary.Text = resources.GetString("cbxNewLibrary.Text")
        Me.cbxNewLibrary.TextAlign = CType(resources.GetObject("cbxNewLibrary.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cbxNewLibrary, resources.GetString("cbxNewLibrary.ToolTip"))
        Me.cbxNewLibrary.Visible = CType(resources.GetObject("cbxNewLibrary.Visible"), Boolean)
        '
        'cbxAppend
        '
        Me.cbxAppend.AccessibleDescription = resources.GetString("cbxAppend.AccessibleDescription")
        Me.cbxAppend.AccessibleName = resources.GetString("cbxAppend.AccessibleName")
        Me.cbxAppend.Anchor = CType(resources.GetObject("cbxAppend.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbxAppend.Appearance = CType(resources.GetObject("cbxAppend.Appearance"), System.Windows.Forms.Appearance)
        Me.cbxAppend.BackgroundImage = CType(resources.GetObject("cbxAppend.BackgroundImage"), System.Drawing.Image)
        Me.cbxAppend.CheckAlign = CType(resources.GetObject("cbxAppend.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbxAppend.Dock = CType(resources.GetObject("cbxAppend.Dock"), System.Windows.Forms.DockStyle)
        Me.cbxAppend.Enabled = CType(resources.GetObject("cbxAppend.Enabled"), Boolean)
        Me.cbxAppend.FlatStyle = CType(resources.GetObject("cbxAppend.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbxAppend.Font = CType(resources.GetObject("cbxAppend.Font"), System.Drawing.Font)
        Me.cbxAppend.Image = CType(resources.GetObject("cbxAppend.Image"), System.Drawing.Image)
        Me.cbxAppend.ImageAlign = CType(resources.GetObject("cbxAppend.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbxAppend.ImageIndex = CType(resources.GetObject("cbxAppend.ImageIndex"), Integer)
        Me.cbxAppend.ImeMode = CType(resources.GetObject("cbxAppend.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbxAppend.Location = CType(resources.GetObject("cbxAppend.Location"), System.Drawing.Point)
        Me.cbxAppend.Name = "cbxAppend"
        Me.cbxAppend.RightToLeft = CType(resources.GetObject("cbxAppend.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbxAppend.Size = CType(resources.GetObject("cbxAppend.Size"), System.Drawing.Size)
        Me.cbxAppend.TabIndex = CType(resources.GetObject("cbxAppend.TabIndex"), Integer)
        Me.cbxAppend.Text = resources.GetString("cbxAppend.Text")
        Me.cbxAppend.TextAlign = CType(resources.GetObject("cbxAppend.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cbxAppend, resources.GetString("cbxAppend.ToolTip"))
        Me.cbxAppend.Visible = CType(resources.GetObject("cbxAppend.Visible"), Boolean)
        '
        'btnDone
        '
        Me.btnDone.AccessibleDescription = resources.GetString("btnDone.AccessibleDescription")
        Me.btnDone.AccessibleName = resources.GetString("btnDone.AccessibleName")
        Me.btnDone.Anchor = CType(resources.GetObject("btnDone.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnDone.BackgroundImage = CType(resources.GetObject("btnDone.BackgroundImage"), System.Drawing.Image)
        Me.btnDone.Dock = CType(resources.GetObject("btnDone.Dock"), System.Windows.Forms.DockStyle)
        Me.btnDone.Enabled = CType(resources.GetObject("btnDone.Enabled"), Boolean)
        Me.btnDone.FlatStyle = CType(resources.GetObject("btnDone.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnDone.Font = CType(resources.GetObject("btnDone.Font"), System.Drawing.Font)
        Me.btnDone.Image = CType(resources.GetObject("btnDone.Image"), System.Drawing.Image)
        Me.btnDone.ImageAlign = CType(resources.GetObject("btnDone.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnDone.ImageIndex = CType(resources.GetObject("btnDone.ImageIndex"), Integer)
        Me.btnDone.ImeMode = CType(resources.GetObject("btnDone.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnDone.Location = CType(resources.GetObject("btnDone.Location"), System.Drawing.Point)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.RightToLeft = CType(resources.GetObject("btnDone.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnDone.Size = CType(resources.GetObject("btnDone.Size"), System.Drawing.Size)
        Me.btnDone.TabIndex = CType(resources.GetObject("btnDone.TabIndex"), Integer)
        Me.btnDone.Text = resources.GetString("btnDone.Text")
        Me.btnDone.TextAlign = CType(resources.GetObject("btnDone.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnDone, resources.GetString("btnDone.ToolTip"))
        Me.btnDone.Visible = CType(resources.GetObject("btnDone.Visible"), Boolean)
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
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
        Me.ToolTip1.SetToolTip(Me.btnCancel, resources.GetString("btnCancel.ToolTip"))
        Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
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
        Me.ToolTip1.SetToolTip(Me.gpUnits, resources.GetString("gpUnits.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.rbMetres, resources.GetString("rbMetres.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.rbMillimetres, resources.GetString("rbMillimetres.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.rbInches, resources.GetString("rbInches.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.rbMils, resources.GetString("rbMils.ToolTip"))
        Me.rbMils.Visible = CType(resources.GetObject("rbMils.Visible"), Boolean)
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
        Me.ToolTip1.SetToolTip(Me.rbMicrons, resources.GetString("rbMicrons.ToolTip"))
        Me.rbMicrons.Visible = CType(resources.GetObject("rbMicrons.Visible"), Boolean)
        '
        'frmImport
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
        Me.Controls.Add(Me.gpUnits)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.cbxAppend)
        Me.Controls.Add(Me.cbxNewLibrary)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmImport"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gpUnits.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
