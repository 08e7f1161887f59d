' Declares the fields, constructor and disposal of a Windows Forms editor for one peelable
' material record, bound to the IMaterials contract. Its controls cover supplier, description,
' stock number, ink thickness, colour, type, cost, lead time, size and five notes, plus
' navigation, add, delete and OK buttons. The constructor builds the controls first and then sets
' the ink thickness box to the global units.
Imports System.Windows.Forms
Imports Interfaces
Imports DBConstraints
Imports System.ComponentModel
Imports Miscellaneous
Imports PolarFormControl

<Serializable()> _
Partial Public Class frmDataPeelables
    Inherits System.Windows.Forms.Form
    Implements IMaterials

    ''' <summary>
    ''' Starts at zero, which is the first position in a zero-based index.
    ''' </summary>
    Private mintCurrentRecord As Integer = 0
    Private blnChangedData As Boolean
    Private tempDataSet As Dataset1
    ''' <summary>
    ''' These are shared by every instance of the form and are excluded from serialization of the
    ''' Serializable class.
    ''' </summary>
    <NonSerialized()> Private Shared myResources As System.Reflection.Assembly
    <NonSerialized()> Private Shared rmMessageText As System.Resources.ResourceManager
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim dblDivider As Double
        Dim strMask As String
        Dim udUnit As Units.eUnits

        ' The divider and the mask both come from the same global unit, so the box's scaling
        ' always matches its display format.
        udUnit = ctlNumericTextBox.GlobalUnits
        dblDivider = Units.UnitDivider(udUnit)
        strMask = Units.UnitMask(udUnit)

        ' This must come after InitializeComponent, because editInkThickness is Nothing until the
        ' designer code creates it.
        Me.editInkThickness.EnableUnits()
        Me.editInkThickness.SetLocalUnits(udUnit, dblDivider, strMask)

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose; during finalization they
        ' may already be collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' This stays Nothing when the designer adds no components, which is why Dispose checks it
    ''' first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is typed MaterialsLibrary, separate from tempDataSet, which is of type Dataset1.
    ''' </summary>
    Friend WithEvents objDataset1 As MaterialsLibrary
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents lblSupplierDescription As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblStockNumber As System.Windows.Forms.Label
    Friend WithEvents lblInkThickness As System.Windows.Forms.Label
    Friend WithEvents lblColour As System.Windows.Forms.Label
    Friend WithEvents editSupplier As System.Windows.Forms.TextBox
    Friend WithEvents editSupplierDescription As System.Windows.Forms.TextBox
    Friend WithEvents editDescription As System.Windows.Forms.TextBox
    Friend WithEvents editStockNumber As System.Windows.Forms.TextBox
    Friend WithEvents editInkThickness As PolarFormControl.ctlNumericTextBox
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
    Friend WithEvents editSize As System.Windows.Forms.TextBox
#End Region

End Class
