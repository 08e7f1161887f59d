' Holds the designer-managed part of a Windows form for browsing and editing material records. It
' declares the labels, text boxes and navigation buttons, plus a constructor that builds them and
' then ties the ink thickness box to the application-wide unit setting. Dispose frees the
' designer's component container before the base form's own cleanup. The current record position,
' a change flag, a temporary dataset and shared resource handles are kept as private fields.
Imports System.Data.OleDb
Imports PolarFormControl.Miscellaneous
Imports JalsaTix.Data

<Serializable()> _
Partial Public Class frmDataIdents
    Inherits System.Windows.Forms.Form
    Implements JalsaTix.IMaterials

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run first, because the unit setup below works on editInkThickness,
    ''' which does not exist until the designer code creates it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Dim udUnitDivider As Double
        Dim usUnitSymbol As String
        Dim ueUnitGlobal As Miscellaneous.Units.eUnits

        ' The divider and the symbol are both looked up from this one global unit value, so the
        ' box's scaling and its displayed symbol match each other and the shared setting.
        ueUnitGlobal = PolarFormControl.ctlNumericTextBox.GlobalUnits
        udUnitDivider = Miscellaneous.Units.UnitDivider(ueUnitGlobal)
        usUnitSymbol = Miscellaneous.Units.UnitMask(ueUnitGlobal)
        editInkThickness.EnableUnits()
        editInkThickness.SetLocalUnits(ueUnitGlobal, udUnitDivider, usUnitSymbol)

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, not from finalization. The
        ' null check covers forms whose designer never created a container.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is cleaned up whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents objDataset1 As JalsaTix.MaterialsLibrary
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
    ''' <summary>
    ''' This is the only numeric unit-aware box here; the other fields are plain text boxes, which
    ''' is why the constructor configures units on this control alone.
    ''' </summary>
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

    Private mintCurrentRecord As Integer = 0

    Private blnChangedData As Boolean
    Private tempDataSet As Dataset1

    ''' <summary>
    ''' Shared by every instance of the form rather than held per window, and kept out of the
    ''' serialized state the Serializable attribute allows.
    ''' </summary>
    <NonSerialized()> Private Shared myResources As System.Reflection.Assembly
    <NonSerialized()> Private Shared rmMessageText As System.Resources.ResourceManager
#End Region
End Class
