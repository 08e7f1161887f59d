' A partial Windows Forms class for browsing and editing material records through text boxes,
' navigation buttons and a dataset. The constructor builds the controls and then gives the four
' copper and core thickness boxes the application-wide unit setting. Dispose frees the component
' container before the base form cleans up. The remaining members are the controls, the dataset
' and shared resource fields that the rest of the class works with.
Imports System.Reflection
Imports System.Resources
Imports System
Imports System.ComponentModel

Imports PolarFormControl
Imports Miscellaneous

Partial Public Class frmDataCores
   Inherits System.Windows.Forms.Form
   Implements IMaterials

#Region " especial form handling "
   ''' <summary>
   ''' These three per-instance fields are neither read nor changed by the constructor or Dispose,
   ''' so they keep their declared starting values of zero, False and Nothing.
   ''' </summary>
   Private mintCurrentRecord As Integer = 0
   Private blnChangedData As Boolean
   Private tempDataSet As Dataset1

#Region " Windows Form Designer generated code "

   ''' <summary>
   ''' InitializeComponent must run first because it creates the edit boxes. Calling EnableUnits on
   ''' a box before that would hit a Nothing reference.
   ''' </summary>
   Public Sub New()
      MyBase.New()

      Me.InitializeComponent()

      Me.editBaseThickness.EnableUnits()
      ' The unit code, its divider and its mask all come from the same GlobalUnits value, which
      ' this constructor reads once. Each thickness box therefore starts out showing the unit that
      ' is global when the form is built.
      Me.editBaseThickness.SetLocalUnits(ctlNumericTextBox.GlobalUnits, Units.UnitDivider(ctlNumericTextBox.GlobalUnits), Units.UnitMask(ctlNumericTextBox.GlobalUnits))
      Me.editFinishedThickness.EnableUnits()
      Me.editFinishedThickness.SetLocalUnits(ctlNumericTextBox.GlobalUnits, Units.UnitDivider(ctlNumericTextBox.GlobalUnits), Units.UnitMask(ctlNumericTextBox.GlobalUnits))
      Me.editLowerCuThickness.EnableUnits()
      Me.editLowerCuThickness.SetLocalUnits(ctlNumericTextBox.GlobalUnits, Units.UnitDivider(ctlNumericTextBox.GlobalUnits), Units.UnitMask(ctlNumericTextBox.GlobalUnits))
      Me.editUpperCuThickness.EnableUnits()
      Me.editUpperCuThickness.SetLocalUnits(ctlNumericTextBox.GlobalUnits, Units.UnitDivider(ctlNumericTextBox.GlobalUnits), Units.UnitMask(ctlNumericTextBox.GlobalUnits))

   End Sub

   ''' <summary>
   ''' The component container is released only when disposing is True. The base Dispose runs on
   ''' both paths, so the form's own resources are freed either way.
   ''' </summary>
   Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
         If Not (components Is Nothing) Then
            components.Dispose()
         End If
      End If
      MyBase.Dispose(disposing)
   End Sub

#End Region 'Windows Form Designer generated code

   ''' <summary>
   ''' The controls are declared WithEvents so that handlers with Handles clauses can bind to them.
   ''' They are assigned in InitializeComponent, not here.
   ''' </summary>
   Friend WithEvents lblSupplier As System.Windows.Forms.Label
   Friend WithEvents lblSupplierDescription As System.Windows.Forms.Label
   Friend WithEvents lblDescription As System.Windows.Forms.Label
   Friend WithEvents lblStockNumber As System.Windows.Forms.Label
   Friend WithEvents lblBaseThickness As System.Windows.Forms.Label
   Friend WithEvents lblFinishedThickness As System.Windows.Forms.Label
   Friend WithEvents lblDielectricConstant As System.Windows.Forms.Label
   Friend WithEvents lblUpperCuThickness As System.Windows.Forms.Label
   Friend WithEvents lblLowerCuThickness As System.Windows.Forms.Label
   Friend WithEvents lblResinContent As System.Windows.Forms.Label
   Friend WithEvents editSupplier As System.Windows.Forms.TextBox
   Friend WithEvents editSupplierDescription As System.Windows.Forms.TextBox
   Friend WithEvents editDescription As System.Windows.Forms.TextBox
   Friend WithEvents Label9 As System.Windows.Forms.Label
   Friend WithEvents editStockNumber As System.Windows.Forms.TextBox
   ''' <summary>
   ''' Only the four ctlNumericTextBox fields receive unit setup in the constructor. Dielectric
   ''' constant, resin content and the other numeric-looking entries are plain TextBoxes with no
   ''' unit conversion.
   ''' </summary>
   Friend WithEvents editBaseThickness As PolarFormControl.ctlNumericTextBox
   Friend WithEvents editFinishedThickness As PolarFormControl.ctlNumericTextBox
   Friend WithEvents Label6 As System.Windows.Forms.Label
   Friend WithEvents editDielectricConstant As System.Windows.Forms.TextBox
   Friend WithEvents Label7 As System.Windows.Forms.Label
   Friend WithEvents editType As System.Windows.Forms.TextBox
   Friend WithEvents editZAxisExpansion As System.Windows.Forms.TextBox
   Friend WithEvents editCAFResistance As System.Windows.Forms.TextBox
   Friend WithEvents btnNavFirst As System.Windows.Forms.Button
   Friend WithEvents editTd As System.Windows.Forms.TextBox
   Friend WithEvents editUpperCuThickness As PolarFormControl.ctlNumericTextBox
   Friend WithEvents editTg As System.Windows.Forms.TextBox
   Friend WithEvents btnOK As System.Windows.Forms.Button
   Friend WithEvents lblType As System.Windows.Forms.Label
   Friend WithEvents lblZAxisExpansion As System.Windows.Forms.Label
   Friend WithEvents btnNavPrev As System.Windows.Forms.Button
   Friend WithEvents editLowerCuThickness As PolarFormControl.ctlNumericTextBox
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents lblNavLocation As System.Windows.Forms.Label
   Friend WithEvents editResinContent As System.Windows.Forms.TextBox
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents btnNavNext As System.Windows.Forms.Button
   Friend WithEvents lblTg As System.Windows.Forms.Label
   Friend WithEvents Label5 As System.Windows.Forms.Label
   Friend WithEvents lblTd As System.Windows.Forms.Label
   Friend WithEvents lblTolerance As System.Windows.Forms.Label
   Friend WithEvents lblCAFResistance As System.Windows.Forms.Label
   Friend WithEvents btnLast As System.Windows.Forms.Button
   Friend WithEvents btnAdd As System.Windows.Forms.Button
   Friend WithEvents btnDelete As System.Windows.Forms.Button
   Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
   Friend WithEvents lblCost As System.Windows.Forms.Label
   Friend WithEvents editCost As System.Windows.Forms.TextBox
   Friend WithEvents editTolerance As System.Windows.Forms.TextBox
   Friend WithEvents lblLeadTime As System.Windows.Forms.Label
   Friend WithEvents editLeadTime As System.Windows.Forms.TextBox
   ''' <summary>
   ''' This field is typed as MaterialsLibrary, which is a different type from the Dataset1 used by
   ''' tempDataSet.
   ''' </summary>
   Friend WithEvents objDataset1 As JalsaTix.MaterialsLibrary
   Friend WithEvents chkASSelect As System.Windows.Forms.CheckBox
   Friend WithEvents editNote1 As System.Windows.Forms.TextBox
   Friend WithEvents editNote2 As System.Windows.Forms.TextBox
   Friend WithEvents editNote3 As System.Windows.Forms.TextBox
   Friend WithEvents editSize As System.Windows.Forms.TextBox
   Friend WithEvents editNote4 As System.Windows.Forms.TextBox
   Friend WithEvents editNote5 As System.Windows.Forms.TextBox
   Friend WithEvents chkPlaneBothSides As System.Windows.Forms.CheckBox
   ''' <summary>
   ''' Because these fields are Shared, every instance of this form sees the same assembly and
   ''' resource manager references.
   ''' </summary>
   Private Shared myResources As Assembly
   Private Shared rmMessageText As ResourceManager
   ''' <summary>
   ''' This is the container that Dispose releases. Its Nothing check covers the case where no
   ''' component was ever placed in it.
   ''' </summary>
   Private components As System.ComponentModel.IContainer
#End Region

End Class
