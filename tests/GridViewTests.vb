Imports PolarDerivedMaterials

Public Class GridViewTests

    Private Const TwoFoils As String = _
        "<Foils><Supplier>Acme</Supplier><Description>Half</Description><CuThickness>17.5</CuThickness><Tolerance>10</Tolerance><ID>1</ID></Foils>" & _
        "<Foils><Supplier>Bolt</Supplier><Description>One</Description><CuThickness>35</CuThickness><Tolerance>10</Tolerance><ID>2</ID></Foils>"

    ''' <summary>
    ''' Adds one condition to both of the filter's tables at once. The Local table gets the display
    ''' name with spaces and the Internal table gets the column name, each with the same operand,
    ''' criterion and logic in the order Field, Operand, Criteria, Logic. The two tables must stay
    ''' in step row for row, because each result string is built from its own table.
    ''' </summary>
    Private Shared Sub AddPair(ByVal objFilter As FilterResults, ByVal strLocalField As String, ByVal strField As String, _
                               ByVal strOperand As String, ByVal strCriteria As String, ByVal strLogic As String)
        objFilter.thisDataSet.Tables(Constants.TABLES.Local).Rows.Add(New Object() {strLocalField, strOperand, strCriteria, strLogic})
        objFilter.thisDataSet.Tables(Constants.TABLES.Internal).Rows.Add(New Object() {strField, strOperand, strCriteria, strLogic})
    End Sub

    ''' <summary>
    ''' Answers the filter dialog that the Filter button opens with one condition, and returns the
    ''' messages it showed.
    ''' </summary>
    Private Shared Function AnswerFilter(ByVal frmMain As Form, ByVal intField As Integer, ByVal strOperand As String, ByVal strCriteria As String) As ArrayList
        ' Set only from inside the dialog's answer, so it stays Nothing if the dialog never opens.
        Dim arlMessages As ArrayList = Nothing
        AnswerDialogs(Of frmFilterString)(Sub(f)
                                              CType(FindControl(f, "cmbField"), ComboBox).SelectedIndex = intField
                                              CType(FindControl(f, "cmbOperand"), ComboBox).SelectedItem = strOperand
                                              FindControl(f, "cmbCriteria").Text = strCriteria
                                              CType(FindControl(f, "cmbAND"), ComboBox).SelectedIndex = 0
                                              ' OK is clicked inside the message-box answerer, so
                                              ' any message box that OK raises is answered No and
                                              ' collected.
                                              arlMessages = AnswerMessageBoxes("No", Sub() CType(FindControl(f, "btnOK"), Button).PerformClick())
                                          End Sub, Sub() ClickToolBarButton(frmMain, 13))
        Return arlMessages
    End Function

    <Fact>
    Public Sub FilterPairsMakeALocalTextAndAnInternalRowFilter()
        StartProgram()
        Dim objLibrary As New MaterialsLibrary
        objLibrary.LoadLibrary(WriteLibrary(TwoFoils), True)
        Dim objFilter As New FilterResults
        ' Worked case on TwoFoils: row 1 has 17.5 and Acme, and row 2 has 35 and Bolt. With OR,
        ' row 1 passes LIKE 'A*' and row 2 passes > 20, so the view below holds 2 rows.
        AddPair(objFilter, "Cu Thickness", "CuThickness", ">", "20", "OR")
        AddPair(objFilter, "Supplier", "Supplier", "LIKE", "'A*'", "")
        objFilter.MakeStrings()
        Assert.Equal(" Cu Thickness > 20 OR Supplier LIKE 'A*' ", objFilter.strResults(Constants.TABLES.Local))
        Assert.Equal(" CuThickness > 20 OR Supplier LIKE 'A*' ", objFilter.strResults(Constants.TABLES.Internal))
        ' Index 1 and Constants.TABLES.Internal give the same text here, and MakeString rebuilds
        ' that one string on its own.
        Assert.Equal(objFilter.strResults(1), objFilter.MakeString(Constants.TABLES.Internal))
        ' The view is filtered with the internal string because its names match the DataTable
        ' columns. The local text names 'Cu Thickness' with a space, which is not a column.
        Dim dvFoils As New DataView(objLibrary.Foils, objFilter.strResults(1), "", DataViewRowState.CurrentRows)
        Assert.Equal(2, dvFoils.Count)
        ' Only the first internal row's logic changes, so only strResults(1) is read after
        ' MakeStrings. With AND no row passes: row 1 fails 17.5 > 20 and row 2 fails LIKE 'A*'.
        objFilter.thisDataSet.Tables(1).Rows(0)("Logic") = "AND"
        objFilter.MakeStrings()
        dvFoils.RowFilter = objFilter.strResults(1)
        Assert.Equal(0, dvFoils.Count)
        objFilter.Clear()
        Assert.Equal("", objFilter.strResults(1))
    End Sub

    <Fact>
    Public Sub AFilterSavedToAFileLoadsBack()
        StartProgram()
        Dim objFilter As New FilterResults
        AddPair(objFilter, "Cu Thickness", "CuThickness", ">=", "35", "")
        objFilter.fileNumber = Constants.Files.Foils
        objFilter.MakeStrings()
        Dim strFile As String = NewFileName(".Foils.mlf")
        objFilter.SaveFilter(strFile)
        Dim objLoaded As New FilterResults
        ' A fresh FilterResults loads the file, so both result strings and the Local table's first
        ' row must come back from the file alone.
        objLoaded.LoadFilter(strFile)
        Assert.Equal(" CuThickness >= 35 ", objLoaded.strResults(1))
        Assert.Equal(" Cu Thickness >= 35 ", objLoaded.strResults(0))
        Assert.Equal("Cu Thickness", objLoaded.thisDataSet.Tables(0).Rows(0)("Field"))
    End Sub

    ''' <summary>
    ''' The set-filter job from the main window: the filter dialog is answered field by field and
    ''' the grid shows the matching rows; clearing the filter shows all rows again. A click on the
    ''' dialog's empty last row and a criterion with an apostrophe are taken too.
    ''' </summary>
    <Fact>
    Public Sub SettingAFilterShowsOnlyTheMatchingRowsUntilItIsCleared()
        OnUiThread(Sub()
                       StartProgram()
                       Dim objLibrary As New MaterialsLibrary
                       objLibrary.LoadLibrary(WriteLibrary(TwoFoils), True)
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(objLibrary)
                       ' The Foils tab's first child control is taken as its grid.
                       Dim dgFoils As DataGrid = CType(FindControl(frmMain, "tbpFoils").Controls(0), DataGrid)
                       ' The result confirms that field index 4 is copper thickness: of 17.5 and
                       ' 35, only the 'One' row passes > 20. Answering the dialog must give
                       ' exactly one message box.
                       Assert.Equal(1, AnswerFilter(frmMain, 4, ">", "20").Count)
                       ' While a filter is set, the grid's data source is a DataView; after Clear
                       ' filter it is the DataTable itself, so each check casts to the matching
                       ' type.
                       Dim dvShown As DataView = CType(dgFoils.DataSource, DataView)
                       Assert.Equal(1, dvShown.Count)
                       Assert.Equal("One", dvShown(0)("Description"))
                       ClickToolBarButton(frmMain, 14)
                       Assert.Equal(2, CType(dgFoils.DataSource, DataTable).Rows.Count)
                       ' Clicking row 1, the dialog's empty new row, and then Cancel must not
                       ' throw.
                       AnswerDialogs(Of frmFilterString)(Sub(f)
                                                             ClickCell(CType(FindControl(f, "DataGrid1"), DataGrid), 1)
                                                             CType(FindControl(f, "btnCancel"), Button).PerformClick()
                                                         End Sub, Sub() ClickToolBarButton(frmMain, 13))
                       ' The apostrophe in O'Neil must reach the row filter without breaking it,
                       ' and the grid still ends on a DataView of both rows.
                       AnswerFilter(frmMain, 0, "<>", "O'Neil")
                       Assert.Equal(2, CType(dgFoils.DataSource, DataView).Count)
                       frmMain.Close()
                   End Sub)
    End Sub

    ''' <summary>
    ''' The Columns button opens the column dialog on the Foils grid with its column order; a
    ''' column moved into the chosen list and OK style the grid in the chosen order.
    ''' </summary>
    <Fact>
    Public Sub TheColumnsChosenInTheColumnDialogStyleTheGrid()
        OnUiThread(Sub()
                       StartProgram()
                       ' sColumnOrderArray is a shared list that outlives this test, so a copy is
                       ' kept and the Finally block puts the defaults back into the same list.
                       Dim arlFoils As ArrayList = CSTFoil.sColumnOrderArray
                       Dim arlDefault As New ArrayList(arlFoils)
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(New MaterialsLibrary)
                       Dim strCaption As String = ""
                       Try
                           ' With the order cut to two columns, Supplier stays in the dialog's
                           ' available list for the move below.
                           arlFoils.Clear()
                           arlFoils.AddRange(New String() {"Description", "CuThickness"})
                           AnswerDialogs(Of frmColumnSelection)(Sub(f)
                                                                    strCaption = f.Text
                                                                    ' Inside osSelection, the first child holds the
                                                                    ' source list box at Controls(0) and the move
                                                                    ' buttons under Controls(1).
                                                                    Dim ctlLists As Control = FindControl(f, "osSelection").Controls(0)
                                                                    CType(ctlLists.Controls(0), ListBox).SelectedItem = "Supplier"
                                                                    ' Each button labelled > is clicked, which must move
                                                                    ' the selected Supplier into the chosen list.
                                                                    For Each btnMove As Button In ctlLists.Controls(1).Controls
                                                                        If btnMove.Text = ">" Then btnMove.PerformClick()
                                                                    Next
                                                                    CType(FindControl(f, "btnOK"), Button).PerformClick()
                                                                End Sub, Sub() ClickToolBarButton(frmMain, 9))
                           Assert.Equal("Select Foil Fields", strCaption)
                           Dim tsFoils As DataGridTableStyle = CType(FindControl(frmMain, "tbpFoils").Controls(0), DataGrid).TableStyles("Foils")
                           ' Three columns: the two set above, plus Supplier appended last at
                           ' index 2.
                           Assert.Equal(3, tsFoils.GridColumnStyles.Count)
                           Assert.Equal("Supplier", tsFoils.GridColumnStyles(2).MappingName)
                       Finally
                           arlFoils.Clear()
                           arlFoils.AddRange(arlDefault)
                           frmMain.Close()
                       End Try
                   End Sub)
    End Sub

    ''' <summary>
    ''' A column order saved to a file and loaded again replaces the lists in place, and the grid
    ''' styles follow it.
    ''' </summary>
    <Fact>
    Public Sub AColumnOrderSavedAndLoadedStylesTheGrid()
        OnUiThread(Sub()
                       StartProgram()
                       Dim arlFoils As ArrayList = CSTFoil.sColumnOrderArray
                       Dim arlDefault As New ArrayList(arlFoils)
                       Dim strFile As String = NewFileName(".mlc")
                       Try
                           arlFoils.Clear()
                           ' UseInAutoStack is included so that the style built below has a
                           ' Boolean column at index 2.
                           arlFoils.AddRange(New String() {"CuThickness", "Description", "UseInAutoStack"})
                           ' SaveColumnOrder opens a file dialog, which is answered with the new
                           ' .mlc path.
                           AnswerFileDialogs(New String() {strFile}, Sub() ColumnOrder.SaveColumnOrder())
                           arlFoils.Clear()
                           ' The list is replaced with one other name, so the load has to
                           ' overwrite it.
                           arlFoils.Add("Type")
                           AnswerFileDialogs(New String() {strFile}, Sub() ColumnOrder.LoadColumnOrder(False))
                           ' Same instance: the load refills the existing shared list rather than
                           ' swapping in a new one, so references held elsewhere stay current.
                           Assert.Same(arlFoils, CSTFoil.sColumnOrderArray)
                           Assert.Equal(New String() {"CuThickness", "Description", "UseInAutoStack"}, arlFoils.ToArray(GetType(String)))
                           Assert.Equal(27, CSTCore.sColumnOrderArray.Count)

                           Dim objLibrary As New MaterialsLibrary
                           ' The style follows arlFoils in order: the spaced header text for
                           ' CuThickness, widths 125 and 200 for the first two columns, and a
                           ' DataGridBoolColumn for UseInAutoStack.
                           Dim tsFoils As DataGridTableStyle = objLibrary.MakeMaterialColumnStyles("Foils", objLibrary.Foils.Columns, arlFoils, False)
                           Assert.Equal("Foils", tsFoils.MappingName)
                           Assert.Equal(3, tsFoils.GridColumnStyles.Count)
                           Assert.Equal("CuThickness", tsFoils.GridColumnStyles(0).MappingName)
                           Assert.Equal("Cu Thickness", tsFoils.GridColumnStyles(0).HeaderText)
                           Assert.Equal(125, tsFoils.GridColumnStyles(0).Width)
                           Assert.Equal(200, tsFoils.GridColumnStyles(1).Width)
                           Assert.IsType(Of DataGridBoolColumn)(tsFoils.GridColumnStyles(2))
                       Finally
                           arlFoils.Clear()
                           arlFoils.AddRange(arlDefault)
                       End Try
                   End Sub)
    End Sub

    ''' <summary>
    ''' A filter on a second tab puts the first tab's grid back to its own rows; Clear filter then
    ''' restores the second.
    ''' </summary>
    <Fact>
    Public Sub AFilterOnASecondTabGivesTheFirstItsRowsBack()
        OnUiThread(Sub()
                       StartProgram()
                       Dim objLibrary As New MaterialsLibrary
                       ' A Cores row is added to TwoFoils, so both tabs hold rows: two foils and
                       ' one core.
                       objLibrary.LoadLibrary(WriteLibrary(TwoFoils & "<Cores><Description>C1</Description><BaseThickness>100</BaseThickness><FinishedThickness>110</FinishedThickness><UpperCuThickness>35</UpperCuThickness><LowerCuThickness>35</LowerCuThickness><Tolerance>10</Tolerance><ID>1</ID></Cores>"), True)
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(objLibrary)
                       AnswerFilter(frmMain, 4, ">", "20")
                       ' Switching tabs before the second filter makes that filter apply to Cores.
                       CType(FindControl(frmMain, "TabControl1"), TabControl).SelectedTab = CType(FindControl(frmMain, "tbpCores"), TabPage)
                       AnswerFilter(frmMain, 2, "=", "C1")
                       ' The Foils grid is back on its full table of 2 rows, not the earlier 1-row
                       ' view.
                       Assert.Equal(2, ShownTable(frmMain, "tbpFoils").Rows.Count)
                       ClickToolBarButton(frmMain, 14)
                       ' Clear filter on Cores shows its single row again.
                       Assert.Equal(1, ShownTable(frmMain, "tbpCores").Rows.Count)
                       frmMain.Close()
                   End Sub)
    End Sub

    ''' <summary>
    ''' A value typed into the filtered grid edits the library's own row, so the library counts as
    ''' changed: Clear then asks to save first.
    ''' </summary>
    <Fact>
    Public Sub AnEditInTheFilteredGridMarksTheLibraryChanged()
        OnUiThread(Sub()
                       StartProgram()
                       Dim objLibrary As New MaterialsLibrary
                       objLibrary.LoadLibrary(WriteLibrary(TwoFoils), True)
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(objLibrary)
                       AnswerFilter(frmMain, 4, ">", "20")
                       ' The first row of the filtered view is the 'One' foil, which is Foils(1)
                       ' in the library.
                       Dim drvShown As DataRowView = CType(CType(FindControl(frmMain, "tbpFoils").Controls(0), DataGrid).DataSource, DataView)(0)
                       ' The value is committed through the view, and the checks below find it in
                       ' the library's row at index 1.
                       drvShown.BeginEdit()
                       drvShown("Description") = "Edited"
                       drvShown.EndEdit()
                       Assert.True(LibraryChanged(frmMain))
                       Assert.Equal("Edited", objLibrary.Foils(1).Description)
                       ' The form is disposed rather than closed; unlike Close, Dispose raises no
                       ' closing events for the changed library.
                       frmMain.Dispose()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Load columns takes an empty list as empty, and reports a file that names an unknown column
    ''' or holds no order line, leaving the order as it was.
    ''' </summary>
    <Fact>
    Public Sub LoadColumnsTakesAnEmptyListAndRefusesUnknownNames()
        OnUiThread(Sub()
                       StartProgram()
                       Dim arlIdents As ArrayList = CSTIdent.sColumnOrderArray
                       ' Both orders are copied first. Idents is emptied by the first load and
                       ' restored in Finally, and the Foils copy is the value that every refused
                       ' load must leave unchanged.
                       Dim arlDefault As New ArrayList(arlIdents)
                       Dim arlFoils As New ArrayList(CSTFoil.sColumnOrderArray)
                       Try
                           Dim frmMain As frmMaterialsLibrary = ShowMainWindow(New MaterialsLibrary)
                           ' A line with a name and nothing after = loads as an empty list.
                           AnswerFileDialogs(New String() {WriteFile("IdentInks=" & vbCrLf, ".mlc")}, Sub() ClickToolBarButton(frmMain, 11))
                           Assert.Equal(0, arlIdents.Count)
                           ' Bogus is not a column name, and the bare Foils line has no =, so it
                           ' holds no order line. Each case must give one message, answered OK.
                           For Each strText As String In New String() {"Foils=Bogus,Type", "Foils"}
                               Dim strFile As String = WriteFile(strText & vbCrLf, ".mlc")
                               ' Both answerers are armed before Load columns is clicked: the file
                               ' dialog gets the path, and the report is answered OK.
                               Dim arlMessages As ArrayList = AnswerMessageBoxes("OK", Sub() AnswerFileDialogs(New String() {strFile}, Sub() ClickToolBarButton(frmMain, 11)))
                               Assert.Equal(1, arlMessages.Count)
                               Assert.Equal(arlFoils, CSTFoil.sColumnOrderArray)
                           Next
                           frmMain.Close()
                       Finally
                           arlIdents.Clear()
                           arlIdents.AddRange(arlDefault)
                       End Try
                   End Sub)
    End Sub

End Class
