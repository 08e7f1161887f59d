' frmDataPrePreg is a serializable Windows form that implements IMaterials and shows one material
' record at a time. It has text boxes for the record's fields, a check box or two, and buttons to
' move between records, add, delete and confirm. The constructor reads the global unit setting
' once and applies it to the two thickness boxes. Those two boxes are the only fields that get
' unit handling here. Dispose releases the designer component container before handing off to the
' base form.
#Region " Imports "

Option Explicit On 

Imports System.Data.SqlClient
Imports Miscellaneous.Units

#End Region

<Serializable()> _
Partial Public Class frmDataPrePreg
    Inherits System.Windows.Forms.Form
    Implements IMaterials

#Region " Variable/Object Declarations "
    'misc objects
    Private mintCurrentRecord As Integer = 0
    Private blnChangedData As Boolean
    Private tempDataSet As Dataset1
    ''' <summary>
    ''' Being Shared, these two references are held once for every instance of the form rather than
    ''' per form.
    ''' </summary>
    <NonSerialized()> Private Shared myResources As System.Reflection.Assembly
    <NonSerialized()> Private Shared rmMessageText As System.Resources.ResourceManager
#End Region

#Region " Constructor/Deconstructor "
    ''' <summary>
    ''' Runs InitializeComponent first because the designer code is what assigns the control fields;
    ''' configuring the thickness boxes before that call would act on Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        Dim dblDivider As Double
        Dim strInputMask As String
        Dim eUnit As eUnits
        '
        'Add any initialization after the InitializeComponent() call
        '
        eUnit = PolarFormControl.ctlNumericTextBox.GlobalUnits
        ' The divider and mask both come from the same eUnit value, so each thickness box gets a
        ' matching pair for one unit system.
        dblDivider = UnitDivider(eUnit)
        ' Each thickness box is switched on with EnableUnits before SetLocalUnits gives it the
        ' unit, divider and mask. Both boxes get the same three values, so their readings share
        ' one unit system.
        strInputMask = UnitMask(eUnit)
        '
        'start unit system
        '
        editBaseThickness.EnableUnits()
        '
        'set units
        '
        editBaseThickness.SetLocalUnits(eUnit, dblDivider, strInputMask)
        '
        'start unit system
        '
        editFinishedThickness.EnableUnits()
        '
        'set units
        '
        editFinishedThickness.SetLocalUnits(eUnit, dblDivider, strInputMask)

    End Sub


    ''' <summary>
    ''' With disposing True, the designer's component container is released first. The base form's
    ''' Dispose is then called in both cases so the form and its controls are torn down as well.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The guard skips disposal when the designer created no container.
            If Not (components) Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' objDataset1 is declared with a different type from the tempDataSet field, so the two are
    ''' separate data holders.
    ''' </summary>
    Friend WithEvents objDataset1 As JalsaTix.MaterialsLibrary
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents lblSupplierDescription As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblStockNumber As System.Windows.Forms.Label
    Friend WithEvents lblBaseThickness As System.Windows.Forms.Label
    Friend WithEvents lblFinishedThickness As System.Windows.Forms.Label
    Friend WithEvents lblDielectricConstant As System.Windows.Forms.Label
    Friend WithEvents lblResinContent As System.Windows.Forms.Label
    Friend WithEvents lblTg As System.Windows.Forms.Label
    Friend WithEvents editSupplier As System.Windows.Forms.TextBox
    Friend WithEvents editSupplierDescription As System.Windows.Forms.TextBox
    Friend WithEvents editDescription As System.Windows.Forms.TextBox
    Friend WithEvents editStockNumber As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Only these two fields are ctlNumericTextBox, which is why the constructor gives unit
    ''' settings to them alone. The other numeric-looking fields are plain TextBox controls with no
    ''' unit setup.
    ''' </summary>
    Friend WithEvents editBaseThickness As PolarFormControl.ctlNumericTextBox
    Friend WithEvents editFinishedThickness As PolarFormControl.ctlNumericTextBox
    Friend WithEvents editDielectricConstant As System.Windows.Forms.TextBox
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
    ''' <summary>
    ''' Declaring the navigation and action buttons WithEvents lets Handles clauses attach to their
    ''' Click events.
    ''' </summary>
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents editExcessResin As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents editCost As System.Windows.Forms.TextBox
    Friend WithEvents chkNextFoils As System.Windows.Forms.CheckBox
    Friend WithEvents lblTolerance As System.Windows.Forms.Label
    Friend WithEvents editTolerance As System.Windows.Forms.TextBox
    Friend WithEvents lblLeadTime As System.Windows.Forms.Label
    Friend WithEvents editLeadTime As System.Windows.Forms.TextBox
    Friend WithEvents chkASSelect As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents editNote5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents editNote4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents editNote3 As System.Windows.Forms.TextBox

    Friend WithEvents editNote1 As System.Windows.Forms.TextBox
    Friend WithEvents editNote2 As System.Windows.Forms.TextBox
    Friend WithEvents editSize As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

End Class
