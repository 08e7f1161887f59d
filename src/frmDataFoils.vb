' Declares the designer-built part of a serializable Windows Forms dialog that implements
' IMaterials. The dialog holds labels, text boxes, buttons, a check box, an error provider and a
' typed dataset. Its constructor builds the controls first, then sets up the one numeric text box
' with the global unit type and the divider and display mask that Miscellaneous.Units gives for
' that unit. Disposal releases the component container before the base form. Class-level fields
' hold a record index that starts at zero, a changed-data flag, a second dataset, and shared
' assembly and resource-manager references that are kept out of serialization.
Option Strict On
Option Explicit On

<Serializable()> _
Partial Public Class frmDataFoils
    Inherits System.Windows.Forms.Form
    Implements IMaterials
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run before editCuThickness is touched, because that call creates
    ''' the control; configuring units first would hit a Nothing reference.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Use the global default units for any units on the screen.
        Dim eUnitType As Miscellaneous.Units.eUnits
        Dim dblUnitDivider As Double
        Dim strUnitMask As String

        ' The unit type is read once and reused, so the divider and the mask handed to the text
        ' box both describe that same unit.
        eUnitType = PolarFormControl.ctlNumericTextBox.GlobalUnits
        dblUnitDivider = Miscellaneous.Units.UnitDivider(eUnitType)
        strUnitMask = Miscellaneous.Units.UnitMask(eUnitType)
        ' Units are switched on for the box first, and only then given their local unit, divider
        ' and mask.
        Me.editCuThickness.EnableUnits()
        Me.editCuThickness.SetLocalUnits(eUnitType, dblUnitDivider, strUnitMask)
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. When disposing is False
        ' they are left alone.
        If disposing Then
            ' The container can be Nothing if the designer added no components, so it is checked
            ' before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents lblSupplierDescription As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblStockNumber As System.Windows.Forms.Label
    Friend WithEvents lblCuThickness As System.Windows.Forms.Label
    Friend WithEvents editSupplier As System.Windows.Forms.TextBox
    Friend WithEvents editSupplierDescription As System.Windows.Forms.TextBox
    Friend WithEvents editDescription As System.Windows.Forms.TextBox
    Friend WithEvents editStockNumber As System.Windows.Forms.TextBox
    Friend WithEvents editCuThickness As PolarFormControl.ctlNumericTextBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents editType As System.Windows.Forms.TextBox
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents objDataset1 As JalsaTix.MaterialsLibrary
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents editCost As System.Windows.Forms.TextBox
    Friend WithEvents lblLeadTime As System.Windows.Forms.Label
    Friend WithEvents editLeadTime As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents editTolerance As System.Windows.Forms.TextBox
    Friend WithEvents chkASSelect As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents editNote5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents editNote4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents editNote3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents editNote2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents editNote1 As System.Windows.Forms.TextBox
    Friend WithEvents editSize As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label

#End Region

#Region " Class Level Declarations "
    ''' <summary>
    ''' A new form starts at the first record, index zero.
    ''' </summary>
    Private mintCurrentRecord As Integer = 0
    Private blnChangedData As Boolean
    Private tempDataSet As Dataset1
    ''' <summary>
    ''' These are Shared, so one copy serves every instance, and neither is written when an instance
    ''' is serialized.
    ''' </summary>
    <NonSerialized()> Private Shared myResources As System.Reflection.Assembly
    <NonSerialized()> Private Shared rmMessageText As System.Resources.ResourceManager
#End Region

End Class
