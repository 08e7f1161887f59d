' Defines a Windows form for viewing and editing material records, with fields for supplier,
' description, stock number, thicknesses, dielectric and resin properties, cost, lead time and
' notes, plus record navigation, add, delete and OK buttons. The constructor builds the controls
' through InitializeComponent and then gives the three thickness boxes one shared unit setting
' taken from GlobalUnits. Dispose releases the designer's component container before the base form
' cleans up.
Imports System.Runtime.Serialization.Formatters.Binary
Imports PolarPassword.PolarTools
Imports JalsaTix.PolarDerivedMaterials
Imports PolarFormControl.ctlNumericTextBox
Imports JalsaTix.Miscellaneous
Imports System.Reflection
Imports System.Resources

<Serializable()> _
Partial Public Class frmDataRCC
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private mintCurrentRecord As Integer = 0

    Private blnChangedData As Boolean
    Private tempDataSet As Dataset1

    ''' <summary>
    ''' These are shared by every instance of the form and marked NonSerialized, so they are not
    ''' part of a serialized form's state.
    ''' </summary>
    <NonSerialized()> Private Shared myResources As Assembly
    <NonSerialized()> Private Shared rmMessageText As ResourceManager

    ''' <summary>
    ''' InitializeComponent must run first because it creates the edit controls that the unit setup
    ''' below calls into.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        ''''''''''''''''''''''''''''''''''''
        'set the default units
        Dim divider As Double
        Dim mask As String
        Dim localUnits As Miscellaneous.Units.eUnits

        'Add any initialization after the InitializeComponent() call

        localUnits = GlobalUnits
        ' The divider and mask both come from the same unit value, so the three thickness boxes
        ' share one scale and display format. GlobalUnits is read only here, so a later change to
        ' it does not reach a form that is already open.
        divider = Miscellaneous.Units.UnitDivider(localUnits)
        mask = Miscellaneous.Units.UnitMask(localUnits)

        ' Only these three boxes are unit-aware numeric controls. Dielectric constant, resin
        ' content and the other numeric-looking fields are plain text boxes and get no unit
        ' scaling.
        editBaseThickness.EnableUnits()
        editBaseThickness.SetLocalUnits(localUnits, divider, mask)
        editFinishedThickness.EnableUnits()
        editFinishedThickness.SetLocalUnits(localUnits, divider, mask)
        editCuThickness.EnableUnits()
        editCuThickness.SetLocalUnits(localUnits, divider, mask)
    End Sub

    'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' When disposing is False, the call comes from finalization, and managed components are
		' left alone. The components container may be Nothing when the designer added no
		' components.
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base call runs in both cases so the form's own controls and handle are released.
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' These fields are filled by InitializeComponent; WithEvents lets Handles clauses attach event
	''' handlers to them.
	''' </summary>
	Friend WithEvents objDataset1 As JalsaTix.MaterialsLibrary
	Friend WithEvents lblSupplier As System.Windows.Forms.Label
	Friend WithEvents lblSupplierDescription As System.Windows.Forms.Label
	Friend WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents lblStockNumber As System.Windows.Forms.Label
	Friend WithEvents lblBaseThickness As System.Windows.Forms.Label
	Friend WithEvents lblFinishedThickness As System.Windows.Forms.Label
	Friend WithEvents lblDielectricConstant As System.Windows.Forms.Label
	Friend WithEvents lblCuThickness As System.Windows.Forms.Label
	Friend WithEvents lblResinContent As System.Windows.Forms.Label
	Friend WithEvents lblTg As System.Windows.Forms.Label
	Friend WithEvents editSupplier As System.Windows.Forms.TextBox
	Friend WithEvents editSupplierDescription As System.Windows.Forms.TextBox
	Friend WithEvents editDescription As System.Windows.Forms.TextBox
	Friend WithEvents editStockNumber As System.Windows.Forms.TextBox
	Friend WithEvents editBaseThickness As PolarFormControl.ctlNumericTextBox
	Friend WithEvents editFinishedThickness As PolarFormControl.ctlNumericTextBox
	Friend WithEvents editDielectricConstant As System.Windows.Forms.TextBox
	Friend WithEvents editCuThickness As PolarFormControl.ctlNumericTextBox
	Friend WithEvents editResinContent As System.Windows.Forms.TextBox
	Friend WithEvents editTg As System.Windows.Forms.TextBox
	Friend WithEvents lblTd As System.Windows.Forms.Label
	Friend WithEvents lblCAFResistance As System.Windows.Forms.Label
	Friend WithEvents lblZAxisExpansion As System.Windows.Forms.Label
	Friend WithEvents lblType As System.Windows.Forms.Label
	Friend WithEvents editTd As System.Windows.Forms.TextBox
	Friend WithEvents editCAFResistance As System.Windows.Forms.TextBox
	Friend WithEvents editZAxisExpansion As System.Windows.Forms.TextBox
	Friend WithEvents editType As System.Windows.Forms.TextBox
	Friend WithEvents btnNavFirst As System.Windows.Forms.Button
	Friend WithEvents btnNavPrev As System.Windows.Forms.Button
	Friend WithEvents lblNavLocation As System.Windows.Forms.Label
	Friend WithEvents btnNavNext As System.Windows.Forms.Button
	Friend WithEvents btnLast As System.Windows.Forms.Button
	Friend WithEvents btnAdd As System.Windows.Forms.Button
	Friend WithEvents btnDelete As System.Windows.Forms.Button
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents editExcessResin As System.Windows.Forms.TextBox
	''' <summary>
	''' ErrorProvider can mark an individual input control with an error icon and message without
	''' blocking the rest of the form.
	''' </summary>
	Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
	Friend WithEvents lblCost As System.Windows.Forms.Label
	Friend WithEvents editCost As System.Windows.Forms.TextBox
	Friend WithEvents lblTolerance As System.Windows.Forms.Label
	Friend WithEvents editTolerance As System.Windows.Forms.TextBox
	Friend WithEvents lblLeadTime As System.Windows.Forms.Label
	Friend WithEvents editLeadTime As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents editNote5 As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents editNote4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
