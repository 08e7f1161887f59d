Partial Class frmGetDefaultTolerance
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMaterial As System.Windows.Forms.Label
    Friend WithEvents nbxTolerance As PolarFormControl.ctlNumericTextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGetDefaultTolerance))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMaterial = New System.Windows.Forms.Label
        Me.nbxTolerance = New PolarFormControl.ctlNumericTextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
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
        'lblMaterial
        '
        Me.lblMaterial.AccessibleDescription = resources.GetString("lblMaterial.AccessibleDescription")
        Me.lblMaterial.AccessibleName = resources.GetString("lblMaterial.AccessibleName")
        Me.lblMaterial.Anchor = CType(resources.GetObject("lblMaterial.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMaterial.AutoSize = CType(resources.GetObject("lblMaterial.AutoSize"), Boolean)
        Me.lblMaterial.Dock = CType(resources.GetObject("lblMaterial.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMaterial.Enabled = CType(resources.GetObject("lblMaterial.Enabled"), Boolean)
        Me.lblMaterial.Font = CType(resources.GetObject("lblMaterial.Font"), System.Drawing.Font)
        Me.lblMaterial.Image = CType(resources.GetObject("lblMaterial.Image"), System.Drawing.Image)
        Me.lblMaterial.ImageAlign = CType(resources.GetObject("lblMaterial.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMaterial.ImageIndex = CType(resources.GetObject("lblMaterial.ImageIndex"), Integer)
        Me.lblMaterial.ImeMode = CType(resources.GetObject("lblMaterial.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMaterial.Location = CType(resources.GetObject("lblMaterial.Location"), System.Drawing.Point)
        Me.lblMaterial.Name = "lblMaterial"
        Me.lblMaterial.RightToLeft = CType(resources.GetObject("lblMaterial.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMaterial.Size = CType(resources.GetObject("lblMaterial.Size"), System.Drawing.Size)
        Me.lblMaterial.TabIndex = CType(resources.GetObject("lblMaterial.TabIndex"), Integer)
        Me.lblMaterial.Text = resources.GetString("lblMaterial.Text")
        Me.lblMaterial.TextAlign = CType(resources.GetObject("lblMaterial.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMaterial.Visible = CType(resources.GetObject("lblMaterial.Visible"), Boolean)
        '
        'nbxTolerance
        '
        Me.nbxTolerance.AccessibleDescription = resources.GetString("nbxTolerance.AccessibleDescription")
        Me.nbxTolerance.AccessibleName = resources.GetString("nbxTolerance.AccessibleName")
        Me.nbxTolerance.Anchor = CType(resources.GetObject("nbxTolerance.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nbxTolerance.AutoSize = CType(resources.GetObject("nbxTolerance.AutoSize"), Boolean)
        Me.nbxTolerance.BackgroundImage = CType(resources.GetObject("nbxTolerance.BackgroundImage"), System.Drawing.Image)
        Me.nbxTolerance.Dock = CType(resources.GetObject("nbxTolerance.Dock"), System.Windows.Forms.DockStyle)
        Me.nbxTolerance.Enabled = CType(resources.GetObject("nbxTolerance.Enabled"), Boolean)
        Me.nbxTolerance.Font = CType(resources.GetObject("nbxTolerance.Font"), System.Drawing.Font)
        Me.nbxTolerance.ImeMode = CType(resources.GetObject("nbxTolerance.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nbxTolerance.Location = CType(resources.GetObject("nbxTolerance.Location"), System.Drawing.Point)
        Me.nbxTolerance.Mask = "0"
        Me.nbxTolerance.MaxLength = CType(resources.GetObject("nbxTolerance.MaxLength"), Integer)
        Me.nbxTolerance.Multiline = CType(resources.GetObject("nbxTolerance.Multiline"), Boolean)
        Me.nbxTolerance.Name = "nbxTolerance"
        Me.nbxTolerance.Number = 0
        Me.nbxTolerance.PasswordChar = CType(resources.GetObject("nbxTolerance.PasswordChar"), Char)
        Me.nbxTolerance.RightToLeft = CType(resources.GetObject("nbxTolerance.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nbxTolerance.ScrollBars = CType(resources.GetObject("nbxTolerance.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.nbxTolerance.Size = CType(resources.GetObject("nbxTolerance.Size"), System.Drawing.Size)
        Me.nbxTolerance.TabIndex = CType(resources.GetObject("nbxTolerance.TabIndex"), Integer)
        Me.nbxTolerance.Text = resources.GetString("nbxTolerance.Text")
        Me.nbxTolerance.TextAlign = CType(resources.GetObject("nbxTolerance.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nbxTolerance.Visible = CType(resources.GetObject("nbxTolerance.Visible"), Boolean)
        Me.nbxTolerance.WordWrap = CType(resources.GetObject("nbxTolerance.WordWrap"), Boolean)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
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
        'frmGetDefaultTolerance
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.nbxTolerance)
        Me.Controls.Add(Me.lblMaterial)
        Me.Controls.Add(Me.Label1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmGetDefaultTolerance"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
