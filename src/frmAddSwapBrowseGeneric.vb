' A Windows Forms dialog that lists one kind of material from a materials library in a read-only
' grid. Depending on its mode string, it adds the chosen row to a stack-up above or below the
' selection, swaps it for the selected stack-up material, hands it back to the caller, or marks
' rows for automatic stack-up use. Load binds the grid to a DataView over the library's units
' table for the chosen material file, applies a column style, and restores any filter saved for
' that file in the shared filter collection. Each toolbar action reads the grid's current row,
' takes its ID and builds a material object from the library row at ID minus one.
' SetResourceManagers and colFilters are shared and must be set before any instance loads; the
' material file, and for swaps the material name, must be set before the form is shown.
Imports PolarDerivedMaterials
Imports System.Reflection
Imports System.Resources

Public Class frmAddSwapBrowseGeneric

    Private Delegate Function AddDataGridStyles() As DataGridTableStyle

#Region " Member Variables "
   ''' <summary>
   ''' The grid is built in code rather than in the designer, and SetupForm adds it to the form and
   ''' sizes it. Its current row, taken through the binding context of dvDisplaySelection, is what
   ''' every add, swap and toggle acts on.
   ''' </summary>
   Private WithEvents CTabGrid As DataGrid = New DataGrid
   Private _CStackUp As CSTStackUp
   Private _CMaterialsLibrary As MaterialsLibrary

   ''' <summary>
   ''' Selects which material table the form works on. The constructors or MaterialFile set it, and
   ''' every table lookup from Load onward reads it, so it must hold its final value before the form
   ''' is shown.
   ''' </summary>
   Dim mvarCMaterialsFile As Constants.Files

   ''' <summary>
   ''' Class name that SwapObject compares with the selected stack-up material's ClassName; a swap
   ''' is refused unless the two match.
   ''' </summary>
   Dim mvarstrCurrentMaterial As String

   Dim mvarstrFormName As String

   Private mPosition As PastePosition
   Private blnDielectricOnlyMaterial As Boolean = False
   ''' <summary>
   ''' Shared across every instance, so a filter set while browsing one material file is reapplied
   ''' the next time any instance opens that file. MakeFilter replaces an existing entry for a file
   ''' rather than adding a second one.
   ''' </summary>
   Public Shared colFilters As FilterCollection    'holds the filters that are added
   ''' <summary>
   ''' Filled by AddObject in Browse mode so the caller can read the picked material after the
   ''' dialog closes.
   ''' </summary>
   Private mvarReferenceMaterial As CSTMaterial    'holds the resulting material from a copy
   ''' <summary>
   ''' Compared case-insensitively against ADD, SWAP, BROWSE and ASSELECT; any other value leaves
   ''' the designer's toolbar visibility as it is.
   ''' </summary>
   Private mstrFormMode As String
   ''' <summary>
   ''' When True, AddObject strips all copper from a core before it is added.
   ''' </summary>
   Private mblnNCCore As Boolean
   Private mobjOldDataSource As Object
   ''' <summary>
   ''' Last accepted filter, passed back into the filter dialog so the user edits it rather than
   ''' starting over.
   ''' </summary>
   Private mstructFilter As FilterResults = New FilterResults
   Private mUnitsDivider As Double                 'for returning different units
#End Region

#Region "Resource File Variables"
   ''' <summary>
   ''' Filled by SetResourceManagers. Load and the actions read rmMessageBoxText, so that call must
   ''' come before any instance loads.
   ''' </summary>
   Shared myResources As System.Reflection.Assembly
   Shared rmMessageBoxText As ResourceManager
   Shared rmFormText As ResourceManager

#End Region
   Public ReadOnly Property Library() As MaterialsLibrary
      Get
         Return _CMaterialsLibrary
      End Get
   End Property

   ''' <summary>
   ''' Reading gives whether the symmetrical button is pushed. Setting also ties the button's
   ''' enabled state to the value, so setting False stops the user from turning it back on.
   ''' </summary>
   Public Property Symmetrical() As Boolean
      Get
         Return tlbbtnASG_Symmetrical.Pushed
      End Get
      Set(ByVal Value As Boolean)
         tlbbtnASG_Symmetrical.Pushed = Value
         tlbbtnASG_Symmetrical.Enabled = Value
      End Set
   End Property

   Public WriteOnly Property MaterialName() As String
      Set(ByVal Value As String)
         mvarstrCurrentMaterial = Value
      End Set

   End Property

   Public WriteOnly Property MaterialFile() As Constants.Files
      Set(ByVal Value As Constants.Files)
         mvarCMaterialsFile = Value

      End Set

   End Property

#Region "PasteLocation"
   ''' <summary>
   ''' Disables the add button for the opposite side, so Below leaves only Add Below usable and
   ''' Above leaves only Add Above; any other value changes neither button.
   ''' </summary>
   Public WriteOnly Property PositionToPaste() As PastePosition

      Set(ByVal Value As PastePosition)

         mPosition = Value

         If mPosition = PastePosition.Below Then
            tlbbtnASG_AddAbove.Enabled = False

         ElseIf mPosition = PastePosition.Above Then
            tlbbtnASG_AddBelow.Enabled = False

         End If

      End Set
   End Property
#End Region

   Public WriteOnly Property FormName() As String
      Set(ByVal Value As String)
         mvarstrFormName = Value
      End Set
   End Property
#Region "MaterialObject"

   Public Property MaterialObject() As CSTMaterial
      Get
         MaterialObject = mvarReferenceMaterial

      End Get

      Set(ByVal Value As CSTMaterial)
         mvarReferenceMaterial = Value

      End Set

   End Property
#End Region

   ''' <summary>
   ''' The switch reads mvarCMaterialsFile to pick the library's matching units table; when no case
   ''' matches, the function returns Nothing.
   ''' </summary>
   Private Function GetUnitsTable(ByVal File As Constants.Files) As System.Data.DataTable
      Select Case mvarCMaterialsFile
         Case Constants.Files.Cores
            Return _CMaterialsLibrary.UnitCores
         Case Constants.Files.Coverlays
            Return _CMaterialsLibrary.UnitCoverlays
         Case Constants.Files.Foils
            Return _CMaterialsLibrary.UnitFoils
         Case Constants.Files.IdentInks
            Return _CMaterialsLibrary.UnitIdents
         Case Constants.Files.SolderMasks
            Return _CMaterialsLibrary.UnitSolderMasks
         Case Constants.Files.PrePregs
            Return _CMaterialsLibrary.UnitPrepregs
         Case Constants.Files.RCCs
            Return _CMaterialsLibrary.UnitRCCs
         Case Constants.Files.PeelableMasks
            Return _CMaterialsLibrary.UnitPeelables

      End Select
   End Function
#Region "Form_Load"

   ''' <summary>
   ''' Order matters here. SetupForm adds the grid before DataGridBindTableStyles binds it, and the
   ''' stored filter is applied last so it acts on the view that is already bound. An empty library
   ''' table shows a message and closes the form.
   ''' </summary>
   Private Sub frmAddSwapGeneric_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      SetupForm()

      DataGridBindTableStyles()

      Dim blnIsEmpty As Boolean = False
      If _CMaterialsLibrary.Tables(mvarCMaterialsFile).Rows.Count = 0 Then
         blnIsEmpty = True

      End If

      If blnIsEmpty Then
         MsgBox(rmMessageBoxText.GetString("NoMaterialsOfThisType"), MsgBoxStyle.Critical)
         Me.Close()

      End If

      ' Idents and peelables cannot be placed symmetrically, so the symmetrical button is released
      ' and disabled for them.
      Select Case mvarCMaterialsFile
         Case Constants.Files.Coverlays
            blnDielectricOnlyMaterial = True

         Case Constants.Files.IdentInks
            tlbbtnASG_Symmetrical.Pushed = False
            tlbbtnASG_Symmetrical.Enabled = False

         Case Constants.Files.PeelableMasks
            tlbbtnASG_Symmetrical.Pushed = False
            tlbbtnASG_Symmetrical.Enabled = False

         Case Constants.Files.PrePregs
            blnDielectricOnlyMaterial = True

      End Select

      ' Only the first saved filter whose file number matches is applied, and its internal-name
      ' string becomes the view's RowFilter. colFilters must be assigned before Load, since For
      ' Each over Nothing throws.
      For Each myFilter As FilterResults In colFilters

         If myFilter.fileNumber = mvarCMaterialsFile Then
            Dim strFilter As String = CStr(myFilter.MakeString(Constants.TABLES.Internal))
            dvDisplaySelection.Table = GetUnitsTable(mvarCMaterialsFile)
            dvDisplaySelection.RowFilter = strFilter
            CTabGrid.DataSource = dvDisplaySelection

            Exit Sub
         End If

      Next
   End Sub
#End Region


   Private Sub SetupForm()
      Dim tmpFontTable As System.Drawing.Font = New System.Drawing.Font("Arial", 9.56!, FontStyle.Regular, GraphicsUnit.Pixel)

      ' The grid sits below the toolbar at y 48 and is anchored on all four sides, so it resizes
      ' with the form.
      Me.Controls.Add(CTabGrid)
      CTabGrid.Size = New System.Drawing.Size(992, 564)
      CTabGrid.Location = New System.Drawing.Point(0, 48)
      CTabGrid.Anchor = (AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right)
      CTabGrid.Font = tmpFontTable

      ' Shows the buttons each mode needs: Add shows both add buttons and symmetrical, Swap shows
      ' only swap, Browse shows only Add Above, and AsSelect shows none of them.
      If UCase(mstrFormMode) = "ADD" Then

         tlbbtnASG_AddAbove.Visible = True
         tlbbtnASG_AddBelow.Visible = True
         tlbbtnASG_Swap.Visible = False
         tlbbtnASG_Symmetrical.Visible = True

      End If

      If UCase(mstrFormMode) = "SWAP" Then
         Text = mvarstrFormName & "  " & _CMaterialsLibrary.MaterialsLibraryFilename
         tlbbtnASG_AddAbove.Visible = False
         tlbbtnASG_AddBelow.Visible = False
         tlbbtnASG_Swap.Visible = True
         tlbbtnASG_Symmetrical.Visible = False

      End If

      If UCase(mstrFormMode) = "BROWSE" Then
         Me.Text = mvarstrFormName & "  " & _CMaterialsLibrary.MaterialsLibraryFilename
         tlbbtnASG_AddAbove.Visible = True
         tlbbtnASG_AddBelow.Visible = False
         tlbbtnASG_Swap.Visible = False
         tlbbtnASG_Symmetrical.Visible = False

      End If

      If UCase(mstrFormMode) = "ASSELECT" Then
         tlbbtnASG_AddAbove.Visible = False
         tlbbtnASG_AddBelow.Visible = False
         tlbbtnASG_Swap.Visible = False
         tlbbtnASG_Symmetrical.Visible = False

      End If

      Text = mvarstrFormName & "  " & _CMaterialsLibrary.MaterialsLibraryFilename
   End Sub

#Region "Data Grid Setup"


   ''' <summary>
   ''' Points the view at the units table and the grid at the view, then picks the column order
   ''' array of the material class that matches the file. The columns passed on come from the
   ''' library's own table for that file, not from the units table.
   ''' </summary>
   Private Sub DataGridBindTableStyles()
      dvDisplaySelection.Table = GetUnitsTable(mvarCMaterialsFile)
      CTabGrid.DataSource = dvDisplaySelection
      Dim dtaColumns As DataColumnCollection
      CTabGrid.ReadOnly = True
      dtaColumns = _CMaterialsLibrary.Tables(mvarCMaterialsFile).Columns
      Select Case mvarCMaterialsFile
         Case Constants.Files.Cores
            SetColumnOrder("Cores", dtaColumns, CSTCore.sColumnOrderArray)

         Case Constants.Files.Coverlays
            SetColumnOrder("Coverlays", dtaColumns, CSTCoverlay.sColumnOrderArray)

         Case Constants.Files.Foils
            SetColumnOrder("Foils", dtaColumns, CSTFoil.sColumnOrderArray)

         Case Constants.Files.IdentInks
            SetColumnOrder("Idents", dtaColumns, CSTIdent.sColumnOrderArray)

         Case Constants.Files.PeelableMasks
            SetColumnOrder("Peelables", dtaColumns, CSTPeelable.sColumnOrderArray)

         Case Constants.Files.PrePregs
            SetColumnOrder("PrePreg", dtaColumns, CSTPrepreg.sColumnOrderArray)

         Case Constants.Files.RCCs
            SetColumnOrder("RCC", dtaColumns, CSTRCC.sColumnOrderArray)

         Case Constants.Files.SolderMasks
            SetColumnOrder("SolderMasks", dtaColumns, CSTSolderMask.sColumnOrderArray)
      End Select

   End Sub

   ''' <summary>
   ''' Replaces any existing table style with one the library builds from the column collection and
   ''' order, and names the grid after the table name.
   ''' </summary>
   Private Sub SetColumnOrder(ByVal strGridName As String, ByVal dtaColumns As DataColumnCollection, ByVal arlColumnOrder As ArrayList)
      Dim arlNewOrder As New ArrayList


      CTabGrid.Name = strGridName
      CTabGrid.TableStyles.Clear()

      Me.CTabGrid.TableStyles.Add(_CMaterialsLibrary.MakeMaterialColumnStyles(strGridName, dtaColumns, arlColumnOrder, True))

   End Sub

#End Region
#Region "Add/Swap Toolbar Event"
   ''' <summary>
   ''' Each branch compares the clicked button by reference and exits once handled. The add buttons
   ''' take DialogResult from AddObject, Swap and Exit set it themselves, and the filter and
   ''' selection buttons leave the dialog open.
   ''' </summary>
   Private Sub tlbAddSwapGeneric_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbAddSwapGeneric.ButtonClick
      Try
         If e.Button Is tlbbtnASG_AddAbove Then
            Me.DialogResult = AddObject(CSTStackUp.ADDPOSITION.Above)   'signals to subscribing form to add material
            Me.Close()
            Exit Sub
         End If
         If e.Button Is tlbbtnASG_AddBelow Then
            Me.DialogResult = AddObject(CSTStackUp.ADDPOSITION.Below)

            Me.Close()
            Exit Sub
         End If
         If e.Button Is tlbbtnASG_Swap Then
            SwapObject()
            Me.DialogResult = DialogResult.OK
            Me.Close()

            Exit Sub
         End If

         If e.Button Is tlbbtnASG_Exit Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
            Exit Sub
         End If
         If e.Button Is tlbbtnASG_SetFilter Then
            MakeFilter()
            Exit Sub
         End If
         If e.Button Is tlbbtnASG_ClearFilter Then
            ClearFilter()
            Exit Sub
         End If
         If e.Button Is tlbbtnSelectForAutoStack Then
            SetForAutoStackUse()
            Exit Sub
         End If
         ' Cancel Changes and Apply set DialogResult without calling Close; when the form is shown
         ' modally, setting it alone ends the dialog.
         If e.Button Is tlbbtnCancelChanges Then
            Me.DialogResult = DialogResult.Cancel
            Exit Sub
         End If

         If e.Button Is tlbbtnApply Then
            ' The flags were set in the units table the grid shows; Apply takes them over into
            ' the library's rows, found by ID as AddObject finds them.
            For Each r As DataRow In dvDisplaySelection.Table.Rows
               _CMaterialsLibrary.Tables(mvarCMaterialsFile).Rows(CInt(r.Item("ID")) - 1).Item("UseInAutoStack") = r.Item("UseInAutoStack")
            Next
            Me.DialogResult = DialogResult.OK
            Exit Sub
         End If
         If e.Button Is tlbbtnToggleSelectedMaterial Then
            ToggleCurrentSelection()
            Exit Sub
         End If
         If e.Button Is tlbbtnClear Then
            ClearAllSelectedMaterials()
            Exit Sub
         End If
      Catch ex As Exception
         ' Any exception from a button action ends up here; its message is shown and the dialog
         ' stays open.
         MsgBox(ex.Message, MsgBoxStyle.Critical)
      End Try

   End Sub
#End Region

   ''' <summary>
   ''' Works through the view, so only rows that pass the current filter are cleared. The flags
   ''' change in the units table and reach the library only on Apply.
   ''' </summary>
   Private Sub ClearAllSelectedMaterials()
      Dim Counter As Integer
      For Counter = 0 To dvDisplaySelection.Count - 1
         Dim r As DataRow = dvDisplaySelection(Counter).Row

         r.Item("UseInAutoStack") = False

      Next Counter
   End Sub

   ''' <summary>
   ''' A row is toggled only if the grid reports its index as selected; grid row indexes are taken
   ''' as view indexes.
   ''' </summary>
   Private Sub ToggleCurrentSelection()
      Dim Counter As Integer
      For Counter = 0 To dvDisplaySelection.Count - 1
         If CTabGrid.IsSelected(Counter) Then
            Dim r As DataRow = dvDisplaySelection(Counter).Row
            r.Item("UseInAutoStack") = Not r.Item("UseInAutoStack")
         End If
      Next Counter

   End Sub

   ''' <summary>
   ''' Sets the flag on every row the current filter shows and leaves hidden rows as they were.
   ''' </summary>
   Private Sub SetForAutoStackUse()
      Dim Counter As Integer
      For Counter = 0 To dvDisplaySelection.Count - 1
         Dim r As DataRow = dvDisplaySelection(Counter).Row
         r.Item("UseInAutoStack") = True
      Next Counter
   End Sub

   ''' <summary>
   ''' Starts at 2 and subtracts one for each missing copper among the material's copper slots. A
   ''' core with both coppers gives 2, with one copper gives 1, and with none gives 0. A material
   ''' with no copper slots also returns 2, because the loop does not run. With SetSignal, each
   ''' present copper is marked as a signal layer.
   ''' </summary>
   Private Function TestCopperLayersAndSetSignalType(ByVal CSTM As CSTMaterial, ByVal SetSignal As Boolean) As Integer
      Dim Counter As Integer
      TestCopperLayersAndSetSignalType = 2
      For Counter = 0 To CSTM.NumberOfCoppers - 1
         If CSTM.Copper(CType(Counter, CSTMaterial.CopperLayers)) Is Nothing Then
            TestCopperLayersAndSetSignalType -= 1
         End If
         If SetSignal Then
            If Not CSTM.Copper(CType(Counter, CSTMaterial.CopperLayers)) Is Nothing Then
               CSTM.Copper(CType(Counter, CSTMaterial.CopperLayers)).LayerType = CST_ClassConstants.LAYERTYPE.LT_SIGNAL
            End If
         End If
      Next Counter
   End Function

   ''' <summary>
   ''' Builds an empty material of the class for the current file and fills it from the library row
   ''' at the grid row's ID minus one. It then prepares the coppers and dielectrics, and either adds
   ''' the material to the stack-up or hands it to the caller. The returned values 1 and 2 are
   ''' DialogResult.OK and DialogResult.Cancel.
   ''' </summary>
   Private Function AddObject(ByVal AddPosition As CSTStackUp.ADDPOSITION) As DialogResult

      Dim bolReturn As Boolean
      Dim TmpMaterial As CSTMaterial
      Select Case mvarCMaterialsFile
         Case Constants.Files.Cores
            TmpMaterial = New CSTCore()
         Case Constants.Files.RCCs
            TmpMaterial = New CSTRCC()

         Case Constants.Files.Foils
            TmpMaterial = New CSTFoil()

         Case Constants.Files.Coverlays
            TmpMaterial = New CSTCoverlay()

         Case Constants.Files.IdentInks
            TmpMaterial = New CSTIdent()

         Case Constants.Files.PeelableMasks
            TmpMaterial = New CSTPeelable()

         Case Constants.Files.PrePregs
            TmpMaterial = New CSTPrepreg()

         Case Constants.Files.SolderMasks
            TmpMaterial = New CSTSolderMask()


      End Select

      Dim lBinder As BindingManagerBase

      lBinder = CTabGrid.BindingContext(dvDisplaySelection)

      ' Position is -1 when the bound view has no rows; then nothing is built and OK is returned.
      If lBinder.Position > -1 Then
         Dim intCounter As Integer

         Dim r As DataRow

         r = CType(lBinder.Current, DataRowView).Row

         Dim ID As Integer = CInt(r.Item("ID"))


         r = Library.Tables(mvarCMaterialsFile).Rows(ID - 1)
         TmpMaterial.RowToObject(r)

         ' A request for an NC core removes all copper; otherwise every present copper becomes a
         ' signal layer. In Browse mode, a core flagged NoCopper is refused with a message and
         ' Cancel.
         If TmpMaterial.GetType Is GetType(CSTCore) And mblnNCCore Then
            CType(TmpMaterial, CSTCore).RemoveAllCopper()
         ElseIf TmpMaterial.NumberOfCoppers > 0 Then
            'if it is NC core then Assumes all coppers present
            'if it is lam core, must assume incoming material is either all copper present
            'or in a "Swap layer 1" situation. (Coppers 1 and 2 exchanged
            TestCopperLayersAndSetSignalType(TmpMaterial, True)

            If UCase(mstrFormMode) = "BROWSE" Then
               If TmpMaterial.GetType Is GetType(CSTCore) Then    'test for  NC core
                  If CType(TmpMaterial, CSTCore).NoCopper = True Then

                     MsgBox(rmMessageBoxText.GetString("NonCopperCoresNotAllowed"))

                     Return DialogResult.Cancel
                  End If

               End If

            End If

         End If


         '' Legacy outer cores that
         '' had been saved should have had their soldermask
         '' and sidemark layers removed from the cores that
         '' got put into the stack-up. Soldermask layers need
         '' to be removed at this point as this was the code
         '' which puts material into the stack-up.
         For intCounter = 0 To TmpMaterial.NumberOfDielectrics - 1
            TmpMaterial.Dielectric(intCounter).ResetIsolationDepth()
         Next

         ' Outside Browse mode, AddMaterial's Boolean picks the result: True gives OK and False
         ' gives Cancel, with the symmetrical button deciding mirrored placement. Browse mode
         ' stores the material in MaterialObject and returns Cancel, so the caller reads
         ' MaterialObject rather than the result.
         If UCase(mstrFormMode) <> "BROWSE" Then

            Dim bolIsSymmetric As Boolean = tlbbtnASG_Symmetrical.Pushed

            bolReturn = _CStackUp.AddMaterial(TmpMaterial, AddPosition, bolIsSymmetric)


            If bolReturn Then
               Return 1

            Else
               Return 2

            End If

         Else
            MaterialObject = TmpMaterial  'returns the material to the calling form

            Return 2
         End If
      End If

      Return 1

   End Function

   ''' <summary>
   ''' A right-click on a cell moves the current cell and selects that row. The binding position
   ''' that AddObject and SwapObject read, and the selection ToggleCurrentSelection reads, then
   ''' follow the right-clicked row.
   ''' </summary>
   Private Sub CTabGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CTabGrid.MouseUp

      If e.Button = MouseButtons.Right Then

         Dim dg As DataGrid = CType(sender, DataGrid)

         Dim info As DataGrid.HitTestInfo = dg.HitTest(e.X, e.Y)

         If info.Type = DataGrid.HitTestType.Cell Then

            dg.CurrentCell = New DataGridCell(info.Row, info.Column)
            dg.Select(info.Row)

         End If

      End If

   End Sub

   ''' <summary>
   ''' Aligns the new core's coppers with the selected stack-up core by comparing the copper counts
   ''' from TestCopperLayersAndSetSignalType. With equal counts of one, the parameters are exchanged
   ''' if the lone coppers are on opposite sides. One copper more marks the extra copper post-in,
   ''' two more removes all copper, and fewer gives a message and False. A cancelled copper choice
   ''' also returns False, since Exit Function leaves the Boolean default.
   ''' </summary>
   Private Function SortCoreCoppers(ByRef objMaterial As CSTCore) As Boolean

      Dim ColSignalLayer As Integer = TestCopperLayersAndSetSignalType(objMaterial, False)


      Dim StackUpSignalLayer As Integer = TestCopperLayersAndSetSignalType(_CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex), False)
      If ColSignalLayer = StackUpSignalLayer Then

         If ColSignalLayer = 1 Then
            ' Both lacking lower copper, or both lacking upper copper, means the single coppers
            ' already sit on the same side. And binds tighter than Or, so the test reads as two
            ' pairs.
            If objMaterial.Copper(CSTMaterial.CopperLayers.LowerCopper) Is Nothing And _
               _CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex).Copper(CSTMaterial.CopperLayers.LowerCopper) Is Nothing Or _
               objMaterial.Copper(CSTMaterial.CopperLayers.UpperCopper) Is Nothing And _
               _CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex).Copper(CSTMaterial.CopperLayers.UpperCopper) Is Nothing Then

            Else
               objMaterial.ExchangeCopperParameters()

            End If

         End If
      ElseIf ColSignalLayer - StackUpSignalLayer = 1 Then
         ' The new core has two coppers and the old one has one. Thicknesses are compared as
         ' two-decimal strings, so 0.351 and 0.349 both read 0.35 and count as equal.
         If ColSignalLayer = 2 Then
            Dim strSourceBaseThickness As String

            'string var S ource base thickness set to value. Base thickness is popee
            strSourceBaseThickness = objMaterial.Copper(CSTMaterial.CopperLayers.LowerCopper).BaseThickness.ToString("F2")

            'tests to see if the base thickness of the popee is the same as the source
            'user is asked to disambiguate the signal layer
            If strSourceBaseThickness = objMaterial.Copper(CSTMaterial.CopperLayers.UpperCopper).BaseThickness.ToString("F2") Then
               ' With equal thicknesses, the copper on the side where the old core has none
               ' becomes post-in; for example, an old core lacking upper copper makes the new
               ' upper copper post-in.
               If _CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex).Copper(CSTMaterial.CopperLayers.UpperCopper) Is Nothing Then
                  objMaterial.Copper(CSTMaterial.CopperLayers.UpperCopper).LayerType = CST_ClassConstants.LAYERTYPE.LT_POST_IN
               Else
                  objMaterial.Copper(CSTMaterial.CopperLayers.LowerCopper).LayerType = CST_ClassConstants.LAYERTYPE.LT_POST_IN

               End If

            Else
               ' With different thicknesses the user picks which copper stays the signal layer;
               ' SetUpper True keeps the upper one and marks the lower one post-in.
               Dim DialogFrm As New frmChooseCopper
               Dim ReturnValue As DialogResult
               DialogFrm.LowerCopper = objMaterial.Copper(CSTMaterial.CopperLayers.LowerCopper).BaseThickness
               DialogFrm.UpperCopper = objMaterial.Copper(CSTMaterial.CopperLayers.UpperCopper).BaseThickness

               ReturnValue = DialogFrm.ShowDialog
               If ReturnValue = Windows.Forms.DialogResult.Cancel Then
                  Exit Function
               End If
               If DialogFrm.SetUpper Then

                  objMaterial.Copper(CSTMaterial.CopperLayers.LowerCopper).LayerType = CST_ClassConstants.LAYERTYPE.LT_POST_IN
               Else
                  objMaterial.Copper(CSTMaterial.CopperLayers.UpperCopper).LayerType = CST_ClassConstants.LAYERTYPE.LT_POST_IN
               End If
               ' The chosen copper goes to the side where the old core has its copper.
               If DialogFrm.SetUpper = (_CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex).Copper(CSTMaterial.CopperLayers.UpperCopper) Is Nothing) Then
                  objMaterial.ExchangeCopperParameters()
               End If

            End If
         ElseIf Not objMaterial.Copper(CSTMaterial.CopperLayers.LowerCopper) Is Nothing Then
            objMaterial.Copper(CSTMaterial.CopperLayers.LowerCopper).LayerType = CST_ClassConstants.LAYERTYPE.LT_POST_IN


         Else
            objMaterial.Copper(CSTMaterial.CopperLayers.UpperCopper).LayerType = CST_ClassConstants.LAYERTYPE.LT_POST_IN

         End If

      ElseIf ColSignalLayer - StackUpSignalLayer = 2 Then
         ' Two coppers against none: the new core is stripped of copper to match.
         objMaterial.RemoveAllCopper()

      Else
         MsgBox("This Is not a valid material to swap")
         Return False


      End If

      Return True

   End Function

   ''' <summary>
   ''' Replaces the selected stack-up material with one built from the grid's current library row,
   ''' provided its class name equals MaterialName. For cores, the coppers are sorted first. Then,
   ''' for each copper slot the old material has, layer type, coverage, data file names and
   ''' mirroring are copied from the old copper, so a post-in mark survives only on a slot the old
   ''' material lacked.
   ''' </summary>
   Private Sub SwapObject()

      Dim Copper As Integer

      If _CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex).ClassName = mvarstrCurrentMaterial Then
         '   'pops the material
         Dim OldMaterial As CSTMaterial  'holds the material we wish to replace
         Dim NewMaterial As CSTMaterial 'new Material
         Dim blnIsSymmetric As Boolean
         Dim ID As Integer
         Dim r As DataRow
         Dim Counter As Integer

         OldMaterial = _CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex)

         ' Picks the class from the name string set through MaterialName.
         Select Case mvarstrCurrentMaterial
            Case "CSTCore"
               NewMaterial = New CSTCore()

            Case "CSTCoverlay"
               NewMaterial = New CSTCoverlay()

            Case "CSTFoil"
               NewMaterial = New CSTFoil()

            Case "CSTIdent"
               NewMaterial = New CSTIdent()

            Case "CSTPeelable"
               NewMaterial = New CSTPeelable()

            Case "CSTPrePreg"
               NewMaterial = New CSTPrepreg()

            Case "CSTRCC"
               NewMaterial = New CSTRCC()

            Case "CSTSolderMask"
               NewMaterial = New CSTSolderMask()

         End Select


         Dim lBinder As BindingManagerBase
         lBinder = CTabGrid.BindingContext(dvDisplaySelection)
         r = CType(lBinder.Current, DataRowView).Row

         ID = CInt(r.Item("ID"))


         ' Library rows are indexed by ID minus one, as in AddObject, so IDs are taken as
         ' one-based and in row order.
         r = _CMaterialsLibrary.Tables(mvarCMaterialsFile).Rows(ID - 1)
         NewMaterial.RowToObject(r)

         Select Case NewMaterial.ClassName
            Case "CSTCore"
               If SortCoreCoppers(NewMaterial) = False Then
                  Exit Sub
               End If
            Case "CSTRCC"

            Case "CSTFoil"

         End Select

         For Copper = 0 To NewMaterial.NumberOfCoppers - 1


            ' Slots are checked against the stack-up's selected material, which is still the old
            ' one until the assignment below.
            If Not _CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex).Copper(CType(Copper, CSTMaterial.CopperLayers)) Is Nothing Then

               NewMaterial.Copper(CType(Copper, CSTMaterial.CopperLayers)).LayerType = OldMaterial.Copper(CType(Copper, CSTMaterial.CopperLayers)).LayerType
               NewMaterial.Copper(CType(Copper, CSTMaterial.CopperLayers)).CopperCoverage = OldMaterial.Copper(CType(Copper, CSTMaterial.CopperLayers)).CopperCoverage
               NewMaterial.Copper(CType(Copper, CSTMaterial.CopperLayers)).DataFileNames = OldMaterial.Copper(CType(Copper, CSTMaterial.CopperLayers)).DataFileNames
               NewMaterial.Copper(CType(Copper, CSTMaterial.CopperLayers)).TrackMirrored = OldMaterial.Copper(CType(Copper, CSTMaterial.CopperLayers)).TrackMirrored
            End If
         Next


         _CStackUp.StackUpCollection(_CStackUp.SelectedMaterialIndex) = NewMaterial

         ' Legacy outer cores that
         ' had been saved should have had their soldermask
         ' and sidemark layers removed from the cores that
         ' got put into the stack-up. Soldermask layers need
         ' to be removed at this point as this was the code
         ' which puts material into the stack-up.
         For Counter = 0 To NewMaterial.NumberOfDielectrics - 1

            NewMaterial.Dielectric(Counter).ResetIsolationDepth()

         Next

         ' The mirror swap runs only when symmetrical is pushed. Swap mode hides that button, so
         ' its state comes from the Symmetrical property or the designer.
         blnIsSymmetric = tlbbtnASG_Symmetrical.Pushed
         If blnIsSymmetric Then
            _CStackUp.SwapMirrorMaterial(NewMaterial)
         End If


      Else
         MsgBox(rmMessageBoxText.GetString("MaterialDoesNotMatch"), MsgBoxStyle.Exclamation)

      End If
   End Sub
#Region "Set Resource Managers"
   ''' <summary>
   ''' Loads the ResourceFiles assembly and builds the managers for message box and form text. Call
   ''' it once before any instance loads, because Load and the actions read these shared fields.
   ''' </summary>
   Public Shared Sub SetResourceManagers()
      myResources = System.Reflection.Assembly.Load("ResourceFiles")
      rmMessageBoxText = New ResourceManager("ResourceFiles.MessageBoxEntries", myResources)
      rmFormText = New ResourceManager("ResourceFiles.FormText", myResources)
   End Sub
#End Region

#Region "Filter Procedures"
   ''' <summary>
   ''' Shows the filter dialog for this file with the library's internal column names. An accepted
   ''' filter is applied to the view first and stored in colFilters only if that succeeds, replacing
   ''' this file's entry or adding one. A cancelled dialog resets mstructFilter to an empty
   ''' FilterResults while the grid keeps its current filter.
   ''' </summary>
   Private Sub MakeFilter()

      Dim IncomingFields, AddArray, FieldsArray As ArrayList


      IncomingFields = New ArrayList 'Holds the names that are used on the filter form
      FieldsArray = New ArrayList 'Holds the names and the types, prepared for parsing
      AddArray = New ArrayList  'all strings added to this filter (Name only, type not included)

      IncomingFields = _CMaterialsLibrary.MakeColumnInternalNameArray(mvarCMaterialsFile)


      Select Case mvarCMaterialsFile
         Case Constants.Files.Foils
            mstructFilter = BuildFilterString("Foils", IncomingFields)

         Case Constants.Files.RCCs
            mstructFilter = BuildFilterString("RCCs", IncomingFields)

         Case Constants.Files.PrePregs
            mstructFilter = BuildFilterString("PrePregs", IncomingFields)

         Case Constants.Files.Cores
            mstructFilter = BuildFilterString("Cores", IncomingFields)

         Case Constants.Files.PeelableMasks
            mstructFilter = BuildFilterString("Peelables", IncomingFields)

         Case Constants.Files.SolderMasks
            mstructFilter = BuildFilterString("SolderMasks", IncomingFields)

         Case Constants.Files.IdentInks
            mstructFilter = BuildFilterString("Idents", IncomingFields)

         Case Constants.Files.Coverlays
            mstructFilter = BuildFilterString("Coverlays", IncomingFields)

      End Select

      Try
         If mstructFilter IsNot Nothing Then
            CTabGrid.DataSource = dvDisplaySelection
            dvDisplaySelection.RowFilter = mstructFilter.strResults(Constants.TABLES.Internal)
            Dim blnisInFilter As Boolean = False
            Dim FilterCounter As Integer = 0
            ' FilterCounter counts the entries passed, giving the position of the matching entry,
            ' which is handed to Substitute as a Files value.
            For Each myFilter As FilterResults In colFilters

               If myFilter.fileNumber = mvarCMaterialsFile Then
                  colFilters.Substitute(CType(FilterCounter, Constants.Files)) = mstructFilter
                  blnisInFilter = True
                  Exit For

               End If
               FilterCounter += 1
            Next
            If blnisInFilter = False Then
               colFilters.Add(mstructFilter)

            End If
         Else
            mstructFilter = New FilterResults()

         End If

      Catch ex As Exception
         ' An invalid filter expression throws from the RowFilter setter. The message is shown and
         ' ClearFilter runs, which also removes any stored entry for this file.
         MsgBox(rmMessageBoxText.GetString("InvalidFilterString") & ChrW(13) & ChrW(10) & ex.Message)
         ClearFilter()

      End Try

   End Sub

   ''' <summary>
   ''' Returns the dialog's results on OK and Nothing otherwise; the dialog starts from
   ''' mstructFilter.
   ''' </summary>
   Private Function BuildFilterString(ByVal strTableName As String, ByVal Fields As ArrayList) As FilterResults

      Dim frmFilter As New frmFilterString

      frmFilter.FilterType = strTableName
      frmFilter.Array = Fields
      frmFilter.Results = mstructFilter
      frmFilter.fileNumber = mvarCMaterialsFile

      Dim filterMethod As DialogResult = frmFilter.ShowDialog

      If filterMethod = DialogResult.OK Then
         Return frmFilter.Results

      End If

      Return Nothing

   End Function


   ''' <summary>
   ''' Empties the row filter and removes the first colFilters entry for this file. The removal
   ''' index starts at Constants.Files.Foils and rises by one for each entry passed.
   ''' </summary>
   Private Sub ClearFilter()

      CTabGrid.DataSource = dvDisplaySelection

      dvDisplaySelection.RowFilter = ""
      Dim i As Constants.Files = Constants.Files.Foils
      For Each myFilter As FilterResults In colFilters
         If myFilter.fileNumber = mvarCMaterialsFile Then
            colFilters.RemoveAt(i)
            Exit For
         End If
         i += CType(1, Constants.Files)
      Next myFilter

   End Sub
#End Region

   ''' <summary>
   ''' PositionToPaste compares against these values to decide which add button to disable.
   ''' </summary>
   Public Enum PastePosition
      Above = -1   'could have been enumerated as 0 false, but Tagged in the function as above is below
      Below = 1    'could have been enumerated as 1 true, but Tagged in the function as below is above

   End Enum

   Public Enum Position
      Top = 0
      Bottom = 1
   End Enum

   '
   ' Create a new object to set up the form.
   '
   Public Sub New(ByVal Library As MaterialsLibrary, ByVal File As Constants.Files, ByVal Mode As String)
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call
      _CMaterialsLibrary = Library
      mvarCMaterialsFile = File
      mstrFormMode = Mode

      ' This constructor takes no stack-up and shows the auto-stack selection buttons. With Exit
      ' and the control box hidden, Cancel Changes and Apply are the toolbar's ways to end the
      ' dialog.
      tlbbtnSelectForAutoStack.Visible = True
      tlbbtnToggleSelectedMaterial.Visible = True
      tlbbtnCancelChanges.Visible = True
      tlbbtnApply.Visible = True

      tlbbtnClear.Visible = True
      tlbbtnASG_Exit.Visible = False
      Me.ControlBox = False
   End Sub
   ''
   '' Create a new object to set up the form.
   ''
   Public Sub New(ByRef Stack As CSTStackUp, ByVal Library As MaterialsLibrary, ByVal File As Constants.Files, ByVal Mode As String, ByVal NCCore As Boolean)
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call
      _CStackUp = Stack
      _CMaterialsLibrary = Library
      mvarCMaterialsFile = File
      mstrFormMode = Mode
      ' AddObject reads this flag to strip copper from cores before adding them.
      mblnNCCore = NCCore
   End Sub
   ''
   '' Create a new object to set up the form.
   ''
   Public Sub New(ByRef Stack As CSTStackUp, ByVal Library As MaterialsLibrary, ByVal Mode As String)
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call
      _CStackUp = Stack
      _CMaterialsLibrary = Library
      ' No material file is given here, so MaterialFile must be set before Load; otherwise the
      ' field keeps its default value.
      mstrFormMode = Mode

   End Sub

End Class
