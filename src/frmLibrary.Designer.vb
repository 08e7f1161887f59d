Partial Public Class frmLibrary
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

    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents rbmms As System.Windows.Forms.RadioButton
    Friend WithEvents rbMils As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLibrary))
        Me.btnApply = New System.Windows.Forms.Button
        Me.rbmms = New System.Windows.Forms.RadioButton
        Me.rbMils = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnApply
        '
        Me.btnApply.AccessibleDescription = resources.GetString("btnApply.AccessibleDescription")
        Me.btnApply.AccessibleName = resources.GetString("btnApply.AccessibleName")
        Me.btnApply.Anchor = CType(resources.GetObject("btnApply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnApply.BackgroundImage = CType(resources.GetObject("btnApply.BackgroundImage"), System.Drawing.Image)
        Me.btnApply.DialogResult = System.Windows.Forms.DialogResult.OK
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
        Me.btnApply.Visible = CType(resources.GetObject("btnApply.Visible"), Boolean)
        '
        'rbmms
        '
        Me.rbmms.AccessibleDescription = resources.GetString("rbmms.AccessibleDescription")
        Me.rbmms.AccessibleName = resources.GetString("rbmms.AccessibleName")
        Me.rbmms.Anchor = CType(resources.GetObject("rbmms.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rbmms.Appearance = CType(resources.GetObject("rbmms.Appearance"), System.Windows.Forms.Appearance)
        Me.rbmms.BackgroundImage = CType(resources.GetObject("rbmms.BackgroundImage"), System.Drawing.Image)
        Me.rbmms.CheckAlign = CType(resources.GetObject("rbmms.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rbmms.Dock = CType(resources.GetObject("rbmms.Dock"), System.Windows.Forms.DockStyle)
        Me.rbmms.Enabled = CType(resources.GetObject("rbmms.Enabled"), Boolean)
        Me.rbmms.FlatStyle = CType(resources.GetObject("rbmms.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rbmms.Font = CType(resources.GetObject("rbmms.Font"), System.Drawing.Font)
        Me.rbmms.Image = CType(resources.GetObject("rbmms.Image"), System.Drawing.Image)
        Me.rbmms.ImageAlign = CType(resources.GetObject("rbmms.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rbmms.ImageIndex = CType(resources.GetObject("rbmms.ImageIndex"), Integer)
        Me.rbmms.ImeMode = CType(resources.GetObject("rbmms.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rbmms.Location = CType(resources.GetObject("rbmms.Location"), System.Drawing.Point)
        Me.rbmms.Name = "rbmms"
        Me.rbmms.RightToLeft = CType(resources.GetObject("rbmms.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rbmms.Size = CType(resources.GetObject("rbmms.Size"), System.Drawing.Size)
        Me.rbmms.TabIndex = CType(resources.GetObject("rbmms.TabIndex"), Integer)
        Me.rbmms.Text = resources.GetString("rbmms.Text")
        Me.rbmms.TextAlign = CType(resources.GetObject("rbmms.TextAlign"), System.Drawing.ContentAlignment)
        Me.rbmms.Visible = CType(resources.GetObject("rbmms.Visible"), Boolean)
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
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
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
        'frmLibrary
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
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbMils)
        Me.Controls.Add(Me.rbmms)
        Me.Controls.Add(Me.btnApply)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmLibrary"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
