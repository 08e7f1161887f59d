' Builds a form for editing material records. The constructor creates the designer controls, then
' reads the program-wide units once and applies that unit, its divider and its mask to both
' thickness boxes, so both show and accept values in the same units. Dispose releases the designer
' component container before handing off to the base form. Per-form state is a record index that
' starts at zero, a changed-data flag and a separate working dataset.
Option Strict Off
Option Explicit On
Partial Public Class frmDataCoverlays
	Inherits System.Windows.Forms.Form
	Implements IMaterials
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Dim dblDivider As Double
        Dim strMask As String
        ' Reading the global units into one local and deriving the divider and mask from it keeps
        ' all three values consistent. Reading the global again for each box could let them differ
        ' if the setting changed in between.
        Dim currentUnits As Miscellaneous.Units.eUnits = PolarFormControl.ctlNumericTextBox.GlobalUnits
        dblDivider = Miscellaneous.Units.UnitDivider(currentUnits)
        strMask = Miscellaneous.Units.UnitMask(currentUnits)

        ' Each numeric box needs both calls, enabling units and then setting the local units. A
        ' thickness box added later needs the same pair with the same three values, or it will
        ' show a different scale.
        With editBaseThickness
            .EnableUnits()
            .SetLocalUnits(currentUnits, dblDivider, strMask)
        End With

        With editFinishedThickness
            .EnableUnits()
            .SetLocalUnits(currentUnits, dblDivider, strMask)
        End With

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' When Disposing is False the call comes from finalization, where other managed objects
        ' may already be gone, so the container is released only on an explicit dispose.
        If Disposing Then
            ' The container is Nothing when the designer created no components, so the guard
            ' avoids a null reference.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on every path, whether or not the container existed.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents lblSupplierDescription As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblStockNumber As System.Windows.Forms.Label
    Friend WithEvents lblBaseThickness As System.Windows.Forms.Label
    Friend WithEvents lblFinishedThickness As System.Windows.Forms.Label
    Friend WithEvents lblDielectricConstant As System.Windows.Forms.Label
    Friend WithEvents editSupplier As System.Windows.Forms.TextBox
    Friend WithEvents editSupplierDescription As System.Windows.Forms.TextBox
    Friend WithEvents editDescription As System.Windows.Forms.TextBox
    Friend WithEvents editStockNumber As System.Windows.Forms.TextBox
    Friend WithEvents editBaseThickness As PolarFormControl.ctlNumericTextBox
    Friend WithEvents editFinishedThickness As PolarFormControl.ctlNumericTextBox
    Friend WithEvents editDielectricConstant As System.Windows.Forms.TextBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents editType As System.Windows.Forms.TextBox
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents objDataset1 As MaterialsLibrary
    Friend WithEvents btnDelete As System.Windows.Forms.Button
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
    Friend WithEvents editSize As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
#End Region

	Private mintCurrentRecord As Integer = 0
    Private blnChangedData As Boolean
    ''' <summary>
    ''' This field is typed Dataset1, not MaterialsLibrary like objDataset1, so the two are separate
    ''' objects.
    ''' </summary>
    Private tempDataSet As Dataset1


End Class
