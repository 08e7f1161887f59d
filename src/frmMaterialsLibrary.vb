' Shows a materials library as eight tabbed DataGrids, one per material kind, and lets the user
' edit, load, save, clear, import, export, filter and rearrange columns. On Load, SetUpForm binds
' each grid to one of the library's Unit tables, loads the shared resource managers and applies
' column order and row colours. It then enables saving and editing from the shared password flags.
' Clicking a cell opens that kind's record dialog on the same library, then rebinds the grid.
' Edits set mblnLibraryChanged, which Load, Clear and Closing check through QuerySaveLibrary
' before discarding anything. Filtering moves one grid at a time onto the shared dvSelection view
' and remembers its previous source so it can be put back.
Option Strict On
Option Explicit On 

Imports PolarDerivedMaterials
Imports System.Reflection
Imports System.Resources
Imports System.ComponentModel
''' <summary>
''' MaterialsLibrary must be assigned, directly or through Library, before the form loads, because
''' SetUpForm reads its tables straight away.
''' </summary>
Public Class frmMaterialsLibrary

    Private Delegate Function AddDataGridStyles() As DataGridTableStyle
    ''' <summary>
    ''' The record dialogs replace this reference with the data set they hand back, so other code
    ''' should re-read it after a cell click and not keep an older copy.
    ''' </summary>
    Public MaterialsLibrary As MaterialsLibrary
    ''' <summary>
    ''' Shared by every instance of the form. SetUpForm uses it as the caption only when it is not
    ''' empty. Load, Save and Import set it from the library or import form, and Clear resets it to
    ''' an empty string.
    ''' </summary>
    Public Shared LibraryFileName As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' SetUpForm combines these flags into two permissions. With PasswordRequiredSave = True and
    ''' PasswordSupplied = False, Save is disabled; with either PasswordRequiredSave = False or
    ''' PasswordSupplied = True, it is enabled. PasswordRequiredModify is read the same way.
    ''' </summary>
    Public Shared PasswordRequiredModify As Boolean
    Public Shared PasswordRequiredSave As Boolean
    Public Shared PasswordSupplied As Boolean

    Private blnCoresSet As Boolean
    Private blnFoilsSet As Boolean
    Private blnPrepregsSet As Boolean
    Private blnRCCSet As Boolean
    Private blnIdentsSet As Boolean
    Private blnSoldermaskSet As Boolean
    Private blnPeelablesSet As Boolean
    Private blnCoverlaysSet As Boolean

    Private arlColumnOrder As ArrayList
    ''' <summary>
    ''' Each grid is created with the form and placed on its tab page by SetUpGrids. WithEvents lets
    ''' the MouseUp and MouseEnter handlers below attach through their Handles clauses.
    ''' </summary>
    Private WithEvents dgFoils As New DataGrid
    Private WithEvents dgCores As New DataGrid
    Private WithEvents dgIdents As New DataGrid
    Private WithEvents dgPrePreg As New DataGrid
    Private WithEvents dgSolderMasks As New DataGrid
    Private WithEvents dgRCC As New DataGrid
    Private WithEvents dgPeelables As New DataGrid
    Private WithEvents dgCoverlays As New DataGrid
    ''' <summary>
    ''' Holds the last filter result. It seeds the filter dialog so the user starts from the
    ''' previous expression, and it is cleared on tab change and by Clear Filter.
    ''' </summary>
    Private mstructFilter As New FilterResults
    ''' <summary>
    ''' These two fields hold the grid currently bound to dvSelection and the source it had before,
    ''' so Clear Filter, a failed filter or the next SetFilter can put that grid back.
    ''' </summary>
    Private mobjOldDataGrid As DataGrid
    Private mobjOldDataSource As Object
    ''' <summary>
    ''' Set by edits made through the filtered view and by record dialogs that report a change. It
    ''' is cleared after a load, after a save that returns True, and by QuerySaveLibrary on Yes or
    ''' No.
    ''' </summary>
    Private mblnLibraryChanged As Boolean
    ''' <summary>
    ''' Shared and filled by SetResourceManagers. Every GetString call on the two managers needs
    ''' that method to have run first.
    ''' </summary>
    Private Shared myResources As Assembly
    Private Shared rmfrmText As ResourceManager
    Private Shared rmMessageText As ResourceManager

    ''' <summary>
    ''' Puts each grid on its tab page, fills the page, and binds the grid to the matching Unit
    ''' table with an editable, captionless layout. SetUpForm runs this again after each load and
    ''' import, so every grid is rebound to the library object current at that time.
    ''' </summary>
    Private Sub SetUpGrids()

        ' One Font object is shared by all eight grids. Its size is given in pixels, not points.
        Dim font As New Font("Arial", 9.56F, FontStyle.Regular, GraphicsUnit.Pixel)
        'Foils tab
        tbpFoils.Controls.Add(dgFoils)
        dgFoils.Dock = DockStyle.Fill
        dgFoils.DataSource = MaterialsLibrary.UnitFoils
        dgFoils.CaptionVisible = False
        dgFoils.ReadOnly = False
        dgFoils.Font = font
        'RCC tab
        tbpRCC.Controls.Add(dgRCC)
        dgRCC.Dock = DockStyle.Fill
        dgRCC.DataSource = MaterialsLibrary.UnitRCCs
        dgRCC.CaptionVisible = False
        dgRCC.ReadOnly = False
        dgRCC.Font = font
        'Prepreg Tab
        tbpPrepregs.Controls.Add(dgPrePreg)
        dgPrePreg.Dock = DockStyle.Fill
        dgPrePreg.DataSource = MaterialsLibrary.UnitPrepregs
        dgPrePreg.CaptionVisible = False
        dgPrePreg.ReadOnly = False
        dgPrePreg.Font = font
        'Core tab
        tbpCores.Controls.Add(dgCores)
        dgCores.Dock = DockStyle.Fill
        dgCores.DataSource = MaterialsLibrary.UnitCores
        dgCores.CaptionVisible = False
        dgCores.ReadOnly = False
        dgCores.Font = font
        'Soldermasks tab
        tbpSoldermasks.Controls.Add(dgSolderMasks)
        dgSolderMasks.Dock = DockStyle.Fill
        dgSolderMasks.DataSource = MaterialsLibrary.UnitSolderMasks
        dgSolderMasks.CaptionVisible = False
        dgSolderMasks.ReadOnly = False
        dgSolderMasks.Font = font
        'Peelables tab
        tbpPeelables.Controls.Add(dgPeelables)
        dgPeelables.Dock = DockStyle.Fill
        dgPeelables.DataSource = MaterialsLibrary.UnitPeelables
        dgPeelables.CaptionVisible = False
        dgPeelables.ReadOnly = False
        dgPeelables.Font = font
        'Idents tab
        tbpIdents.Controls.Add(dgIdents)
        dgIdents.Dock = DockStyle.Fill
        dgIdents.DataSource = MaterialsLibrary.UnitIdents
        dgIdents.CaptionVisible = False
        dgIdents.ReadOnly = False
        dgIdents.Font = font
        'Coverlays tab
        tbpCoverlays.Controls.Add(dgCoverlays)
        dgCoverlays.Dock = DockStyle.Fill
        dgCoverlays.DataSource = MaterialsLibrary.UnitCoverlays
        dgCoverlays.CaptionVisible = False
        dgCoverlays.ReadOnly = False
        dgCoverlays.Font = font

    End Sub


    ''' <summary>
    ''' Shows the column selector modally, with the full field list as the original and the kind's
    ''' column order array as the list to change. OrganiseColumns reapplies that same array object
    ''' on OK, so any new order has to be written into the ArrayList passed here.
    ''' </summary>
    Private Function NewColumnArrangement(ByVal strCaption As String, ByVal OldArrayList As ArrayList, ByVal NewArrayList As ArrayList) As DialogResult
        Dim myColumnSelector As New frmColumnSelection
        myColumnSelector.NewArrayList = NewArrayList
        myColumnSelector.OriginalArrayList = OldArrayList
        myColumnSelector.Text = strCaption
        ' The result is the dialog's own DialogResult. OrganiseColumns only acts on OK.
        NewColumnArrangement = myColumnSelector.ShowDialog

    End Function

    ''' <summary>
    ''' Loads the ResourceFiles assembly by name and opens the form-text and message-box resource
    ''' sets from it. SetUpForm calls this on every setup, so the managers are rebuilt each time.
    ''' </summary>
    Public Shared Sub SetResourceManagers()
        myResources = Assembly.Load("ResourceFiles")
        rmfrmText = New ResourceManager("ResourceFiles.FormText", myResources)
        rmMessageText = New ResourceManager("ResourceFiles.MessageBoxEntries", myResources)
    End Sub

    ''' <summary>
    ''' Passes the tab's table name, its internal field names, the file kind and the current filter
    ''' into the filter dialog. The dialog's Results come back whichever way it was closed, and
    ''' SetFilter applies whatever they then hold.
    ''' </summary>
    Private Function BuildFilterString(ByVal strTableName As String, ByVal Fields As ArrayList, ByVal File As Constants.Files) As FilterResults
        Dim myFilter As New frmFilterString
        myFilter.FilterType = strTableName
        myFilter.Array = Fields
        myFilter.fileNumber = File
        myFilter.Results = Me.mstructFilter
        myFilter.ShowDialog()
        Return (myFilter.Results)
    End Function

    ''' <summary>
    ''' Write-only entry point for the caller. The value has to be a MaterialsLibrary instance,
    ''' because the form uses that type's members throughout.
    ''' </summary>
    Public WriteOnly Property Library() As Dataset1
        Set(ByVal Value As Dataset1)
            Me.MaterialsLibrary = CType(Value, MaterialsLibrary)
        End Set
    End Property

    ''' <summary>
    ''' Order matters here. Grids are bound first, resources are loaded, and then column styles are
    ''' built from the library's tables and recoloured. Because of this the library must be set, and
    ''' SetTableStyles depends on the style names made by SetColumnOrder.
    ''' </summary>
    Private Sub SetUpForm()

        Dim blnLibraryCanBeSaved, blnLibraryCanBeModified As Boolean

        SetUpGrids()
        SetResourceManagers()
        SetUpLibraryColumnOrder()

        ' An empty file name leaves the current caption unchanged, for example the one set by Load
        ' or Import.
        If LibraryFileName <> "" Then
            Me.Text = LibraryFileName
        End If

        ' Equivalent to Not PasswordRequiredSave Or PasswordSupplied. With Required = True and
        ' Supplied = True this gives True; with Required = True and Supplied = False it gives
        ' False; with Required = False it gives True whatever Supplied holds.
        blnLibraryCanBeSaved = (PasswordRequiredSave And PasswordSupplied) Or (Not PasswordRequiredSave)
        blnLibraryCanBeModified = (PasswordRequiredModify And PasswordSupplied) Or (Not PasswordRequiredModify)

        ' Only the toolbar Save button is locked. QuerySaveLibrary checks this same Enabled state
        ' before saving on Yes.
        tlbbtnSaveLibrary.Enabled = blnLibraryCanBeSaved

        ' A disabled grid takes no edits and no clicks, so the record dialogs cannot be opened
        ' from it either.
        dgCores.Enabled = blnLibraryCanBeModified
        dgCoverlays.Enabled = blnLibraryCanBeModified
        dgFoils.Enabled = blnLibraryCanBeModified
        dgIdents.Enabled = blnLibraryCanBeModified
        dgPeelables.Enabled = blnLibraryCanBeModified
        dgPrePreg.Enabled = blnLibraryCanBeModified
        dgRCC.Enabled = blnLibraryCanBeModified
        dgSolderMasks.Enabled = blnLibraryCanBeModified


    End Sub

    ''' <summary>
    ''' All form setup runs on Load, after the caller has had the chance to set MaterialsLibrary and
    ''' the shared password and file-name fields.
    ''' </summary>
    Private Sub frmMaterialsLibrary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetUpForm()
    End Sub

    ''' <summary>
    ''' Names the grid, removes any earlier table styles and adds one style built by the library
    ''' from the table's columns and the given order. The name passed here is the key SetTableStyles
    ''' later uses to find that style.
    ''' </summary>
    Private Sub SetColumnOrder(ByVal strGridName As String, ByRef aGrid As DataGrid, ByVal dtaColumns As DataColumnCollection, ByVal arlColumnOrder As ArrayList, ByVal blnAllowSort As Boolean)
        'Used for setting up the tabes via the data grid table style list
        Dim aGridStyles As New ArrayList
        aGrid.Name = strGridName
        ' Clearing first keeps a single style per grid when the order is applied again after
        ' Arrange Columns or Load Column Order.
        aGrid.TableStyles.Clear()
        aGrid.TableStyles.Add(MaterialsLibrary.MakeMaterialColumnStyles(strGridName, dtaColumns, arlColumnOrder, False))
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MaterialsLibrary.Clear()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MaterialsLibrary.LoadLibrary_WithDialog()
    End Sub

    Private Sub btnSaveCO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Rebuilds every grid's style from its kind's column order array. Tables is indexed by the
    ''' Constants.Files value as an integer, so each enum value must match its table's position in
    ''' the data set. Finishes by recolouring.
    ''' </summary>
    Private Sub SetUpLibraryColumnOrder()
        SetColumnOrder("Foils", dgFoils, MaterialsLibrary.Tables(Constants.Files.Foils).Columns, CSTFoil.sColumnOrderArray, False)
        SetColumnOrder("Cores", dgCores, MaterialsLibrary.Tables(Constants.Files.Cores).Columns, CSTCore.sColumnOrderArray, False)
        SetColumnOrder("Idents", dgIdents, MaterialsLibrary.Tables(Constants.Files.IdentInks).Columns, CSTIdent.sColumnOrderArray, False)
        SetColumnOrder("PrePreg", dgPrePreg, MaterialsLibrary.Tables(Constants.Files.PrePregs).Columns, CSTPrepreg.sColumnOrderArray, False)
        SetColumnOrder("SolderMasks", dgSolderMasks, MaterialsLibrary.Tables(Constants.Files.SolderMasks).Columns, CSTSolderMask.sColumnOrderArray, False)
        SetColumnOrder("Peelables", dgPeelables, MaterialsLibrary.Tables(Constants.Files.PeelableMasks).Columns, CSTPeelable.sColumnOrderArray, False)
        SetColumnOrder("RCC", dgRCC, MaterialsLibrary.Tables(Constants.Files.RCCs).Columns, CSTRCC.sColumnOrderArray, False)
        SetColumnOrder("Coverlays", dgCoverlays, MaterialsLibrary.Tables(Constants.Files.Coverlays).Columns, CSTCoverlay.sColumnOrderArray, False)
        SetTableStyles()
    End Sub

    ''' <summary>
    ''' Looks each style up by the name given to SetColumnOrder. This has to run after every
    ''' SetColumnOrder, because clearing TableStyles drops the alternating colour along with the old
    ''' style.
    ''' </summary>
    Private Sub SetTableStyles()
        dgCores.TableStyles("Cores").AlternatingBackColor = Color.BlanchedAlmond
        dgCoverlays.TableStyles("Coverlays").AlternatingBackColor = Color.BlanchedAlmond
        dgFoils.TableStyles("Foils").AlternatingBackColor = Color.BlanchedAlmond
        dgIdents.TableStyles("Idents").AlternatingBackColor = Color.BlanchedAlmond
        dgPeelables.TableStyles("Peelables").AlternatingBackColor = Color.BlanchedAlmond
        dgPrePreg.TableStyles("PrePreg").AlternatingBackColor = Color.BlanchedAlmond
        dgSolderMasks.TableStyles("SolderMasks").AlternatingBackColor = Color.BlanchedAlmond
        dgRCC.TableStyles("RCC").AlternatingBackColor = Color.BlanchedAlmond
    End Sub

    ''' <summary>
    ''' Restores any previously filtered grid, then for the selected tab gets the field list, runs
    ''' the filter dialog, points dvSelection at that kind's table and moves the grid onto the view,
    ''' remembering its old source. Only then is the row filter applied.
    ''' </summary>
    Private Sub SetFilter()
        Dim arlUnitFields As New ArrayList
        Dim arlIDFields As New ArrayList
        Dim arlFields As New ArrayList
        Dim myEx As Exception
        Dim Form As String
        ' The tab page's Name chooses the case, so these strings must match the designer names
        ' exactly.
        Form = TabControl1.SelectedTab.Name
        ' dvSelection is a single view shared by every tab, so only one table can be filtered at
        ' a time: a grid still showing it goes back to its saved source first.
        If mobjOldDataGrid IsNot Nothing AndAlso mobjOldDataGrid.DataSource Is dvSelection Then mobjOldDataGrid.DataSource = mobjOldDataSource
        Select Case Form
            Case "tbpFoils"
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Foils)
                mstructFilter = BuildFilterString("Foils", arlFields, Constants.Files.Foils)
                ' The view wraps the library's base table for this kind, not the Unit table the
                ' grid was bound to. Edits through it therefore land in the base table and raise
                ' dvSelection_ListChanged.
                dvSelection.Table = MaterialsLibrary.Foils
                mobjOldDataGrid = dgFoils
                ' The source is saved before it is replaced. Saving it after the next line would
                ' store dvSelection itself, and the grid could then never be restored.
                mobjOldDataSource = dgFoils.DataSource
                dgFoils.DataSource = dvSelection
            Case "tbpRCC"
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.RCCs)
                mstructFilter = BuildFilterString("RCCs", arlFields, Constants.Files.RCCs)
                dvSelection.Table = MaterialsLibrary.RCC
                mobjOldDataGrid = dgRCC
                mobjOldDataSource = dgRCC.DataSource
                dgRCC.DataSource = dvSelection
            Case "tbpPrepregs"
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.PrePregs)
                mstructFilter = BuildFilterString("PrePregs", arlFields, Constants.Files.PrePregs)
                dvSelection.Table = MaterialsLibrary.PrePreg
                mobjOldDataGrid = dgPrePreg
                mobjOldDataSource = dgPrePreg.DataSource
                dgPrePreg.DataSource = dvSelection
            Case "tbpCores"
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Cores)
                mstructFilter = BuildFilterString("Cores", arlFields, Constants.Files.Cores)
                dvSelection.Table = MaterialsLibrary.Cores
                mobjOldDataGrid = dgCores
                mobjOldDataSource = dgCores.DataSource
                dgCores.DataSource = dvSelection
            Case "tbpPeelables"
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.PeelableMasks)
                mstructFilter = BuildFilterString("Peelables", arlFields, Constants.Files.PeelableMasks)
                dvSelection.Table = MaterialsLibrary.Peelables
                mobjOldDataGrid = dgPeelables
                mobjOldDataSource = dgPeelables.DataSource
                dgPeelables.DataSource = dvSelection
            Case "tbpSoldermasks"
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.SolderMasks)
                mstructFilter = BuildFilterString("SolderMasks", arlFields, Constants.Files.SolderMasks)
                dvSelection.Table = MaterialsLibrary.SolderMasks
                mobjOldDataGrid = dgSolderMasks
                mobjOldDataSource = dgSolderMasks.DataSource
                dgSolderMasks.DataSource = dvSelection
            Case "tbpIdents"
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.IdentInks)
                mstructFilter = BuildFilterString("Idents", arlFields, Constants.Files.IdentInks)
                dvSelection.Table = MaterialsLibrary.Idents
                mobjOldDataGrid = dgIdents
                mobjOldDataSource = dgIdents.DataSource
                dgIdents.DataSource = dvSelection
            Case "tbpCoverlays"
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Coverlays)
                mstructFilter = BuildFilterString("Coverlays", arlFields, Constants.Files.Coverlays)
                dvSelection.Table = MaterialsLibrary.Coverlays
                mobjOldDataGrid = dgCoverlays
                mobjOldDataSource = dgCoverlays.DataSource
                dgCoverlays.DataSource = dvSelection
        End Select
        Try
            ' The filter is taken in internal column names, matching the field list built by
            ' MakeColumnInternalNameArray. A DataView throws when given an expression it cannot
            ' parse, which is caught below.
            dvSelection.RowFilter = mstructFilter.strResults(Constants.TABLES.Internal)
            tlbbtnClearFilter.Enabled = True
        Catch myEx
            ' The carriage return and line feed put the exception text on a line of its own, under
            ' the localised message.
            MsgBox(rmMessageText.GetString("InvalidFilterString") & Chr(13) & Chr(10) & myEx.Message)
            ' The grid returns to its unfiltered source. mstructFilter still holds the rejected
            ' string, so the next filter dialog opens with it for correction.
            mobjOldDataGrid.DataSource = mobjOldDataSource
            tlbbtnClearFilter.Enabled = False
        End Try

    End Sub

    ''' <summary>
    ''' Only the stored filter is reset here. A grid left on dvSelection keeps showing the filtered
    ''' rows until Clear Filter or the next SetFilter restores it.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        mstructFilter.Clear()
    End Sub

    ''' <summary>
    ''' Returns True when the caller may go ahead: either the user chose to save and the save dialog
    ''' was shown (unless saving is locked, as the Save button is), or the user chose to discard.
    ''' Returns False on Cancel, or when the chosen file could not be written. In both True cases
    ''' the changed flag is reset.
    ''' </summary>
    Private Function QuerySaveLibrary() As Boolean
        Dim result As DialogResult
        ' MsgBoxResult and DialogResult give Yes, No and Cancel the same numbers, so the cast
        ' keeps the user's choice.
        result = CType(MsgBox(rmMessageText.GetString("LibraryContentsChanged"), MsgBoxStyle.YesNoCancel), DialogResult)
        Select Case result
            Case DialogResult.Yes
                If tlbbtnSaveLibrary.Enabled AndAlso Not MaterialsLibrary.SaveLibrary_WithDialog() Then Return (False)
                mblnLibraryChanged = False
                Return (True)
            Case DialogResult.No
                mblnLibraryChanged = False
                Return (True)
            Case Else
                Return (False)
        End Select
    End Function

    ''' <summary>
    ''' After MaterialsLibrary.Clear, each grid is pointed at its kind's base table. A grid that was
    ''' on dvSelection is moved off the view by this as well.
    ''' </summary>
    Private Sub ClearGrids()
        dgCores.DataSource = Me.MaterialsLibrary.Cores
        dgCoverlays.DataSource = MaterialsLibrary.Coverlays
        dgFoils.DataSource = MaterialsLibrary.Foils
        dgIdents.DataSource = MaterialsLibrary.Idents
        dgPeelables.DataSource = MaterialsLibrary.Peelables
        dgPrePreg.DataSource = MaterialsLibrary.PrePreg
        dgRCC.DataSource = MaterialsLibrary.RCC
        dgSolderMasks.DataSource = MaterialsLibrary.SolderMasks
    End Sub

    ''' <summary>
    ''' The filtered grid shows the library's own table, so a row changed or deleted in it marks the
    ''' library changed. Loading a file changes rows of that table too; the Load button clears the
    ''' flag again.
    ''' </summary>
    Private Sub dvSelection_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs) Handles dvSelection.ListChanged
        ' Only edits and deletions set the flag. Additions, resets and moves reported by the view
        ' leave it unchanged.
        Select Case e.ListChangedType
            Case ListChangedType.ItemChanged, ListChangedType.ItemDeleted
                mblnLibraryChanged = True
        End Select
    End Sub
    ''' <summary>
    ''' Identifies the clicked button by reference against each toolbar button field. Only one
    ''' branch runs per click.
    ''' </summary>
    Private Sub tlbLibrary_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbLibrary.ButtonClick

        If e.Button Is tlbbtnExit Then
            ' Close raises Closing, so a changed library is offered for saving there.
            Me.Close()
        ElseIf e.Button Is tlbbtnLoadLibrary Then
            ' With unsaved changes, a load goes ahead only if QuerySaveLibrary returns True.
            ' Cancel, or a failed save, keeps the current library.
            If mblnLibraryChanged Then
                'Do you want to save, yes, no, cancel
                If QuerySaveLibrary() Then
                    MaterialsLibrary.LoadLibrary_WithDialog()
                    mblnLibraryChanged = False
                    ' Rebinds the grids and reapplies columns and permissions, because loading may
                    ' have replaced the tables' contents.
                    SetUpForm()
                End If
            Else
                MaterialsLibrary.LoadLibrary_WithDialog()
                mblnLibraryChanged = False
                SetUpForm()
            End If
            ' Runs even when the load was cancelled. The caption then simply shows the current
            ' library file name again.
            LibraryFileName = MaterialsLibrary.MaterialsLibraryFilename
            Me.Text = LibraryFileName
        ElseIf e.Button Is tlbbtnSaveLibrary Then
            ' The flag is cleared only when the save reports success, so a cancelled or failed
            ' save still prompts later.
            If MaterialsLibrary.SaveLibrary_WithDialog() Then mblnLibraryChanged = False
            LibraryFileName = MaterialsLibrary.MaterialsLibraryFilename
            Me.Text = LibraryFileName
        ElseIf e.Button Is tlbbtnClearLibrary Then
            ' Same guard as Load. Clearing goes ahead only after Yes or No and never after Cancel.
            If mblnLibraryChanged Then
                'Do you want to save, yes, no, cancel
                If QuerySaveLibrary() Then
                    MaterialsLibrary.Clear()
                    LibraryFileName = ""
                    ClearGrids()
                End If
            Else
                MaterialsLibrary.Clear()
                LibraryFileName = ""
                ClearGrids()
            End If

        ElseIf e.Button Is tlbbtnArrangeColumns Then
            OrganiseColumns()
        ElseIf e.Button Is tlbbtnLoadColumnOrder Then
            ' Rebuilds all eight grids' styles from the column order arrays after the load,
            ' whichever tab is showing.
            ColumnOrder.LoadColumnOrder(False)
            SetUpLibraryColumnOrder()
        ElseIf e.Button Is tlbbtnSaveColumnOrder Then
            ColumnOrder.SaveColumnOrder()
        ElseIf e.Button Is tlbbtnSetFilter Then
            SetFilter()
        ElseIf e.Button Is tlbbtnClearFilter Then
            ' SetFilter enables this button only after a filter has been applied, which is also
            ' when mobjOldDataGrid has been set.
            mobjOldDataGrid.DataSource = mobjOldDataSource
            mstructFilter.Clear()
            tlbbtnClearFilter.Enabled = False
        ElseIf e.Button Is tlbbtnImport Then
            ' The import form works on this same library object. SetUpForm then rebinds the grids
            ' so they show the imported rows.
            ML_ImportMaterialsLibrary()
            SetUpForm()
        ElseIf e.Button Is tlbbtnExport Then
            ' Exports only the table of the tab that is currently selected.
            ML_ExportMaterialsLibrary()
        End If

    End Sub

    ''' <summary>
    ''' For the selected tab, gives the selector the kind's internal field names as the original
    ''' list and its column order array as the list to change. On OK the grid's style is rebuilt
    ''' from that array and recoloured. Cancel leaves the grid as it was.
    ''' </summary>
    Private Sub OrganiseColumns()
        Dim dtaColumns As DataColumnCollection
        Dim arlFields As New ArrayList
        Dim arlIDFields As New ArrayList
        Dim grid As DataGrid
        Dim Form As String
        Form = TabControl1.SelectedTab.Name
        Select Case Form
            Case "tbpFoils"
                dtaColumns = MaterialsLibrary.Foils.Columns
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Foils)
                arlIDFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Foils)
                ' Resource keys are looked up exactly as written, spaces included, so "Select Foil
                ' Fields" and "SelectRCCFields" are separate entries that must both exist.
                If NewColumnArrangement(rmfrmText.GetString("Select Foil Fields"), arlIDFields, CSTFoil.sColumnOrderArray) = DialogResult.OK Then
                    SetColumnOrder("Foils", dgFoils, dtaColumns, CSTFoil.sColumnOrderArray, False)
                    SetTableStyles()
                End If
            Case "tbpRCC"
                dtaColumns = MaterialsLibrary.RCC.Columns
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.RCCs)
                arlIDFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.RCCs)
                If NewColumnArrangement(rmfrmText.GetString("SelectRCCFields"), arlIDFields, CSTRCC.sColumnOrderArray) = DialogResult.OK Then
                    SetColumnOrder("RCC", dgRCC, dtaColumns, CSTRCC.sColumnOrderArray, False)
                    SetTableStyles()
                End If
            Case "tbpPrepregs"
                dtaColumns = MaterialsLibrary.PrePreg.Columns
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.PrePregs)
                arlIDFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.PrePregs)
                If NewColumnArrangement(rmfrmText.GetString("Select Prepreg Fields"), arlIDFields, CSTPrepreg.sColumnOrderArray) = DialogResult.OK Then
                    SetColumnOrder("PrePreg", dgPrePreg, dtaColumns, CSTPrepreg.sColumnOrderArray, False)
                    SetTableStyles()
                End If
            Case "tbpCores"
                dtaColumns = MaterialsLibrary.Cores.Columns
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Cores)
                arlIDFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Cores)
                If NewColumnArrangement(rmfrmText.GetString("Select Core Fields"), arlIDFields, CSTCore.sColumnOrderArray) = DialogResult.OK Then
                    SetColumnOrder("Cores", dgCores, dtaColumns, CSTCore.sColumnOrderArray, False)
                    SetTableStyles()
                End If
            Case "tbpPeelables"
                dtaColumns = MaterialsLibrary.Peelables.Columns
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.PeelableMasks)
                arlIDFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.PeelableMasks)
                If NewColumnArrangement(rmfrmText.GetString("Select Peelable Fields"), arlIDFields, CSTPeelable.sColumnOrderArray) = DialogResult.OK Then
                    SetColumnOrder("Peelables", dgPeelables, dtaColumns, CSTPeelable.sColumnOrderArray, False)
                    SetTableStyles()
                End If
            Case "tbpSoldermasks"
                dtaColumns = MaterialsLibrary.SolderMasks.Columns
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.SolderMasks)
                arlIDFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.SolderMasks)
                If NewColumnArrangement(rmfrmText.GetString("Select Soldermask Fields"), arlIDFields, CSTSolderMask.sColumnOrderArray) = DialogResult.OK Then
                    SetColumnOrder("SolderMasks", dgSolderMasks, dtaColumns, CSTSolderMask.sColumnOrderArray, False)
                    SetTableStyles()
                End If
            Case "tbpIdents"
                dtaColumns = MaterialsLibrary.Idents.Columns
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.IdentInks)
                arlIDFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.IdentInks)
                If NewColumnArrangement(rmfrmText.GetString("Select Ident Fields"), arlIDFields, CSTIdent.sColumnOrderArray) = DialogResult.OK Then
                    SetColumnOrder("Idents", dgIdents, dtaColumns, CSTIdent.sColumnOrderArray, False)
                    SetTableStyles()
                End If
            Case "tbpCoverlays"
                dtaColumns = MaterialsLibrary.Coverlays.Columns
                arlFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Coverlays)
                arlIDFields = MaterialsLibrary.MakeColumnInternalNameArray(Constants.Files.Coverlays)
                If NewColumnArrangement(rmfrmText.GetString("Select Coverlay Fields"), arlIDFields, CSTCoverlay.sColumnOrderArray) = DialogResult.OK Then
                    SetColumnOrder("Coverlays", dgCoverlays, dtaColumns, CSTCoverlay.sColumnOrderArray, False)
                    SetTableStyles()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows the import dialog modally on the shared library, then takes its file name as the
    ''' form's caption and shared LibraryFileName.
    ''' </summary>
    Private Sub ML_ImportMaterialsLibrary()
        Dim frmImport As New frmImport
        frmImport.MaterialsLibrary = MaterialsLibrary
        frmImport.ShowDialog()
        LibraryFileName = frmImport.LibraryFileName
        Me.Text = LibraryFileName
        ' Processes pending window messages, such as the caption repaint, before the caller runs
        ' SetUpForm.
        Application.DoEvents()
    End Sub

    Private Sub frmMaterialsLibrary_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If mblnLibraryChanged Then
            ' Cancel, or a save that fails, keeps the form open. Yes or No lets it close.
            e.Cancel = Not (QuerySaveLibrary())
        End If
    End Sub

    ''' <summary>
    ''' A right click on a cell moves the current cell there and highlights the row. Any other
    ''' button on a cell opens the foil record dialog at that row, then refreshes the grid from the
    ''' library the dialog returns.
    ''' </summary>
    Private Sub dgFoils_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgFoils.MouseUp

        Dim myForm As New frmDataFoils

        'get the grid
        Dim dgGridFoil As DataGrid = CType(sender, DataGrid)

        'convert x and y coords to something hittestinfo can use
        Dim hti As DataGrid.HitTestInfo = dgGridFoil.HitTest(e.X, e.Y)

        'checked if a button was pressed
        If e.Button = MouseButtons.Right Then

            'was the right mouse button pressed
            'if the user right clicks on a cell,select the row
            If hti.Type = DataGrid.HitTestType.Cell Then
                ' Setting CurrentCell moves the grid's binding position to the row. Select only
                ' adds the highlight.
                dgGridFoil.CurrentCell = New DataGridCell(hti.Row, hti.Column)
                dgGridFoil.Select(hti.Row)
            End If
        Else
            If hti.Type = DataGrid.HitTestType.Cell Then
                Dim myBindingManagerBase As BindingManagerBase = Me.dgFoils.BindingContext(MaterialsLibrary.Foils)
                ' By the time MouseUp fires, the grid has already moved its current cell to the
                ' clicked row. Its place in the table is the record the dialog opens.
                Dim intRecord As Integer = TableRowIndex(dgFoils)
                ' The dialog gets the whole library plus a record number, so that number has to be
                ' the row's place in the table and not its place on screen.
                myForm.CurrentRecord = intRecord
                myForm.DataSet = MaterialsLibrary
                myForm.ShowDialog()
                ' The dialog's change flag is ORed in, so an earlier unsaved change is not cleared
                ' by a dialog that changed nothing.
                mblnLibraryChanged = mblnLibraryChanged Or myForm.DataBaseChanged
                ' Adopts whatever data set the dialog holds afterwards, which may be a different
                ' object from the one passed in.
                MaterialsLibrary = CType(myForm.DataSet, MaterialsLibrary)
                ' Rows deleted in the dialog are removed for good, so the Unit tables below don't
                ' read them.
                MaterialsLibrary.AcceptChanges()
                ' Setting Nothing first detaches the grid, so the next line binds it again to the
                ' Unit table built from the accepted rows.
                dgFoils.DataSource = Nothing
                dgFoils.DataSource = MaterialsLibrary.UnitFoils
            End If
        End If
    End Sub

    ''' <summary>
    ''' The place in its table of the grid's current row; a sorted or filtered view shows it
    ''' elsewhere.
    ''' </summary>
    Private Function TableRowIndex(ByVal dgGrid As DataGrid) As Integer
        ' The current item of the grid's own binding manager is a DataRowView, so the grid must be
        ' bound to a DataTable or DataView. The returned index is within whichever table the grid
        ' shows, a Unit table after SetUpGrids. For example, if the row displayed third is table
        ' row 7, the result is 7.
        Dim rowCurrent As DataRow = CType(dgGrid.BindingContext(dgGrid.DataSource).Current, DataRowView).Row
        Return rowCurrent.Table.Rows.IndexOf(rowCurrent)
    End Function

    ''' <summary>
    ''' Shows the localised click hint in the status bar when the pointer enters any grid in the
    ''' Handles list.
    ''' </summary>
    Private Sub Grid_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgCoverlays.MouseEnter, dgCores.MouseEnter, dgIdents.MouseEnter, dgPeelables.MouseEnter, dgPrePreg.MouseEnter, dgRCC.MouseEnter, dgSolderMasks.MouseEnter
        StatusBarPanel1.Text = rmfrmText.GetString("ClickDoubleClick")
    End Sub

    ''' <summary>
    ''' Same flow as the foil handler, for cores. It opens the core record dialog and rebinds the
    ''' grid to UnitCores afterwards.
    ''' </summary>
    Private Sub dgCores_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgCores.MouseUp

        'get the grid
        Dim dgGrid As DataGrid = CType(sender, DataGrid)

        'convert x and y coords to something hittestinfo can use
        Dim hti As DataGrid.HitTestInfo = dgGrid.HitTest(e.X, e.Y)

        'checked if a button was pressed
        If e.Button = MouseButtons.Right Then

            'was the right mouse button pressed
            'if the user right clicks on a cell,select the row
            If hti.Type = DataGrid.HitTestType.Cell Then
                dgGrid.CurrentCell = New DataGridCell(hti.Row, hti.Column)
                dgGrid.Select(hti.Row)
            End If
        Else
            If hti.Type = DataGrid.HitTestType.Cell Then
                Dim myForm As New frmDataCores
                Dim myBindingManagerBase As BindingManagerBase = Me.dgCores.BindingContext(MaterialsLibrary.Cores)
                ' The record number comes from the grid's current row, which the mouse press has
                ' already moved to the clicked row.
                Dim intRecord As Integer = TableRowIndex(dgCores)
                myForm.CurrentRecord = intRecord
                myForm.DataSet = MaterialsLibrary
                myForm.ShowDialog()
                mblnLibraryChanged = mblnLibraryChanged Or myForm.DataBaseChanged
                MaterialsLibrary = CType(myForm.DataSet, MaterialsLibrary)
                ' Accepting changes makes deletions from the dialog final before the Unit table is
                ' read again.
                MaterialsLibrary.AcceptChanges()
                dgCores.DataSource = Nothing
                dgCores.DataSource = MaterialsLibrary.UnitCores
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the foil handler, for coverlays. It opens the coverlay dialog and rebinds the
    ''' grid to UnitCoverlays.
    ''' </summary>
    Private Sub dgCoverlays_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgCoverlays.MouseUp

        'get the grid
        Dim dgGrid As DataGrid = CType(sender, DataGrid)

        'convert x and y coords to something hittestinfo can use
        Dim hti As DataGrid.HitTestInfo = dgGrid.HitTest(e.X, e.Y)

        'checked if a button was pressed
        If e.Button = MouseButtons.Right Then

            'was the right mouse button pressed
            'if the user right clicks on a cell,select the row
            If hti.Type = DataGrid.HitTestType.Cell Then
                dgGrid.CurrentCell = New DataGridCell(hti.Row, hti.Column)
                dgGrid.Select(hti.Row)
            End If
        Else
            If hti.Type = DataGrid.HitTestType.Cell Then
                Dim myForm As New frmDataCoverlays
                Dim myBindingManagerBase As BindingManagerBase = Me.dgCoverlays.BindingContext(MaterialsLibrary.Coverlays)
                Dim intRecord As Integer = TableRowIndex(dgCoverlays)
                myForm.CurrentRecord = intRecord
                myForm.DataSet = MaterialsLibrary
                myForm.ShowDialog()
                ' The dialog's change flag is ORed in, so any earlier unsaved change is kept.
                mblnLibraryChanged = mblnLibraryChanged Or myForm.DataBaseChanged
                MaterialsLibrary = CType(myForm.DataSet, MaterialsLibrary)
                MaterialsLibrary.AcceptChanges()
                dgCoverlays.DataSource = Nothing
                dgCoverlays.DataSource = MaterialsLibrary.UnitCoverlays
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the foil handler, for idents. It opens the ident dialog and rebinds the grid to
    ''' UnitIdents.
    ''' </summary>
    Private Sub dgIdents_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgIdents.MouseUp

        'get the grid
        Dim dgGrid As DataGrid = CType(sender, DataGrid)

        'convert x and y coords to something hittestinfo can use
        Dim hti As DataGrid.HitTestInfo = dgGrid.HitTest(e.X, e.Y)

        'checked if a button was pressed
        If e.Button = MouseButtons.Right Then

            'was the right mouse button pressed
            'if the user right clicks on a cell,select the row
            If hti.Type = DataGrid.HitTestType.Cell Then
                dgGrid.CurrentCell = New DataGridCell(hti.Row, hti.Column)
                dgGrid.Select(hti.Row)
            End If
        Else
            If hti.Type = DataGrid.HitTestType.Cell Then
                Dim myForm As New frmDataIdents
                Dim myBindingManagerBase As BindingManagerBase = Me.dgIdents.BindingContext(MaterialsLibrary.Idents)
                Dim intRecord As Integer = TableRowIndex(dgIdents)
                myForm.CurrentRecord = intRecord
                myForm.DataSet = MaterialsLibrary
                myForm.ShowDialog()
                mblnLibraryChanged = mblnLibraryChanged Or myForm.DataBaseChanged
                MaterialsLibrary = CType(myForm.DataSet, MaterialsLibrary)
                MaterialsLibrary.AcceptChanges()
                ' The grid is detached and then bound again, so it rereads the Unit table rebuilt
                ' from the accepted library.
                dgIdents.DataSource = Nothing
                dgIdents.DataSource = MaterialsLibrary.UnitIdents
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the foil handler, for peelables. It opens the peelable dialog and rebinds the
    ''' grid to UnitPeelables.
    ''' </summary>
    Private Sub dgPeelables_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgPeelables.MouseUp

        'get the grid
        Dim dgGrid As DataGrid = CType(sender, DataGrid)

        'convert x and y coords to something hittestinfo can use
        Dim hti As DataGrid.HitTestInfo = dgGrid.HitTest(e.X, e.Y)

        'checked if a button was pressed
        If e.Button = MouseButtons.Right Then

            'was the right mouse button pressed
            'if the user right clicks on a cell,select the row
            If hti.Type = DataGrid.HitTestType.Cell Then
                dgGrid.CurrentCell = New DataGridCell(hti.Row, hti.Column)
                dgGrid.Select(hti.Row)
            End If
        Else
            If hti.Type = DataGrid.HitTestType.Cell Then
                Dim myForm As New frmDataPeelables
                Dim myBindingManagerBase As BindingManagerBase = Me.dgPeelables.BindingContext(MaterialsLibrary.Peelables)
                ' This is the row's index in the bound table. On a sorted grid it can differ from
                ' the row's position on screen.
                Dim intRecord As Integer = TableRowIndex(dgPeelables)
                myForm.CurrentRecord = intRecord
                myForm.DataSet = MaterialsLibrary
                myForm.ShowDialog()
                mblnLibraryChanged = mblnLibraryChanged Or myForm.DataBaseChanged
                MaterialsLibrary = CType(myForm.DataSet, MaterialsLibrary)
                MaterialsLibrary.AcceptChanges()
                dgPeelables.DataSource = Nothing
                dgPeelables.DataSource = MaterialsLibrary.UnitPeelables
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the foil handler, for prepregs. It opens the prepreg dialog and rebinds the
    ''' grid to UnitPrepregs.
    ''' </summary>
    Private Sub dgPrePreg_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgPrePreg.MouseUp

        'get the grid
        Dim dgGrid As DataGrid = CType(sender, DataGrid)

        'convert x and y coords to something hittestinfo can use
        Dim hti As DataGrid.HitTestInfo = dgGrid.HitTest(e.X, e.Y)

        'checked if a button was pressed
        If e.Button = MouseButtons.Right Then

            'was the right mouse button pressed
            'if the user right clicks on a cell,select the row
            If hti.Type = DataGrid.HitTestType.Cell Then
                dgGrid.CurrentCell = New DataGridCell(hti.Row, hti.Column)
                dgGrid.Select(hti.Row)
            End If
        Else
            If hti.Type = DataGrid.HitTestType.Cell Then
                Dim myForm As New frmDataPrePreg
                Dim myBindingManagerBase As BindingManagerBase = Me.dgPrePreg.BindingContext(MaterialsLibrary.PrePreg)
                Dim intRecord As Integer = TableRowIndex(dgPrePreg)
                myForm.CurrentRecord = intRecord
                myForm.DataSet = MaterialsLibrary
                myForm.ShowDialog()
                mblnLibraryChanged = mblnLibraryChanged Or myForm.DataBaseChanged
                ' The library reference is replaced with the dialog's data set before
                ' AcceptChanges, so the changes are accepted on the object the form keeps.
                MaterialsLibrary = CType(myForm.DataSet, MaterialsLibrary)
                MaterialsLibrary.AcceptChanges()
                dgPrePreg.DataSource = Nothing
                dgPrePreg.DataSource = MaterialsLibrary.UnitPrepregs
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the foil handler, for RCC. It opens the RCC dialog and rebinds the grid to
    ''' UnitRCCs.
    ''' </summary>
    Private Sub dgRCC_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgRCC.MouseUp

        'get the grid
        Dim dgGrid As DataGrid = CType(sender, DataGrid)

        'convert x and y coords to something hittestinfo can use
        Dim hti As DataGrid.HitTestInfo = dgGrid.HitTest(e.X, e.Y)

        'checked if a button was pressed
        If e.Button = MouseButtons.Right Then

            'was the right mouse button pressed
            'if the user right clicks on a cell,select the row
            If hti.Type = DataGrid.HitTestType.Cell Then
                dgGrid.CurrentCell = New DataGridCell(hti.Row, hti.Column)
                dgGrid.Select(hti.Row)
            End If
        Else
            If hti.Type = DataGrid.HitTestType.Cell Then
                Dim myForm As New frmDataRCC
                Dim myBindingManagerBase As BindingManagerBase = Me.dgRCC.BindingContext(MaterialsLibrary.RCC)
                Dim intRecord As Integer = TableRowIndex(dgRCC)
                myForm.CurrentRecord = intRecord
                myForm.DataSet = MaterialsLibrary
                myForm.ShowDialog()
                mblnLibraryChanged = mblnLibraryChanged Or myForm.DataBaseChanged
                MaterialsLibrary = CType(myForm.DataSet, MaterialsLibrary)
                MaterialsLibrary.AcceptChanges()
                dgRCC.DataSource = Nothing
                dgRCC.DataSource = MaterialsLibrary.UnitRCCs
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the foil handler, for solder masks. It opens the solder mask dialog and rebinds
    ''' the grid to UnitSolderMasks.
    ''' </summary>
    Private Sub dgSolderMasks_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgSolderMasks.MouseUp

        'get the grid
        Dim dgGrid As DataGrid = CType(sender, DataGrid)

        'convert x and y coords to something hittestinfo can use
        Dim hti As DataGrid.HitTestInfo = dgGrid.HitTest(e.X, e.Y)

        'checked if a button was pressed
        If e.Button = MouseButtons.Right Then

            'was the right mouse button pressed
            'if the user right clicks on a cell,select the row
            If hti.Type = DataGrid.HitTestType.Cell Then
                dgGrid.CurrentCell = New DataGridCell(hti.Row, hti.Column)
                dgGrid.Select(hti.Row)
            End If
        Else
            If hti.Type = DataGrid.HitTestType.Cell Then
                Dim myForm As New frmDataSolderMasks
                Dim myBindingManagerBase As BindingManagerBase = Me.dgSolderMasks.BindingContext(MaterialsLibrary.SolderMasks)
                Dim intRecord As Integer = TableRowIndex(dgSolderMasks)
                myForm.CurrentRecord = intRecord
                myForm.DataSet = MaterialsLibrary
                myForm.ShowDialog()
                mblnLibraryChanged = mblnLibraryChanged Or myForm.DataBaseChanged
                MaterialsLibrary = CType(myForm.DataSet, MaterialsLibrary)
                MaterialsLibrary.AcceptChanges()
                dgSolderMasks.DataSource = Nothing
                dgSolderMasks.DataSource = MaterialsLibrary.UnitSolderMasks
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the selected tab page's Name to the Constants.Files value for its material kind. The
    ''' export uses this value to pick the table.
    ''' </summary>
    Private Function GetFile() As Constants.Files
        Dim arlUnitFields As New ArrayList
        Dim arlFields As New ArrayList
        Dim arlIDFields As New ArrayList
        Dim File As Constants.Files
        Dim Form As String
        Form = TabControl1.SelectedTab.Name
        Select Case Form
            Case "tbpFoils"
                File = Constants.Files.Foils
            Case "tbpRCC"
                File = Constants.Files.RCCs
            Case "tbpPrepregs"
                File = Constants.Files.PrePregs
            Case "tbpCores"
                File = Constants.Files.Cores
            Case "tbpPeelables"
                File = Constants.Files.PeelableMasks
            Case "tbpSoldermasks"
                File = Constants.Files.SolderMasks
            Case "tbpIdents"
                File = Constants.Files.IdentInks
            Case "tbpCoverlays"
                File = Constants.Files.Coverlays
        End Select
        Return (File)
    End Function

    ''' <summary>
    ''' Remembers the library's units, lets the user choose units and a delimiter, and checks every
    ''' row of the current table for that delimiter. It asks again until none is found or the user
    ''' cancels. The chosen delimiter then sets the file type, the file is written in the chosen
    ''' units, and the original units are restored.
    ''' </summary>
    Private Sub ML_ExportMaterialsLibrary()
        Dim myFile As Constants.Files = GetFile()
        Dim myRow As DataRow
        Dim myForm As frmExportLibrary
        ' Saved so the library's units can be put back after either a cancel or a finished export.
        Dim myUnits As Miscellaneous.Units.eUnits = MaterialsLibrary.GlobalUnits
        Dim intOK As Integer
        Dim blnOK As Boolean
        myForm = New frmExportLibrary(MaterialsLibrary.GlobalUnits)
        intOK = myForm.ShowDialog()
        ' Units are applied at once, so the delimiter check and the export both see values in the
        ' chosen units.
        MaterialsLibrary.GlobalUnits = myForm.LibraryUnits

        Dim strDelimiter As String
        Dim strExportFileFilter As String
        strDelimiter = myForm.Delimiter
        If intOK <> DialogResult.Cancel Then
            Do
                blnOK = True
                ' Stops at the first row whose text fields contain the delimiter. Any such row
                ' would split wrongly in the exported file.
                For Each myRow In MaterialsLibrary.Tables(myFile).Rows
                    If PMLMaterial.TestRowForDelimiter(myRow, myFile, strDelimiter) Then
                        MsgBox("Delimiter present in text fields, select another delimiter")
                        blnOK = False
                        Exit For
                    End If
                Next

                ' The export dialog opens again with the units just chosen. Its new units and
                ' delimiter replace the old ones before the table is checked again.
                If Not blnOK Then
                    myForm = New frmExportLibrary(MaterialsLibrary.GlobalUnits)
                    intOK = myForm.ShowDialog()
                    MaterialsLibrary.GlobalUnits = myForm.LibraryUnits
                    strDelimiter = myForm.Delimiter
                End If
            Loop Until blnOK = True Or intOK = Windows.Forms.DialogResult.Cancel
        End If

        ' Cancel at any prompt restores the saved units and writes nothing.
        If intOK = Windows.Forms.DialogResult.Cancel Then
            MaterialsLibrary.GlobalUnits = myUnits
            Exit Sub
        End If


        ' Only a comma selects the CSV filter. Any other delimiter, for example a semicolon or a
        ' tab, gives the text filter.
        If strDelimiter = "," Then
            'default to csv file
            strExportFileFilter = "csv files (*.csv)|*.csv"
        Else
            'default to txt file
            strExportFileFilter = "txt files (*.txt)|*.txt"
        End If

        'Run through all the records in the table and export them to the file one by one
        Dim myLibraryExport As New LibraryExport(MaterialsLibrary, myFile, strDelimiter)
        ' Exports the current tab's table with the chosen delimiter, passing the file filter
        ' picked above.
        myLibraryExport.CreateCSVFile(strExportFileFilter)
        Application.DoEvents()
        ' Restores the units the library had before the export.
        MaterialsLibrary.GlobalUnits = myUnits
    End Sub
End Class
