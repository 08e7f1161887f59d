Partial Class frmMaterialsLibrary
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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbpFoils As System.Windows.Forms.TabPage
    Friend WithEvents tbpRCC As System.Windows.Forms.TabPage
    Friend WithEvents tbpCores As System.Windows.Forms.TabPage
    Friend WithEvents tbpPrepregs As System.Windows.Forms.TabPage
    Friend WithEvents tbpSoldermasks As System.Windows.Forms.TabPage
    Friend WithEvents tbpIdents As System.Windows.Forms.TabPage
    Friend WithEvents tbpCoverlays As System.Windows.Forms.TabPage
    Friend WithEvents tlbLibrary As System.Windows.Forms.ToolBar
    Friend WithEvents tlbbtnExit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbbtnLoadLibrary As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbbtnClearLibrary As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbbtnArrangeColumns As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbbtnSaveColumnOrder As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbbtnLoadColumnOrder As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbbtnSaveLibrary As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbbtnSetFilter As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbpPeelables As System.Windows.Forms.TabPage
    Friend WithEvents tlbbtnClearFilter As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbbtnImport As System.Windows.Forms.ToolBarButton
    Friend WithEvents ilToolBarIcons As System.Windows.Forms.ImageList
    Friend WithEvents dvSelection As System.Data.DataView
    Friend WithEvents tlbbtnExport As System.Windows.Forms.ToolBarButton
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMaterialsLibrary))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tbpFoils = New System.Windows.Forms.TabPage
        Me.tbpPrepregs = New System.Windows.Forms.TabPage
        Me.tbpRCC = New System.Windows.Forms.TabPage
        Me.tbpCores = New System.Windows.Forms.TabPage
        Me.tbpSoldermasks = New System.Windows.Forms.TabPage
        Me.tbpIdents = New System.Windows.Forms.TabPage
        Me.tbpPeelables = New System.Windows.Forms.TabPage
        Me.tbpCoverlays = New System.Windows.Forms.TabPage
        Me.tlbLibrary = New System.Windows.Forms.ToolBar
        Me.tlbbtnExit = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnClearLibrary = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnLoadLibrary = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnSaveLibrary = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnImport = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnExport = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnArrangeColumns = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnSaveColumnOrder = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnLoadColumnOrder = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnSetFilter = New System.Windows.Forms.ToolBarButton
        Me.tlbbtnClearFilter = New System.Windows.Forms.ToolBarButton
        Me.ilToolBarIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.dvSelection = New System.Data.DataView
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.TabControl1.SuspendLayout()
        CType(Me.dvSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = resources.GetString("TabControl1.AccessibleDescription")
        Me.TabControl1.AccessibleName = resources.GetString("TabControl1.AccessibleName")
        Me.TabControl1.Alignment = CType(resources.GetObject("TabControl1.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControl1.Anchor = CType(resources.GetObject("TabControl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = CType(resources.GetObject("TabControl1.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControl1.BackgroundImage = CType(resources.GetObject("TabControl1.BackgroundImage"), System.Drawing.Image)
        Me.TabControl1.Controls.Add(Me.tbpFoils)
        Me.TabControl1.Controls.Add(Me.tbpPrepregs)
        Me.TabControl1.Controls.Add(Me.tbpRCC)
        Me.TabControl1.Controls.Add(Me.tbpCores)
        Me.TabControl1.Controls.Add(Me.tbpSoldermasks)
        Me.TabControl1.Controls.Add(Me.tbpIdents)
        Me.TabControl1.Controls.Add(Me.tbpPeelables)
        Me.TabControl1.Controls.Add(Me.tbpCoverlays)
        Me.TabControl1.Dock = CType(resources.GetObject("TabControl1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControl1.Enabled = CType(resources.GetObject("TabControl1.Enabled"), Boolean)
        Me.TabControl1.Font = CType(resources.GetObject("TabControl1.Font"), System.Drawing.Font)
        Me.TabControl1.ImeMode = CType(resources.GetObject("TabControl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControl1.ItemSize = CType(resources.GetObject("TabControl1.ItemSize"), System.Drawing.Size)
        Me.TabControl1.Location = CType(resources.GetObject("TabControl1.Location"), System.Drawing.Point)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = CType(resources.GetObject("TabControl1.Padding"), System.Drawing.Point)
        Me.TabControl1.RightToLeft = CType(resources.GetObject("TabControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = CType(resources.GetObject("TabControl1.ShowToolTips"), Boolean)
        Me.TabControl1.Size = CType(resources.GetObject("TabControl1.Size"), System.Drawing.Size)
        Me.TabControl1.TabIndex = CType(resources.GetObject("TabControl1.TabIndex"), Integer)
        Me.TabControl1.Text = resources.GetString("TabControl1.Text")
        Me.TabControl1.Visible = CType(resources.GetObject("TabControl1.Visible"), Boolean)
        '
        'tbpFoils
        '
        Me.tbpFoils.AccessibleDescription = resources.GetString("tbpFoils.AccessibleDescription")
        Me.tbpFoils.AccessibleName = resources.GetString("tbpFoils.AccessibleName")
        Me.tbpFoils.Anchor = CType(resources.GetObject("tbpFoils.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpFoils.AutoScroll = CType(resources.GetObject("tbpFoils.AutoScroll"), Boolean)
        Me.tbpFoils.AutoScrollMargin = CType(resources.GetObject("tbpFoils.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpFoils.AutoScrollMinSize = CType(resources.GetObject("tbpFoils.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpFoils.BackgroundImage = CType(resources.GetObject("tbpFoils.BackgroundImage"), System.Drawing.Image)
        Me.tbpFoils.Dock = CType(resources.GetObject("tbpFoils.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpFoils.Enabled = CType(resources.GetObject("tbpFoils.Enabled"), Boolean)
        Me.tbpFoils.Font = CType(resources.GetObject("tbpFoils.Font"), System.Drawing.Font)
        Me.tbpFoils.ImageIndex = CType(resources.GetObject("tbpFoils.ImageIndex"), Integer)
        Me.tbpFoils.ImeMode = CType(resources.GetObject("tbpFoils.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpFoils.Location = CType(resources.GetObject("tbpFoils.Location"), System.Drawing.Point)
        Me.tbpFoils.Name = "tbpFoils"
        Me.tbpFoils.RightToLeft = CType(resources.GetObject("tbpFoils.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpFoils.Size = CType(resources.GetObject("tbpFoils.Size"), System.Drawing.Size)
        Me.tbpFoils.TabIndex = CType(resources.GetObject("tbpFoils.TabIndex"), Integer)
        Me.tbpFoils.Text = resources.GetString("tbpFoils.Text")
        Me.tbpFoils.ToolTipText = resources.GetString("tbpFoils.ToolTipText")
        Me.tbpFoils.Visible = CType(resources.GetObject("tbpFoils.Visible"), Boolean)
        '
        'tbpPrepregs
        '
        Me.tbpPrepregs.AccessibleDescription = resources.GetString("tbpPrepregs.AccessibleDescription")
        Me.tbpPrepregs.AccessibleName = resources.GetString("tbpPrepregs.AccessibleName")
        Me.tbpPrepregs.Anchor = CType(resources.GetObject("tbpPrepregs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpPrepregs.AutoScroll = CType(resources.GetObject("tbpPrepregs.AutoScroll"), Boolean)
        Me.tbpPrepregs.AutoScrollMargin = CType(resources.GetObject("tbpPrepregs.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpPrepregs.AutoScrollMinSize = CType(resources.GetObject("tbpPrepregs.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpPrepregs.BackgroundImage = CType(resources.GetObject("tbpPrepregs.BackgroundImage"), System.Drawing.Image)
        Me.tbpPrepregs.Dock = CType(resources.GetObject("tbpPrepregs.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpPrepregs.Enabled = CType(resources.GetObject("tbpPrepregs.Enabled"), Boolean)
        Me.tbpPrepregs.Font = CType(resources.GetObject("tbpPrepregs.Font"), System.Drawing.Font)
        Me.tbpPrepregs.ImageIndex = CType(resources.GetObject("tbpPrepregs.ImageIndex"), Integer)
        Me.tbpPrepregs.ImeMode = CType(resources.GetObject("tbpPrepregs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpPrepregs.Location = CType(resources.GetObject("tbpPrepregs.Location"), System.Drawing.Point)
        Me.tbpPrepregs.Name = "tbpPrepregs"
        Me.tbpPrepregs.RightToLeft = CType(resources.GetObject("tbpPrepregs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpPrepregs.Size = CType(resources.GetObject("tbpPrepregs.Size"), System.Drawing.Size)
        Me.tbpPrepregs.TabIndex = CType(resources.GetObject("tbpPrepregs.TabIndex"), Integer)
        Me.tbpPrepregs.Text = resources.GetString("tbpPrepregs.Text")
        Me.tbpPrepregs.ToolTipText = resources.GetString("tbpPrepregs.ToolTipText")
        Me.tbpPrepregs.Visible = CType(resources.GetObject("tbpPrepregs.Visible"), Boolean)
        '
        'tbpRCC
        '
        Me.tbpRCC.AccessibleDescription = resources.GetString("tbpRCC.AccessibleDescription")
        Me.tbpRCC.AccessibleName = resources.GetString("tbpRCC.AccessibleName")
        Me.tbpRCC.Anchor = CType(resources.GetObject("tbpRCC.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpRCC.AutoScroll = CType(resources.GetObject("tbpRCC.AutoScroll"), Boolean)
        Me.tbpRCC.AutoScrollMargin = CType(resources.GetObject("tbpRCC.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpRCC.AutoScrollMinSize = CType(resources.GetObject("tbpRCC.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpRCC.BackgroundImage = CType(resources.GetObject("tbpRCC.BackgroundImage"), System.Drawing.Image)
        Me.tbpRCC.Dock = CType(resources.GetObject("tbpRCC.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpRCC.Enabled = CType(resources.GetObject("tbpRCC.Enabled"), Boolean)
        Me.tbpRCC.Font = CType(resources.GetObject("tbpRCC.Font"), System.Drawing.Font)
        Me.tbpRCC.ImageIndex = CType(resources.GetObject("tbpRCC.ImageIndex"), Integer)
        Me.tbpRCC.ImeMode = CType(resources.GetObject("tbpRCC.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpRCC.Location = CType(resources.GetObject("tbpRCC.Location"), System.Drawing.Point)
        Me.tbpRCC.Name = "tbpRCC"
        Me.tbpRCC.RightToLeft = CType(resources.GetObject("tbpRCC.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpRCC.Size = CType(resources.GetObject("tbpRCC.Size"), System.Drawing.Size)
        Me.tbpRCC.TabIndex = CType(resources.GetObject("tbpRCC.TabIndex"), Integer)
        Me.tbpRCC.Text = resources.GetString("tbpRCC.Text")
        Me.tbpRCC.ToolTipText = resources.GetString("tbpRCC.ToolTipText")
        Me.tbpRCC.Visible = CType(resources.GetObject("tbpRCC.Visible"), Boolean)
        '
        'tbpCores
        '
        Me.tbpCores.AccessibleDescription = resources.GetString("tbpCores.AccessibleDescription")
        Me.tbpCores.AccessibleName = resources.GetString("tbpCores.AccessibleName")
        Me.tbpCores.Anchor = CType(resources.GetObject("tbpCores.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpCores.AutoScroll = CType(resources.GetObject("tbpCores.AutoScroll"), Boolean)
        Me.tbpCores.AutoScrollMargin = CType(resources.GetObject("tbpCores.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpCores.AutoScrollMinSize = CType(resources.GetObject("tbpCores.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpCores.BackgroundImage = CType(resources.GetObject("tbpCores.BackgroundImage"), System.Drawing.Image)
        Me.tbpCores.Dock = CType(resources.GetObject("tbpCores.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpCores.Enabled = CType(resources.GetObject("tbpCores.Enabled"), Boolean)
        Me.tbpCores.Font = CType(resources.GetObject("tbpCores.Font"), System.Drawing.Font)
        Me.tbpCores.ImageIndex = CType(resources.GetObject("tbpCores.ImageIndex"), Integer)
        Me.tbpCores.ImeMode = CType(resources.GetObject("tbpCores.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpCores.Location = CType(resources.GetObject("tbpCores.Location"), System.Drawing.Point)
        Me.tbpCores.Name = "tbpCores"
        Me.tbpCores.RightToLeft = CType(resources.GetObject("tbpCores.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpCores.Size = CType(resources.GetObject("tbpCores.Size"), System.Drawing.Size)
        Me.tbpCores.TabIndex = CType(resources.GetObject("tbpCores.TabIndex"), Integer)
        Me.tbpCores.Text = resources.GetString("tbpCores.Text")
        Me.tbpCores.ToolTipText = resources.GetString("tbpCores.ToolTipText")
        Me.tbpCores.Visible = CType(resources.GetObject("tbpCores.Visible"), Boolean)
        '
        'tbpSoldermasks
        '
        Me.tbpSoldermasks.AccessibleDescription = resources.GetString("tbpSoldermasks.AccessibleDescription")
        Me.tbpSoldermasks.AccessibleName = resources.GetString("tbpSoldermasks.AccessibleName")
        Me.tbpSoldermasks.Anchor = CType(resources.GetObject("tbpSoldermasks.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpSoldermasks.AutoScroll = CType(resources.GetObject("tbpSoldermasks.AutoScroll"), Boolean)
        Me.tbpSoldermasks.AutoScrollMargin = CType(resources.GetObject("tbpSoldermasks.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpSoldermasks.AutoScrollMinSize = CType(resources.GetObject("tbpSoldermasks.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpSoldermasks.BackgroundImage = CType(resources.GetObject("tbpSoldermasks.BackgroundImage"), System.Drawing.Image)
        Me.tbpSoldermasks.Dock = CType(resources.GetObject("tbpSoldermasks.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpSoldermasks.Enabled = CType(resources.GetObject("tbpSoldermasks.Enabled"), Boolean)
        Me.tbpSoldermasks.Font = CType(resources.GetObject("tbpSoldermasks.Font"), System.Drawing.Font)
        Me.tbpSoldermasks.ImageIndex = CType(resources.GetObject("tbpSoldermasks.ImageIndex"), Integer)
        Me.tbpSoldermasks.ImeMode = CType(resources.GetObject("tbpSoldermasks.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpSoldermasks.Location = CType(resources.GetObject("tbpSoldermasks.Location"), System.Drawing.Point)
        Me.tbpSoldermasks.Name = "tbpSoldermasks"
        Me.tbpSoldermasks.RightToLeft = CType(resources.GetObject("tbpSoldermasks.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpSoldermasks.Size = CType(resources.GetObject("tbpSoldermasks.Size"), System.Drawing.Size)
        Me.tbpSoldermasks.TabIndex = CType(resources.GetObject("tbpSoldermasks.TabIndex"), Integer)
        Me.tbpSoldermasks.Text = resources.GetString("tbpSoldermasks.Text")
        Me.tbpSoldermasks.ToolTipText = resources.GetString("tbpSoldermasks.ToolTipText")
        Me.tbpSoldermasks.Visible = CType(resources.GetObject("tbpSoldermasks.Visible"), Boolean)
        '
        'tbpIdents
        '
        Me.tbpIdents.AccessibleDescription = resources.GetString("tbpIdents.AccessibleDescription")
        Me.tbpIdents.AccessibleName = resources.GetString("tbpIdents.AccessibleName")
        Me.tbpIdents.Anchor = CType(resources.GetObject("tbpIdents.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpIdents.AutoScroll = CType(resources.GetObject("tbpIdents.AutoScroll"), Boolean)
        Me.tbpIdents.AutoScrollMargin = CType(resources.GetObject("tbpIdents.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpIdents.AutoScrollMinSize = CType(resources.GetObject("tbpIdents.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpIdents.BackgroundImage = CType(resources.GetObject("tbpIdents.BackgroundImage"), System.Drawing.Image)
        Me.tbpIdents.Dock = CType(resources.GetObject("tbpIdents.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpIdents.Enabled = CType(resources.GetObject("tbpIdents.Enabled"), Boolean)
        Me.tbpIdents.Font = CType(resources.GetObject("tbpIdents.Font"), System.Drawing.Font)
        Me.tbpIdents.ImageIndex = CType(resources.GetObject("tbpIdents.ImageIndex"), Integer)
        Me.tbpIdents.ImeMode = CType(resources.GetObject("tbpIdents.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpIdents.Location = CType(resources.GetObject("tbpIdents.Location"), System.Drawing.Point)
        Me.tbpIdents.Name = "tbpIdents"
        Me.tbpIdents.RightToLeft = CType(resources.GetObject("tbpIdents.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpIdents.Size = CType(resources.GetObject("tbpIdents.Size"), System.Drawing.Size)
        Me.tbpIdents.TabIndex = CType(resources.GetObject("tbpIdents.TabIndex"), Integer)
        Me.tbpIdents.Text = resources.GetString("tbpIdents.Text")
        Me.tbpIdents.ToolTipText = resources.GetString("tbpIdents.ToolTipText")
        Me.tbpIdents.Visible = CType(resources.GetObject("tbpIdents.Visible"), Boolean)
        '
        'tbpPeelables
        '
        Me.tbpPeelables.AccessibleDescription = resources.GetString("tbpPeelables.AccessibleDescription")
        Me.tbpPeelables.AccessibleName = resources.GetString("tbpPeelables.AccessibleName")
        Me.tbpPeelables.Anchor = CType(resources.GetObject("tbpPeelables.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpPeelables.AutoScroll = CType(resources.GetObject("tbpPeelables.AutoScroll"), Boolean)
        Me.tbpPeelables.AutoScrollMargin = CType(resources.GetObject("tbpPeelables.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpPeelables.AutoScrollMinSize = CType(resources.GetObject("tbpPeelables.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpPeelables.BackgroundImage = CType(resources.GetObject("tbpPeelables.BackgroundImage"), System.Drawing.Image)
        Me.tbpPeelables.Dock = CType(resources.GetObject("tbpPeelables.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpPeelables.Enabled = CType(resources.GetObject("tbpPeelables.Enabled"), Boolean)
        Me.tbpPeelables.Font = CType(resources.GetObject("tbpPeelables.Font"), System.Drawing.Font)
        Me.tbpPeelables.ImageIndex = CType(resources.GetObject("tbpPeelables.ImageIndex"), Integer)
        Me.tbpPeelables.ImeMode = CType(resources.GetObject("tbpPeelables.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpPeelables.Location = CType(resources.GetObject("tbpPeelables.Location"), System.Drawing.Point)
        Me.tbpPeelables.Name = "tbpPeelables"
        Me.tbpPeelables.RightToLeft = CType(resources.GetObject("tbpPeelables.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpPeelables.Size = CType(resources.GetObject("tbpPeelables.Size"), System.Drawing.Size)
        Me.tbpPeelables.TabIndex = CType(resources.GetObject("tbpPeelables.TabIndex"), Integer)
        Me.tbpPeelables.Text = resources.GetString("tbpPeelables.Text")
        Me.tbpPeelables.ToolTipText = resources.GetString("tbpPeelables.ToolTipText")
        Me.tbpPeelables.Visible = CType(resources.GetObject("tbpPeelables.Visible"), Boolean)
        '
        'tbpCoverlays
        '
        Me.tbpCoverlays.AccessibleDescription = resources.GetString("tbpCoverlays.AccessibleDescription")
        Me.tbpCoverlays.AccessibleName = resources.GetString("tbpCoverlays.AccessibleName")
        Me.tbpCoverlays.Anchor = CType(resources.GetObject("tbpCoverlays.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbpCoverlays.AutoScroll = CType(resources.GetObject("tbpCoverlays.AutoScroll"), Boolean)
        Me.tbpCoverlays.AutoScrollMargin = CType(resources.GetObject("tbpCoverlays.AutoScrollMargin"), System.Drawing.Size)
        Me.tbpCoverlays.AutoScrollMinSize = CType(resources.GetObject("tbpCoverlays.AutoScrollMinSize"), System.Drawing.Size)
        Me.tbpCoverlays.BackgroundImage = CType(resources.GetObject("tbpCoverlays.BackgroundImage"), System.Drawing.Image)
        Me.tbpCoverlays.Dock = CType(resources.GetObject("tbpCoverlays.Dock"), System.Windows.Forms.DockStyle)
        Me.tbpCoverlays.Enabled = CType(resources.GetObject("tbpCoverlays.Enabled"), Boolean)
        Me.tbpCoverlays.Font = CType(resources.GetObject("tbpCoverlays.Font"), System.Drawing.Font)
        Me.tbpCoverlays.ImageIndex = CType(resources.GetObject("tbpCoverlays.ImageIndex"), Integer)
        Me.tbpCoverlays.ImeMode = CType(resources.GetObject("tbpCoverlays.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbpCoverlays.Location = CType(resources.GetObject("tbpCoverlays.Location"), System.Drawing.Point)
        Me.tbpCoverlays.Name = "tbpCoverlays"
        Me.tbpCoverlays.RightToLeft = CType(resources.GetObject("tbpCoverlays.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbpCoverlays.Size = CType(resources.GetObject("tbpCoverlays.Size"), System.Drawing.Size)
        Me.tbpCoverlays.TabIndex = CType(resources.GetObject("tbpCoverlays.TabIndex"), Integer)
        Me.tbpCoverlays.Text = resources.GetString("tbpCoverlays.Text")
        Me.tbpCoverlays.ToolTipText = resources.GetString("tbpCoverlays.ToolTipText")
        Me.tbpCoverlays.Visible = CType(resources.GetObject("tbpCoverlays.Visible"), Boolean)
        '
        'tlbLibrary
        '
        Me.tlbLibrary.AccessibleDescription = resources.GetString("tlbLibrary.AccessibleDescription")
        Me.tlbLibrary.AccessibleName = resources.GetString("tlbLibrary.AccessibleName")
        Me.tlbLibrary.Anchor = CType(resources.GetObject("tlbLibrary.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tlbLibrary.Appearance = CType(resources.GetObject("tlbLibrary.Appearance"), System.Windows.Forms.ToolBarAppearance)
        Me.tlbLibrary.AutoSize = CType(resources.GetObject("tlbLibrary.AutoSize"), Boolean)
        Me.tlbLibrary.BackgroundImage = CType(resources.GetObject("tlbLibrary.BackgroundImage"), System.Drawing.Image)
        Me.tlbLibrary.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tlbbtnExit, Me.ToolBarButton1, Me.tlbbtnClearLibrary, Me.tlbbtnLoadLibrary, Me.tlbbtnSaveLibrary, Me.ToolBarButton2, Me.tlbbtnImport, Me.tlbbtnExport, Me.ToolBarButton4, Me.tlbbtnArrangeColumns, Me.tlbbtnSaveColumnOrder, Me.tlbbtnLoadColumnOrder, Me.ToolBarButton3, Me.tlbbtnSetFilter, Me.tlbbtnClearFilter})
        Me.tlbLibrary.ButtonSize = CType(resources.GetObject("tlbLibrary.ButtonSize"), System.Drawing.Size)
        Me.tlbLibrary.Dock = CType(resources.GetObject("tlbLibrary.Dock"), System.Windows.Forms.DockStyle)
        Me.tlbLibrary.DropDownArrows = CType(resources.GetObject("tlbLibrary.DropDownArrows"), Boolean)
        Me.tlbLibrary.Enabled = CType(resources.GetObject("tlbLibrary.Enabled"), Boolean)
        Me.tlbLibrary.Font = CType(resources.GetObject("tlbLibrary.Font"), System.Drawing.Font)
        Me.tlbLibrary.ImageList = Me.ilToolBarIcons
        Me.tlbLibrary.ImeMode = CType(resources.GetObject("tlbLibrary.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tlbLibrary.Location = CType(resources.GetObject("tlbLibrary.Location"), System.Drawing.Point)
        Me.tlbLibrary.Name = "tlbLibrary"
        Me.tlbLibrary.RightToLeft = CType(resources.GetObject("tlbLibrary.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tlbLibrary.ShowToolTips = CType(resources.GetObject("tlbLibrary.ShowToolTips"), Boolean)
        Me.tlbLibrary.Size = CType(resources.GetObject("tlbLibrary.Size"), System.Drawing.Size)
        Me.tlbLibrary.TabIndex = CType(resources.GetObject("tlbLibrary.TabIndex"), Integer)
        Me.tlbLibrary.TextAlign = CType(resources.GetObject("tlbLibrary.TextAlign"), System.Windows.Forms.ToolBarTextAlign)
        Me.tlbLibrary.Visible = CType(resources.GetObject("tlbLibrary.Visible"), Boolean)
        Me.tlbLibrary.Wrappable = CType(resources.GetObject("tlbLibrary.Wrappable"), Boolean)
        '
        'tlbbtnExit
        '
        Me.tlbbtnExit.Enabled = CType(resources.GetObject("tlbbtnExit.Enabled"), Boolean)
        Me.tlbbtnExit.ImageIndex = CType(resources.GetObject("tlbbtnExit.ImageIndex"), Integer)
        Me.tlbbtnExit.Text = resources.GetString("tlbbtnExit.Text")
        Me.tlbbtnExit.ToolTipText = resources.GetString("tlbbtnExit.ToolTipText")
        Me.tlbbtnExit.Visible = CType(resources.GetObject("tlbbtnExit.Visible"), Boolean)
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Enabled = CType(resources.GetObject("ToolBarButton1.Enabled"), Boolean)
        Me.ToolBarButton1.ImageIndex = CType(resources.GetObject("ToolBarButton1.ImageIndex"), Integer)
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton1.Text = resources.GetString("ToolBarButton1.Text")
        Me.ToolBarButton1.ToolTipText = resources.GetString("ToolBarButton1.ToolTipText")
        Me.ToolBarButton1.Visible = CType(resources.GetObject("ToolBarButton1.Visible"), Boolean)
        '
        'tlbbtnClearLibrary
        '
        Me.tlbbtnClearLibrary.Enabled = CType(resources.GetObject("tlbbtnClearLibrary.Enabled"), Boolean)
        Me.tlbbtnClearLibrary.ImageIndex = CType(resources.GetObject("tlbbtnClearLibrary.ImageIndex"), Integer)
        Me.tlbbtnClearLibrary.Text = resources.GetString("tlbbtnClearLibrary.Text")
        Me.tlbbtnClearLibrary.ToolTipText = resources.GetString("tlbbtnClearLibrary.ToolTipText")
        Me.tlbbtnClearLibrary.Visible = CType(resources.GetObject("tlbbtnClearLibrary.Visible"), Boolean)
        '
        'tlbbtnLoadLibrary
        '
        Me.tlbbtnLoadLibrary.Enabled = CType(resources.GetObject("tlbbtnLoadLibrary.Enabled"), Boolean)
        Me.tlbbtnLoadLibrary.ImageIndex = CType(resources.GetObject("tlbbtnLoadLibrary.ImageIndex"), Integer)
        Me.tlbbtnLoadLibrary.Text = resources.GetString("tlbbtnLoadLibrary.Text")
        Me.tlbbtnLoadLibrary.ToolTipText = resources.GetString("tlbbtnLoadLibrary.ToolTipText")
        Me.tlbbtnLoadLibrary.Visible = CType(resources.GetObject("tlbbtnLoadLibrary.Visible"), Boolean)
        '
        'tlbbtnSaveLibrary
        '
        Me.tlbbtnSaveLibrary.Enabled = CType(resources.GetObject("tlbbtnSaveLibrary.Enabled"), Boolean)
        Me.tlbbtnSaveLibrary.ImageIndex = CType(resources.GetObject("tlbbtnSaveLibrary.ImageIndex"), Integer)
        Me.tlbbtnSaveLibrary.Text = resources.GetString("tlbbtnSaveLibrary.Text")
        Me.tlbbtnSaveLibrary.ToolTipText = resources.GetString("tlbbtnSaveLibrary.ToolTipText")
        Me.tlbbtnSaveLibrary.Visible = CType(resources.GetObject("tlbbtnSaveLibrary.Visible"), Boolean)
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Enabled = CType(resources.GetObject("ToolBarButton2.Enabled"), Boolean)
        Me.ToolBarButton2.ImageIndex = CType(resources.GetObject("ToolBarButton2.ImageIndex"), Integer)
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton2.Text = resources.GetString("ToolBarButton2.Text")
        Me.ToolBarButton2.ToolTipText = resources.GetString("ToolBarButton2.ToolTipText")
        Me.ToolBarButton2.Visible = CType(resources.GetObject("ToolBarButton2.Visible"), Boolean)
        '
        'tlbbtnImport
        '
        Me.tlbbtnImport.Enabled = CType(resources.GetObject("tlbbtnImport.Enabled"), Boolean)
        Me.tlbbtnImport.ImageIndex = CType(resources.GetObject("tlbbtnImport.ImageIndex"), Integer)
        Me.tlbbtnImport.Text = resources.GetString("tlbbtnImport.Text")
        Me.tlbbtnImport.ToolTipText = resources.GetString("tlbbtnImport.ToolTipText")
        Me.tlbbtnImport.Visible = CType(resources.GetObject("tlbbtnImport.Visible"), Boolean)
        '
        'tlbbtnExport
        '
        Me.tlbbtnExport.Enabled = CType(resources.GetObject("tlbbtnExport.Enabled"), Boolean)
        Me.tlbbtnExport.ImageIndex = CType(resources.GetObject("tlbbtnExport.ImageIndex"), Integer)
        Me.tlbbtnExport.Text = resources.GetString("tlbbtnExport.Text")
        Me.tlbbtnExport.ToolTipText = resources.GetString("tlbbtnExport.ToolTipText")
        Me.tlbbtnExport.Visible = CType(resources.GetObject("tlbbtnExport.Visible"), Boolean)
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Enabled = CType(resources.GetObject("ToolBarButton4.Enabled"), Boolean)
        Me.ToolBarButton4.ImageIndex = CType(resources.GetObject("ToolBarButton4.ImageIndex"), Integer)
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton4.Text = resources.GetString("ToolBarButton4.Text")
        Me.ToolBarButton4.ToolTipText = resources.GetString("ToolBarButton4.ToolTipText")
        Me.ToolBarButton4.Visible = CType(resources.GetObject("ToolBarButton4.Visible"), Boolean)
        '
        'tlbbtnArrangeColumns
        '
        Me.tlbbtnArrangeColumns.Enabled = CType(resources.GetObject("tlbbtnArrangeColumns.Enabled"), Boolean)
        Me.tlbbtnArrangeColumns.ImageIndex = CType(resources.GetObject("tlbbtnArrangeColumns.ImageIndex"), Integer)
        Me.tlbbtnArrangeColumns.Text = resources.GetString("tlbbtnArrangeColumns.Text")
        Me.tlbbtnArrangeColumns.ToolTipText = resources.GetString("tlbbtnArrangeColumns.ToolTipText")
        Me.tlbbtnArrangeColumns.Visible = CType(resources.GetObject("tlbbtnArrangeColumns.Visible"), Boolean)
        '
        'tlbbtnSaveColumnOrder
        '
        Me.tlbbtnSaveColumnOrder.Enabled = CType(resources.GetObject("tlbbtnSaveColumnOrder.Enabled"), Boolean)
        Me.tlbbtnSaveColumnOrder.ImageIndex = CType(resources.GetObject("tlbbtnSaveColumnOrder.ImageIndex"), Integer)
        Me.tlbbtnSaveColumnOrder.Text = resources.GetString("tlbbtnSaveColumnOrder.Text")
        Me.tlbbtnSaveColumnOrder.ToolTipText = resources.GetString("tlbbtnSaveColumnOrder.ToolTipText")
        Me.tlbbtnSaveColumnOrder.Visible = CType(resources.GetObject("tlbbtnSaveColumnOrder.Visible"), Boolean)
        '
        'tlbbtnLoadColumnOrder
        '
        Me.tlbbtnLoadColumnOrder.Enabled = CType(resources.GetObject("tlbbtnLoadColumnOrder.Enabled"), Boolean)
        Me.tlbbtnLoadColumnOrder.ImageIndex = CType(resources.GetObject("tlbbtnLoadColumnOrder.ImageIndex"), Integer)
        Me.tlbbtnLoadColumnOrder.Text = resources.GetString("tlbbtnLoadColumnOrder.Text")
        Me.tlbbtnLoadColumnOrder.ToolTipText = resources.GetString("tlbbtnLoadColumnOrder.ToolTipText")
        Me.tlbbtnLoadColumnOrder.Visible = CType(resources.GetObject("tlbbtnLoadColumnOrder.Visible"), Boolean)
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Enabled = CType(resources.GetObject("ToolBarButton3.Enabled"), Boolean)
        Me.ToolBarButton3.ImageIndex = CType(resources.GetObject("ToolBarButton3.ImageIndex"), Integer)
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton3.Text = resources.GetString("ToolBarButton3.Text")
        Me.ToolBarButton3.ToolTipText = resources.GetString("ToolBarButton3.ToolTipText")
        Me.ToolBarButton3.Visible = CType(resources.GetObject("ToolBarButton3.Visible"), Boolean)
        '
        'tlbbtnSetFilter
        '
        Me.tlbbtnSetFilter.Enabled = CType(resources.GetObject("tlbbtnSetFilter.Enabled"), Boolean)
        Me.tlbbtnSetFilter.ImageIndex = CType(resources.GetObject("tlbbtnSetFilter.ImageIndex"), Integer)
        Me.tlbbtnSetFilter.Text = resources.GetString("tlbbtnSetFilter.Text")
        Me.tlbbtnSetFilter.ToolTipText = resources.GetString("tlbbtnSetFilter.ToolTipText")
        Me.tlbbtnSetFilter.Visible = CType(resources.GetObject("tlbbtnSetFilter.Visible"), Boolean)
        '
        'tlbbtnClearFilter
        '
        Me.tlbbtnClearFilter.Enabled = CType(resources.GetObject("tlbbtnClearFilter.Enabled"), Boolean)
        Me.tlbbtnClearFilter.ImageIndex = CType(resources.GetObject("tlbbtnClearFilter.ImageIndex"), Integer)
        Me.tlbbtnClearFilter.Text = resources.GetString("tlbbtnClearFilter.Text")
        Me.tlbbtnClearFilter.ToolTipText = resources.GetString("tlbbtnClearFilter.ToolTipText")
        Me.tlbbtnClearFilter.Visible = CType(resources.GetObject("tlbbtnClearFilter.Visible"), Boolean)
        '
        'ilToolBarIcons
        '
        Me.ilToolBarIcons.ImageSize = CType(resources.GetObject("ilToolBarIcons.ImageSize"), System.Drawing.Size)
        Me.ilToolBarIcons.ImageStream = CType(resources.GetObject("ilToolBarIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilToolBarIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusBar1
        '
        Me.StatusBar1.AccessibleDescription = resources.GetString("StatusBar1.AccessibleDescription")
        Me.StatusBar1.AccessibleName = resources.GetString("StatusBar1.AccessibleName")
        Me.StatusBar1.Anchor = CType(resources.GetObject("StatusBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StatusBar1.BackgroundImage = CType(resources.GetObject("StatusBar1.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar1.Dock = CType(resources.GetObject("StatusBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.StatusBar1.Enabled = CType(resources.GetObject("StatusBar1.Enabled"), Boolean)
        Me.StatusBar1.Font = CType(resources.GetObject("StatusBar1.Font"), System.Drawing.Font)
        Me.StatusBar1.ImeMode = CType(resources.GetObject("StatusBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StatusBar1.Location = CType(resources.GetObject("StatusBar1.Location"), System.Drawing.Point)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1})
        Me.StatusBar1.RightToLeft = CType(resources.GetObject("StatusBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = CType(resources.GetObject("StatusBar1.Size"), System.Drawing.Size)
        Me.StatusBar1.TabIndex = CType(resources.GetObject("StatusBar1.TabIndex"), Integer)
        Me.StatusBar1.Text = resources.GetString("StatusBar1.Text")
        Me.StatusBar1.Visible = CType(resources.GetObject("StatusBar1.Visible"), Boolean)
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Alignment = CType(resources.GetObject("StatusBarPanel1.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Icon = CType(resources.GetObject("StatusBarPanel1.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel1.MinWidth = CType(resources.GetObject("StatusBarPanel1.MinWidth"), Integer)
        Me.StatusBarPanel1.Text = resources.GetString("StatusBarPanel1.Text")
        Me.StatusBarPanel1.ToolTipText = resources.GetString("StatusBarPanel1.ToolTipText")
        Me.StatusBarPanel1.Width = CType(resources.GetObject("StatusBarPanel1.Width"), Integer)
        '
        'frmMaterialsLibrary
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.tlbLibrary)
        Me.Controls.Add(Me.TabControl1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmMaterialsLibrary"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TabControl1.ResumeLayout(False)
        CType(Me.dvSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
