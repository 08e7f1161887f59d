Partial Public Class frmChooseCopper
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
    Friend WithEvents lstCopper As System.Windows.Forms.ListBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmChooseCopper))
        Me.lstCopper = New System.Windows.Forms.ListBox
        Me.lblText = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstCopper
        '
        Me.lstCopper.AccessibleDescription = resources.GetString("lstCopper.AccessibleDescription")
        Me.lstCopper.AccessibleName = resources.GetString("lstCopper.AccessibleName")
        Me.lstCopper.Anchor = CType(resources.GetObject("lstCopper.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstCopper.BackgroundImage = CType(resources.GetObject("lstCopper.BackgroundImage"), System.Drawing.Image)
        Me.lstCopper.ColumnWidth = CType(resources.GetObject("lstCopper.ColumnWidth"), Integer)
        Me.lstCopper.Dock = CType(resources.GetObject("lstCopper.Dock"), System.Windows.Forms.DockStyle)
        Me.lstCopper.Enabled = CType(resources.GetObject("lstCopper.Enabled"), Boolean)
        Me.lstCopper.Font = CType(resources.GetObject("lstCopper.Font"), System.Drawing.Font)
        Me.lstCopper.HorizontalExtent = CType(resources.GetObject("lstCopper.HorizontalExtent"), Integer)
        Me.lstCopper.HorizontalScrollbar = CType(resources.GetObject("lstCopper.HorizontalScrollbar"), Boolean)
        Me.lstCopper.ImeMode = CType(resources.GetObject("lstCopper.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstCopper.IntegralHeight = CType(resources.GetObject("lstCopper.IntegralHeight"), Boolean)
        Me.lstCopper.ItemHeight = CType(resources.GetObject("lstCopper.ItemHeight"), Integer)
        Me.lstCopper.Location = CType(resources.GetObject("lstCopper.Location"), System.Drawing.Point)
        Me.lstCopper.Name = "lstCopper"
        Me.lstCopper.RightToLeft = CType(resources.GetObject("lstCopper.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstCopper.ScrollAlwaysVisible = CType(resources.GetObject("lstCopper.ScrollAlwaysVisible"), Boolean)
        Me.lstCopper.Size = CType(resources.GetObject("lstCopper.Size"), System.Drawing.Size)
        Me.lstCopper.TabIndex = CType(resources.GetObject("lstCopper.TabIndex"), Integer)
        Me.lstCopper.Visible = CType(resources.GetObject("lstCopper.Visible"), Boolean)
        '
        'lblText
        '
        Me.lblText.AccessibleDescription = resources.GetString("lblText.AccessibleDescription")
        Me.lblText.AccessibleName = resources.GetString("lblText.AccessibleName")
        Me.lblText.Anchor = CType(resources.GetObject("lblText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoSize = CType(resources.GetObject("lblText.AutoSize"), Boolean)
        Me.lblText.Dock = CType(resources.GetObject("lblText.Dock"), System.Windows.Forms.DockStyle)
        Me.lblText.Enabled = CType(resources.GetObject("lblText.Enabled"), Boolean)
        Me.lblText.Font = CType(resources.GetObject("lblText.Font"), System.Drawing.Font)
        Me.lblText.Image = CType(resources.GetObject("lblText.Image"), System.Drawing.Image)
        Me.lblText.ImageAlign = CType(resources.GetObject("lblText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblText.ImageIndex = CType(resources.GetObject("lblText.ImageIndex"), Integer)
        Me.lblText.ImeMode = CType(resources.GetObject("lblText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblText.Location = CType(resources.GetObject("lblText.Location"), System.Drawing.Point)
        Me.lblText.Name = "lblText"
        Me.lblText.RightToLeft = CType(resources.GetObject("lblText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblText.Size = CType(resources.GetObject("lblText.Size"), System.Drawing.Size)
        Me.lblText.TabIndex = CType(resources.GetObject("lblText.TabIndex"), Integer)
        Me.lblText.Text = resources.GetString("lblText.Text")
        Me.lblText.TextAlign = CType(resources.GetObject("lblText.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblText.Visible = CType(resources.GetObject("lblText.Visible"), Boolean)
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
        'frmChooseCopper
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
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lstCopper)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmChooseCopper"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
