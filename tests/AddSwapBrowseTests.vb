Imports PolarDerivedMaterials

''' <summary>
''' The add/swap/browse dialog as a stack-up editor opens it, on the stand-in stack-up.
''' </summary>
Public Class AddSwapBrowseTests

    ''' <summary>
    ''' Indexes of buttons on the dialog's tlbAddSwapGeneric toolbar, as ClickToolBarButton takes
    ''' them. The tests also press other buttons of that toolbar by their bare index.
    ''' </summary>
    Private Const AddAbove As Integer = 3
    Private Const AddBelow As Integer = 4
    Private Const Swap As Integer = 5

    ''' <summary>
    ''' Builds one Cores record in which only the description and the two copper thicknesses vary. A
    ''' copper thickness of 0, as in CoreRow("C1", 35, 0), is how the tests below give a core copper
    ''' on one side only.
    ''' </summary>
    Private Shared Function CoreRow(ByVal strDescription As String, ByVal dblUpper As Double, ByVal dblLower As Double) As String
        Return "<Cores><Description>" & strDescription & "</Description><BaseThickness>100</BaseThickness><FinishedThickness>110</FinishedThickness><UpperCuThickness>" & _
            dblUpper & "</UpperCuThickness><LowerCuThickness>" & dblLower & "</LowerCuThickness><Tolerance>10</Tolerance><UseInAutoStack>false</UseInAutoStack><ID>1</ID></Cores>"
    End Function

    ''' <summary>
    ''' Every test starts from a fresh library built from the given core records plus the same two
    ''' prepregs. In the unfiltered dialog, grid row 0 is therefore P1 and row 1 is P2.
    ''' </summary>
    Private Shared Function Library(ByVal strCores As String) As MaterialsLibrary
        StartProgram()
        ' colFilters is set on the class, so every dialog shares it. Replacing it here stops a
        ' filter kept by an earlier test, as in the last test of this class, from narrowing this
        ' test's grid.
        frmAddSwapBrowseGeneric.colFilters = New FilterCollection
        Dim objLibrary As New MaterialsLibrary
        ' P1 has base thickness 100 and P2 has 150, so the filter that SetFilter builds (above
        ' 120) leaves only P2. P2 is also the only prepreg that starts with UseInAutoStack true.
        objLibrary.LoadLibrary(WriteLibrary(strCores & _
            "<PrePreg><Description>P1</Description><BaseThickness>100</BaseThickness><FinishedThickness>90</FinishedThickness><DielectricConstant>4</DielectricConstant><ResinContent>50</ResinContent><Tg>170</Tg><Tolerance>10</Tolerance><UseInAutoStack>false</UseInAutoStack><ID>1</ID></PrePreg>" & _
            "<PrePreg><Description>P2</Description><BaseThickness>150</BaseThickness><FinishedThickness>135</FinishedThickness><DielectricConstant>4</DielectricConstant><ResinContent>50</ResinContent><Tg>170</Tg><Tolerance>10</Tolerance><UseInAutoStack>true</UseInAutoStack><ID>2</ID></PrePreg>"), True)
        Return objLibrary
    End Function

    ''' <summary>
    ''' A stack-up of prepreg, the first core and prepreg, with the core selected.
    ''' </summary>
    Private Shared Function StackUp(ByVal objLibrary As MaterialsLibrary) As CSTStackUp
        Dim objStack As New CSTStackUp
        Dim objCore As New CSTCore
        objCore.RowToObject(objLibrary.Cores.Rows(0))
        ' The core goes in first on the empty stack-up, and the prepreg added next lands around
        ' it.
        objStack.AddMaterial(objCore, CSTStackUp.ADDPOSITION.Above, False)
        Dim objPrepreg As New CSTPrepreg
        objPrepreg.RowToObject(objLibrary.PrePreg.Rows(0))
        ' The last argument True puts the prepreg on both sides of the core, giving P1 C1 P1, the
        ' three layers the browse test counts. Index 1 is then the core.
        objStack.AddMaterial(objPrepreg, CSTStackUp.ADDPOSITION.Above, True)
        objStack.SelectedMaterialIndex = 1
        Return objStack
    End Function

    ''' <summary>
    ''' Joins the descriptions from index 0 upward, so the stack-up that StackUp builds gives "P1 C1
    ''' P1". A layer added above the selected one shows to its left.
    ''' </summary>
    Private Shared Function Layers(ByVal objStack As CSTStackUp) As String
        Dim strLayers As String = ""
        For intLayer As Integer = 0 To objStack.Count - 1
            strLayers &= objStack.StackUpCollection(intLayer).Description & " "
        Next
        Return strLayers.Trim
    End Function

    ''' <summary>
    ''' Looks only at the form's own controls, not inside containers. It gives Nothing when no
    ''' DataGrid is there, and every caller then fails on that Nothing.
    ''' </summary>
    Private Shared Function Grid(ByVal frmDialog As Form) As DataGrid
        For Each objControl As Control In frmDialog.Controls
            If TypeOf objControl Is DataGrid Then Return CType(objControl, DataGrid)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the filter "base thickness above 120" with the dialog's Set filter button.
    ''' </summary>
    Private Shared Sub SetFilter(ByVal frmDialog As frmAddSwapBrowseGeneric)
        AnswerDialogs(Of frmFilterString)(Sub(s)
                                              ' The field is picked by its place in cmbField, so a
                                              ' change to the order of that list changes which
                                              ' field this filter tests. The operand, by contrast,
                                              ' is picked by its text.
                                              CType(FindControl(s, "cmbField"), ComboBox).SelectedIndex = 4
                                              CType(FindControl(s, "cmbOperand"), ComboBox).SelectedItem = ">"
                                              FindControl(s, "cmbCriteria").Text = "120"
                                              CType(FindControl(s, "cmbAND"), ComboBox).SelectedIndex = 0
                                              ' Any message box raised by the OK click is answered
                                              ' No. Button 6 of the toolbar opens the filter
                                              ' dialog that this lambda fills in.
                                              AnswerMessageBoxes("No", Sub() Click(s, "btnOK"))
                                          End Sub, Sub() ClickToolBarButton(frmDialog, 6, "tlbAddSwapGeneric"))
    End Sub

    ''' <summary>
    ''' Shows the dialog and answers it: the grid row is chosen, then objAct runs on the dialog.
    ''' </summary>
    Private Shared Function Run(ByVal frmDialog As frmAddSwapBrowseGeneric, ByVal intRow As Integer, ByVal objAct As Action(Of frmAddSwapBrowseGeneric)) As DialogResult
        ' drResult is written inside the lambda that shows the dialog. ShowDialog returns only
        ' when the dialog closes, so the value is set by the time AnswerDialogs returns.
        Dim drResult As DialogResult
        AnswerDialogs(Of frmAddSwapBrowseGeneric)(Sub(f)
                                                      ' The row is set before objAct runs, so a toolbar
                                                      ' button that objAct presses acts on that row.
                                                      Grid(f).CurrentRowIndex = intRow
                                                      objAct(f)
                                                  End Sub, Sub() drResult = frmDialog.ShowDialog())
        Return drResult
    End Function

    ''' <summary>
    ''' Traced for the stack-up P1 C1 P1 with index 0 selected and P2 (grid row 1) chosen: Add above
    ''' puts P2 at index 0, giving "P2 P1 C1 P1", and Add below puts it at index 1. With Symmetrical
    ''' set, a second P2 goes on the mirror side of the bottom prepreg: below it for Add above,
    ''' above it for Add below.
    ''' </summary>
    <Theory>
    <InlineData(AddAbove, False, "P2 P1 C1 P1")>
    <InlineData(AddBelow, False, "P1 P2 C1 P1")>
    <InlineData(AddAbove, True, "P2 P1 C1 P1 P2")>
    <InlineData(AddBelow, True, "P1 P2 C1 P2 P1")>
    Public Sub APrepregIsAddedNextToTheSelectedLayer(ByVal intButton As Integer, ByVal blnSymmetrical As Boolean, ByVal strLayers As String)
        OnUiThread(Sub()
                       Dim objLibrary As MaterialsLibrary = Library(CoreRow("C1", 35, 35))
                       Dim objStack As CSTStackUp = StackUp(objLibrary)
                       ' The top prepreg is selected here, instead of the core that StackUp
                       ' selects, so the new layer goes beside an outer layer.
                       objStack.SelectedMaterialIndex = 0
                       Dim frmDialog As New frmAddSwapBrowseGeneric(objStack, objLibrary, Constants.Files.PrePregs, "ADD", False)
                       Assert.Equal(DialogResult.OK, Run(frmDialog, 1, Sub(f)
                                                                           ' Symmetrical is set on the open dialog before the
                                                                           ' add button is pressed, so the add sees this test's
                                                                           ' value.
                                                                           f.Symmetrical = blnSymmetrical
                                                                           ClickToolBarButton(f, intButton, "tlbAddSwapGeneric")
                                                                       End Sub))
                       Assert.Equal(strLayers, Layers(objStack))
                   End Sub)
    End Sub

    ''' <summary>
    ''' Swapping a core with one copper for one with two coppers of different thickness asks
    ''' which copper stays a signal layer; the other becomes post-in on the side the old core had
    ''' no copper, and the chosen one goes to the side the old core has its copper.
    ''' </summary>
    <Theory>
    <InlineData(0, 17.5, 35.0)>
    <InlineData(1, 35.0, 17.5)>
    Public Sub ACoreSwapAsksWhichOfTwoDifferentCoppersStaysASignalLayer(ByVal intChosen As Integer, ByVal dblUpper As Double, ByVal dblLower As Double)
        OnUiThread(Sub()
                       ' The stack-up's core becomes C1, with copper only on top (35 over 0). Grid
                       ' row 1, picked below, is C2, with 17.5 on top and 35 below: two coppers of
                       ' different thickness.
                       Dim objLibrary As MaterialsLibrary = Library(CoreRow("C1", 35, 0) & CoreRow("C2", 17.5, 35))
                       Dim objStack As CSTStackUp = StackUp(objLibrary)
                       Dim frmDialog As New frmAddSwapBrowseGeneric(objStack, objLibrary, Constants.Files.Cores, "SWAP", False)
                       frmDialog.MaterialName = "CSTCore"
                       Run(frmDialog, 1, Sub(f)
                                             AnswerDialogs(Of frmChooseCopper)(Sub(c)
                                                                                   ' As the InlineData pairs show, lstCopper index 0
                                                                                   ' picks C2's 17.5 copper and index 1 its 35 copper.
                                                                                   ' The chosen copper ends on top, where C1 had its
                                                                                   ' copper, and the other goes below as post-in.
                                                                                   CType(FindControl(c, "lstCopper"), ListBox).SelectedIndex = intChosen
                                                                                   Click(c, "btnOK")
                                                                               End Sub, Sub() ClickToolBarButton(f, Swap, "tlbAddSwapGeneric"))
                                         End Sub)
                       ' Index 1 of the stack-up P1 C1 P1 is the core's place, so the swapped core
                       ' is read there.
                       Dim objCore As CSTMaterial = objStack.StackUpCollection(1)
                       Assert.Equal("C2", objCore.Description)
                       Assert.Equal(dblUpper, objCore.Copper(CSTMaterial.CopperLayers.UpperCopper).BaseThickness)
                       Assert.Equal(dblLower, objCore.Copper(CSTMaterial.CopperLayers.LowerCopper).BaseThickness)
                       Assert.Equal(CST_ClassConstants.LAYERTYPE.LT_POST_IN, objCore.Copper(CSTMaterial.CopperLayers.LowerCopper).LayerType)
                       Assert.NotEqual(CST_ClassConstants.LAYERTYPE.LT_POST_IN, objCore.Copper(CSTMaterial.CopperLayers.UpperCopper).LayerType)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ACoreWithFewerCoppersIsRefused()
        OnUiThread(Sub()
                       ' Here the stack-up's C1 has two coppers and C2 only one (17.5 over 0), so
                       ' the swap to C2 is refused.
                       Dim objLibrary As MaterialsLibrary = Library(CoreRow("C1", 35, 35) & CoreRow("C2", 17.5, 0))
                       Dim objStack As CSTStackUp = StackUp(objLibrary)
                       Dim frmDialog As New frmAddSwapBrowseGeneric(objStack, objLibrary, Constants.Files.Cores, "SWAP", False)
                       frmDialog.MaterialName = "CSTCore"
                       Dim arlMessages As ArrayList = Nothing
                       ' Every message box raised while swapping is answered OK and gathered in
                       ' arlMessages. Exactly one is expected, and the core at index 1 must still
                       ' be C1.
                       Run(frmDialog, 1, Sub(f) arlMessages = AnswerMessageBoxes("OK", Sub() ClickToolBarButton(f, Swap, "tlbAddSwapGeneric")))
                       Assert.Equal(1, arlMessages.Count)
                       Assert.Equal("C1", objStack.StackUpCollection(1).Description)
                   End Sub)
    End Sub

    <Fact>
    Public Sub BrowsingReturnsTheChosenMaterial()
        OnUiThread(Sub()
                       Dim objLibrary As MaterialsLibrary = Library(CoreRow("C1", 35, 35))
                       Dim objStack As CSTStackUp = StackUp(objLibrary)
                       Dim frmDialog As New frmAddSwapBrowseGeneric(objStack, objLibrary, Constants.Files.PrePregs, "BROWSE", False)
                       ' In BROWSE mode a toolbar add button only hands back the chosen row.
                       ' MaterialObject is P2, from grid row 1, and the stack-up keeps its three
                       ' layers.
                       Run(frmDialog, 1, Sub(f) ClickToolBarButton(f, AddAbove, "tlbAddSwapGeneric"))
                       Assert.Equal("P2", frmDialog.MaterialObject.Description)
                       Assert.Equal(3, objStack.Count)
                   End Sub)
    End Sub

    ''' <summary>
    ''' The auto-stack flags chosen in the dialog reach the library it was given on Apply, also those
    ''' set before a filter was set.
    ''' </summary>
    <Fact>
    Public Sub AutoStackFlagsAreAppliedToTheLibrary()
        OnUiThread(Sub()
                       Dim objLibrary As MaterialsLibrary = Library(CoreRow("C1", 35, 35))
                       ' The ASSELECT constructor takes no stack-up, only the library and the
                       ' material type.
                       Dim frmDialog As New frmAddSwapBrowseGeneric(objLibrary, Constants.Files.PrePregs, "ASSELECT")
                       ' P1 starts with UseInAutoStack false and P2 with true, so both flags
                       ' asserted below must have changed. SetFilter then leaves only P2 in the
                       ' grid (150 above 120), so P1's flag, set while P1 was still shown, has to
                       ' outlast the filter until button 13 is pressed.
                       Assert.Equal(DialogResult.OK, Run(frmDialog, 0, Sub(f)
                                                                           ClickToolBarButton(f, 9, "tlbAddSwapGeneric")
                                                                           Grid(f).Select(0)
                                                                           ClickToolBarButton(f, 11, "tlbAddSwapGeneric")
                                                                           SetFilter(f)
                                                                           ClickToolBarButton(f, 13, "tlbAddSwapGeneric")
                                                                       End Sub))
                       Assert.True(objLibrary.PrePreg(0).UseInAutoStack)
                       Assert.False(objLibrary.PrePreg(1).UseInAutoStack)
                   End Sub)
    End Sub

    ''' <summary>
    ''' A filter set in the dialog is kept for its material type and applied when the dialog opens
    ''' on that type again.
    ''' </summary>
    <Fact>
    Public Sub AFilterIsKeptForTheNextDialogOnTheSameMaterialType()
        OnUiThread(Sub()
                       Dim objLibrary As MaterialsLibrary = Library(CoreRow("C1", 35, 35))
                       Dim objStack As CSTStackUp = StackUp(objLibrary)
                       ' Library is called once, so both dialogs share the filter collection it
                       ' created. Button 0 is the last press in each dialog, and the dialog must
                       ' close after it for Run to return.
                       Run(New frmAddSwapBrowseGeneric(objStack, objLibrary, Constants.Files.PrePregs, "ADD", False), 0, _
                           Sub(f)
                               SetFilter(f)
                               ClickToolBarButton(f, 0, "tlbAddSwapGeneric")
                           End Sub)
                       Dim intShown As Integer
                       Run(New frmAddSwapBrowseGeneric(objStack, objLibrary, Constants.Files.PrePregs, "ADD", False), 0, _
                           Sub(f)
                               ' The second dialog is only opened, not filtered by hand. A count
                               ' of 1 out of two prepregs means the kept filter (base thickness
                               ' above 120) left P2 alone.
                               intShown = CType(Grid(f).DataSource, DataView).Count
                               ClickToolBarButton(f, 0, "tlbAddSwapGeneric")
                           End Sub)
                       Assert.Equal(1, intShown)
                   End Sub)
    End Sub

End Class
