' Presents solder mask material records for editing, with fields for supplier, stock number,
' thickness, dielectric constant, colour, cost, tolerance, lead time, size and five notes, plus
' buttons to move through, add and delete records and to confirm. The constructor builds the
' controls first and then sets the units of the mask thickness box, so that box shows values in
' whichever units are globally selected when the form is created. Dispose releases the component
' container before the base form.
<Serializable()> _
Partial Public Class frmDataSolderMasks
    Inherits System.Windows.Forms.Form
    Implements IMaterials

    ' ******************************************************************
    ' * Resource Manager
    ' ******************************************************************
    <NonSerialized()> Private Shared myResources As Reflection.Assembly
    ''' <summary>
    ''' Both resource fields are shared by every instance of the form and are marked so that
    ''' serialization skips them.
    ''' </summary>
    <NonSerialized()> Private Shared rmMessageText As Resources.ResourceManager

#Region " Windows Form Designer generated code "

    Friend WithEvents objDataset1 As JalsaTix.MaterialsLibrary
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents lblSupplierDescription As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblStockNumber As System.Windows.Forms.Label
    Friend WithEvents lblMaskThickness As System.Windows.Forms.Label
    Friend WithEvents lblDielectricConstant As System.Windows.Forms.Label
    Friend WithEvents lblColour As System.Windows.Forms.Label
    Friend WithEvents editSupplier As System.Windows.Forms.TextBox
    Friend WithEvents editSupplierDescription As System.Windows.Forms.TextBox
    Friend WithEvents editDescription As System.Windows.Forms.TextBox
    Friend WithEvents editStockNumber As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The only unit-aware input on the form; the constructor configures its units.
    ''' </summary>
    Friend WithEvents editMaskThickness As PolarFormControl.ctlNumericTextBox
    Friend WithEvents editDielectricConstant As System.Windows.Forms.TextBox
    Friend WithEvents editColour As System.Windows.Forms.TextBox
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
    Friend WithEvents editNote3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents editNote2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents editNote1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Position of the record being shown, starting at the first record (zero).
    ''' </summary>
    Private mintCurrentRecord As Integer = 0

    Friend WithEvents editSize As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Starts as False, the Boolean default, until something marks the data as changed.
    ''' </summary>
    Private blnChangedData As Boolean

    'Delcare a new temporary dataset to handle the ADD NEW condition
    Private tempDataSet As Dataset1

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The constructor reads the global unit once, so a later change to the global setting does
        ' not alter this form's thickness box unless its units are set again.
        Dim udtCurrentUnit As Miscellaneous.Units.eUnits

        Dim dblUnitDivider As Double
        Dim strUnit As String
        udtCurrentUnit = PolarFormControl.ctlNumericTextBox.GlobalUnits

        ' The divider and the display mask both come from the same unit, which keeps the scaling
        ' and the shown suffix consistent with each other.
        dblUnitDivider = Miscellaneous.Units.UnitDivider(udtCurrentUnit)
        strUnit = Miscellaneous.Units.UnitMask(udtCurrentUnit)

        'Set the units
        Me.editMaskThickness.EnableUnits()
        ' Units are switched on first and then given this form's local unit, divider and mask.
        Me.editMaskThickness.SetLocalUnits(udtCurrentUnit, dblUnitDivider, strUnit)
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit dispose, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases, after the components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region


End Class
