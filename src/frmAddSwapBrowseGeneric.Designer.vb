Partial Class frmAddSwapBrowseGeneric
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

   Friend WithEvents ilsAddSwap As System.Windows.Forms.ImageList
   Friend WithEvents tlbAddSwapGeneric As System.Windows.Forms.ToolBar
   Friend WithEvents tlbbtnASG_Exit As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnASG_Separator0 As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnASG_AddAbove As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnASG_AddBelow As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnASG_Swap As System.Windows.Forms.ToolBarButton
   Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
   Friend WithEvents tlbbtnASG_Symmetrical As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnASG_SetFilter As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnASG_ClearFilter As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnSelectForAutoStack As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnToggleSelectedMaterial As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnApply As System.Windows.Forms.ToolBarButton
   Friend WithEvents dvDisplaySelection As System.Data.DataView
   Friend WithEvents tlb_Separator2 As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnClear As System.Windows.Forms.ToolBarButton
   Friend WithEvents tlbbtnCancelChanges As System.Windows.Forms.ToolBarButton

   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAddSwapBrowseGeneric))
      Me.tlbAddSwapGeneric = New System.Windows.Forms.ToolBar()
      Me.tlbbtnASG_Exit = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnASG_Separator0 = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnASG_Symmetrical = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnASG_AddAbove = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnASG_AddBelow = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnASG_Swap = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnASG_SetFilter = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnASG_ClearFilter = New System.Windows.Forms.ToolBarButton()
      Me.tlb_Separator2 = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnClear = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnSelectForAutoStack = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnToggleSelectedMaterial = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnCancelChanges = New System.Windows.Forms.ToolBarButton()
      Me.tlbbtnApply = New System.Windows.Forms.ToolBarButton()
      Me.ilsAddSwap = New System.Windows.Forms.ImageList(Me.components)
      Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
      Me.dvDisplaySelection = New System.Data.DataView()
      CType(Me.dvDisplaySelection, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'tlbAddSwapGeneric
      '
      Me.tlbAddSwapGeneric.AccessibleDescription = resources.GetString("tlbAddSwapGeneric.AccessibleDescription")
      Me.tlbAddSwapGeneric.AccessibleName = resources.GetString("tlbAddSwapGeneric.AccessibleName")
      Me.tlbAddSwapGeneric.Anchor = CType(resources.GetObject("tlbAddSwapGeneric.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.tlbAddSwapGeneric.Appearance = CType(resources.GetObject("tlbAddSwapGeneric.Appearance"), System.Windows.Forms.ToolBarAppearance)
      Me.tlbAddSwapGeneric.AutoSize = CType(resources.GetObject("tlbAddSwapGeneric.AutoSize"), Boolean)
      Me.tlbAddSwapGeneric.BackgroundImage = CType(resources.GetObject("tlbAddSwapGeneric.BackgroundImage"), System.Drawing.Image)
      Me.tlbAddSwapGeneric.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tlbbtnASG_Exit, Me.tlbbtnASG_Separator0, Me.tlbbtnASG_Symmetrical, Me.tlbbtnASG_AddAbove, Me.tlbbtnASG_AddBelow, Me.tlbbtnASG_Swap, Me.tlbbtnASG_SetFilter, Me.tlbbtnASG_ClearFilter, Me.tlb_Separator2, Me.tlbbtnClear, Me.tlbbtnSelectForAutoStack, Me.tlbbtnToggleSelectedMaterial, Me.tlbbtnCancelChanges, Me.tlbbtnApply})
      Me.tlbAddSwapGeneric.ButtonSize = CType(resources.GetObject("tlbAddSwapGeneric.ButtonSize"), System.Drawing.Size)
      Me.tlbAddSwapGeneric.Dock = CType(resources.GetObject("tlbAddSwapGeneric.Dock"), System.Windows.Forms.DockStyle)
      Me.tlbAddSwapGeneric.DropDownArrows = CType(resources.GetObject("tlbAddSwapGeneric.DropDownArrows"), Boolean)
      Me.tlbAddSwapGeneric.Enabled = CType(resources.GetObject("tlbAddSwapGeneric.Enabled"), Boolean)
      Me.tlbAddSwapGeneric.Font = CType(resources.GetObject("tlbAddSwapGeneric.Font"), System.Drawing.Font)
      Me.tlbAddSwapGeneric.ImageList = Me.ilsAddSwap
      Me.tlbAddSwapGeneric.ImeMode = CType(resources.GetObject("tlbAddSwapGeneric.ImeMode"), System.Windows.Forms.ImeMode)
      Me.tlbAddSwapGeneric.Location = CType(resources.GetObject("tlbAddSwapGeneric.Location"), System.Drawing.Point)
      Me.tlbAddSwapGeneric.Name = "tlbAddSwapGeneric"
      Me.tlbAddSwapGeneric.RightToLeft = CType(resources.GetObject("tlbAddSwapGeneric.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.tlbAddSwapGeneric.ShowToolTips = CType(resources.GetObject("tlbAddSwapGeneric.ShowToolTips"), Boolean)
      Me.tlbAddSwapGeneric.Size = CType(resources.GetObject("tlbAddSwapGeneric.Size"), System.Drawing.Size)
      Me.tlbAddSwapGeneric.TabIndex = CType(resources.GetObject("tlbAddSwapGeneric.TabIndex"), Integer)
      Me.tlbAddSwapGeneric.TextAlign = CType(resources.GetObject("tlbAddSwapGeneric.TextAlign"), System.Windows.Forms.ToolBarTextAlign)
      Me.ToolTip1.SetToolTip(Me.tlbAddSwapGeneric, resources.GetString("tlbAddSwapGeneric.ToolTip"))
      Me.tlbAddSwapGeneric.Visible = CType(resources.GetObject("tlbAddSwapGeneric.Visible"), Boolean)
      Me.tlbAddSwapGeneric.Wrappable = CType(resources.GetObject("tlbAddSwapGeneric.Wrappable"), Boolean)
      '
      'tlbbtnASG_Exit
      '
      Me.tlbbtnASG_Exit.Enabled = CType(resources.GetObject("tlbbtnASG_Exit.Enabled"), Boolean)
      Me.tlbbtnASG_Exit.ImageIndex = CType(resources.GetObject("tlbbtnASG_Exit.ImageIndex"), Integer)
      Me.tlbbtnASG_Exit.Text = resources.GetString("tlbbtnASG_Exit.Text")
      Me.tlbbtnASG_Exit.ToolTipText = resources.GetString("tlbbtnASG_Exit.ToolTipText")
      Me.tlbbtnASG_Exit.Visible = CType(resources.GetObject("tlbbtnASG_Exit.Visible"), Boolean)
      '
      'tlbbtnASG_Separator0
      '
      Me.tlbbtnASG_Separator0.Enabled = CType(resources.GetObject("tlbbtnASG_Separator0.Enabled"), Boolean)
      Me.tlbbtnASG_Separator0.ImageIndex = CType(resources.GetObject("tlbbtnASG_Separator0.ImageIndex"), Integer)
      Me.tlbbtnASG_Separator0.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
      Me.tlbbtnASG_Separator0.Text = resources.GetString("tlbbtnASG_Separator0.Text")
      Me.tlbbtnASG_Separator0.ToolTipText = resources.GetString("tlbbtnASG_Separator0.ToolTipText")
      Me.tlbbtnASG_Separator0.Visible = CType(resources.GetObject("tlbbtnASG_Separator0.Visible"), Boolean)
      '
      'tlbbtnASG_Symmetrical
      '
      Me.tlbbtnASG_Symmetrical.Enabled = CType(resources.GetObject("tlbbtnASG_Symmetrical.Enabled"), Boolean)
      Me.tlbbtnASG_Symmetrical.ImageIndex = CType(resources.GetObject("tlbbtnASG_Symmetrical.ImageIndex"), Integer)
      Me.tlbbtnASG_Symmetrical.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
      Me.tlbbtnASG_Symmetrical.Text = resources.GetString("tlbbtnASG_Symmetrical.Text")
      Me.tlbbtnASG_Symmetrical.ToolTipText = resources.GetString("tlbbtnASG_Symmetrical.ToolTipText")
      Me.tlbbtnASG_Symmetrical.Visible = CType(resources.GetObject("tlbbtnASG_Symmetrical.Visible"), Boolean)
      '
      'tlbbtnASG_AddAbove
      '
      Me.tlbbtnASG_AddAbove.Enabled = CType(resources.GetObject("tlbbtnASG_AddAbove.Enabled"), Boolean)
      Me.tlbbtnASG_AddAbove.ImageIndex = CType(resources.GetObject("tlbbtnASG_AddAbove.ImageIndex"), Integer)
      Me.tlbbtnASG_AddAbove.Text = resources.GetString("tlbbtnASG_AddAbove.Text")
      Me.tlbbtnASG_AddAbove.ToolTipText = resources.GetString("tlbbtnASG_AddAbove.ToolTipText")
      Me.tlbbtnASG_AddAbove.Visible = CType(resources.GetObject("tlbbtnASG_AddAbove.Visible"), Boolean)
      '
      'tlbbtnASG_AddBelow
      '
      Me.tlbbtnASG_AddBelow.Enabled = CType(resources.GetObject("tlbbtnASG_AddBelow.Enabled"), Boolean)
      Me.tlbbtnASG_AddBelow.ImageIndex = CType(resources.GetObject("tlbbtnASG_AddBelow.ImageIndex"), Integer)
      Me.tlbbtnASG_AddBelow.Text = resources.GetString("tlbbtnASG_AddBelow.Text")
      Me.tlbbtnASG_AddBelow.ToolTipText = resources.GetString("tlbbtnASG_AddBelow.ToolTipText")
      Me.tlbbtnASG_AddBelow.Visible = CType(resources.GetObject("tlbbtnASG_AddBelow.Visible"), Boolean)
      '
      'tlbbtnASG_Swap
      '
      Me.tlbbtnASG_Swap.Enabled = CType(resources.GetObject("tlbbtnASG_Swap.Enabled"), Boolean)
      Me.tlbbtnASG_Swap.ImageIndex = CType(resources.GetObject("tlbbtnASG_Swap.ImageIndex"), Integer)
      Me.tlbbtnASG_Swap.Text = resources.GetString("tlbbtnASG_Swap.Text")
      Me.tlbbtnASG_Swap.ToolTipText = resources.GetString("tlbbtnASG_Swap.ToolTipText")
      Me.tlbbtnASG_Swap.Visible = CType(resources.GetObject("tlbbtnASG_Swap.Visible"), Boolean)
      '
      'tlbbtnASG_SetFilter
      '
      Me.tlbbtnASG_SetFilter.Enabled = CType(resources.GetObject("tlbbtnASG_SetFilter.Enabled"), Boolean)
      Me.tlbbtnASG_SetFilter.ImageIndex = CType(resources.GetObject("tlbbtnASG_SetFilter.ImageIndex"), Integer)
      Me.tlbbtnASG_SetFilter.Text = resources.GetString("tlbbtnASG_SetFilter.Text")
      Me.tlbbtnASG_SetFilter.ToolTipText = resources.GetString("tlbbtnASG_SetFilter.ToolTipText")
      Me.tlbbtnASG_SetFilter.Visible = CType(resources.GetObject("tlbbtnASG_SetFilter.Visible"), Boolean)
      '
      'tlbbtnASG_ClearFilter
      '
      Me.tlbbtnASG_ClearFilter.Enabled = CType(resources.GetObject("tlbbtnASG_ClearFilter.Enabled"), Boolean)
      Me.tlbbtnASG_ClearFilter.ImageIndex = CType(resources.GetObject("tlbbtnASG_ClearFilter.ImageIndex"), Integer)
      Me.tlbbtnASG_ClearFilter.Text = resources.GetString("tlbbtnASG_ClearFilter.Text")
      Me.tlbbtnASG_ClearFilter.ToolTipText = resources.GetString("tlbbtnASG_ClearFilter.ToolTipText")
      Me.tlbbtnASG_ClearFilter.Visible = CType(resources.GetObject("tlbbtnASG_ClearFilter.Visible"), Boolean)
      '
      'tlb_Separator2
      '
      Me.tlb_Separator2.Enabled = CType(resources.GetObject("tlb_Separator2.Enabled"), Boolean)
      Me.tlb_Separator2.ImageIndex = CType(resources.GetObject("tlb_Separator2.ImageIndex"), Integer)
      Me.tlb_Separator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
      Me.tlb_Separator2.Text = resources.GetString("tlb_Separator2.Text")
      Me.tlb_Separator2.ToolTipText = resources.GetString("tlb_Separator2.ToolTipText")
      Me.tlb_Separator2.Visible = CType(resources.GetObject("tlb_Separator2.Visible"), Boolean)
      '
      'tlbbtnClear
      '
      Me.tlbbtnClear.Enabled = CType(resources.GetObject("tlbbtnClear.Enabled"), Boolean)
      Me.tlbbtnClear.ImageIndex = CType(resources.GetObject("tlbbtnClear.ImageIndex"), Integer)
      Me.tlbbtnClear.Text = resources.GetString("tlbbtnClear.Text")
      Me.tlbbtnClear.ToolTipText = resources.GetString("tlbbtnClear.ToolTipText")
      Me.tlbbtnClear.Visible = CType(resources.GetObject("tlbbtnClear.Visible"), Boolean)
      '
      'tlbbtnSelectForAutoStack
      '
      Me.tlbbtnSelectForAutoStack.Enabled = CType(resources.GetObject("tlbbtnSelectForAutoStack.Enabled"), Boolean)
      Me.tlbbtnSelectForAutoStack.ImageIndex = CType(resources.GetObject("tlbbtnSelectForAutoStack.ImageIndex"), Integer)
      Me.tlbbtnSelectForAutoStack.Text = resources.GetString("tlbbtnSelectForAutoStack.Text")
      Me.tlbbtnSelectForAutoStack.ToolTipText = resources.GetString("tlbbtnSelectForAutoStack.ToolTipText")
      Me.tlbbtnSelectForAutoStack.Visible = CType(resources.GetObject("tlbbtnSelectForAutoStack.Visible"), Boolean)
      '
      'tlbbtnToggleSelectedMaterial
      '
      Me.tlbbtnToggleSelectedMaterial.Enabled = CType(resources.GetObject("tlbbtnToggleSelectedMaterial.Enabled"), Boolean)
      Me.tlbbtnToggleSelectedMaterial.ImageIndex = CType(resources.GetObject("tlbbtnToggleSelectedMaterial.ImageIndex"), Integer)
      Me.tlbbtnToggleSelectedMaterial.Text = resources.GetString("tlbbtnToggleSelectedMaterial.Text")
      Me.tlbbtnToggleSelectedMaterial.ToolTipText = resources.GetString("tlbbtnToggleSelectedMaterial.ToolTipText")
      Me.tlbbtnToggleSelectedMaterial.Visible = CType(resources.GetObject("tlbbtnToggleSelectedMaterial.Visible"), Boolean)
      '
      'tlbbtnCancelChanges
      '
      Me.tlbbtnCancelChanges.Enabled = CType(resources.GetObject("tlbbtnCancelChanges.Enabled"), Boolean)
      Me.tlbbtnCancelChanges.ImageIndex = CType(resources.GetObject("tlbbtnCancelChanges.ImageIndex"), Integer)
      Me.tlbbtnCancelChanges.Text = resources.GetString("tlbbtnCancelChanges.Text")
      Me.tlbbtnCancelChanges.ToolTipText = resources.GetString("tlbbtnCancelChanges.ToolTipText")
      Me.tlbbtnCancelChanges.Visible = CType(resources.GetObject("tlbbtnCancelChanges.Visible"), Boolean)
      '
      'tlbbtnApply
      '
      Me.tlbbtnApply.Enabled = CType(resources.GetObject("tlbbtnApply.Enabled"), Boolean)
      Me.tlbbtnApply.ImageIndex = CType(resources.GetObject("tlbbtnApply.ImageIndex"), Integer)
      Me.tlbbtnApply.Text = resources.GetString("tlbbtnApply.Text")
      Me.tlbbtnApply.ToolTipText = resources.GetString("tlbbtnApply.ToolTipText")
      Me.tlbbtnApply.Visible = CType(resources.GetObject("tlbbtnApply.Visible"), Boolean)
      '
      'ilsAddSwap
      '
      Me.ilsAddSwap.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
      Me.ilsAddSwap.ImageSize = CType(resources.GetObject("ilsAddSwap.ImageSize"), System.Drawing.Size)
      Me.ilsAddSwap.ImageStream = CType(resources.GetObject("ilsAddSwap.ImageStream"), System.Windows.Forms.ImageListStreamer)
      Me.ilsAddSwap.TransparentColor = System.Drawing.Color.Transparent
      '
      'dvDisplaySelection
      '
      Me.dvDisplaySelection.AllowDelete = False
      Me.dvDisplaySelection.AllowEdit = False
      Me.dvDisplaySelection.AllowNew = False
      '
      'frmAddSwapBrowseGeneric
      '
      Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
      Me.AccessibleName = resources.GetString("$this.AccessibleName")
      Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
      Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
      Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
      Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
      Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
      Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
      Me.Controls.Add(Me.tlbAddSwapGeneric)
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
      Me.Name = "frmAddSwapBrowseGeneric"
      Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ShowInTaskbar = False
      Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
      Me.Text = resources.GetString("$this.Text")
      Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
      CType(Me.dvDisplaySelection, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

End Class
