''' <summary>
''' Drives the materials library through loading, saving, converting, copying, clearing and password
''' locks, with each test on its own UI thread after StartProgram has set the resource managers and
''' micron units. Library files are written as XML in the temporary folder. The dialogs that
''' LoadLibrary or the main window open are answered from a timer as a user would, so a test fails
''' rather than hangs when an expected dialog never appears or an unexpected message box shows.
''' Tests that set the shared password flags of frmMaterialsLibrary reset them in a Finally block,
''' because those flags outlive the window and would otherwise lock the windows of later tests.
''' </summary>
Public Class LibraryFileTests

    ''' <summary>
    ''' Answers one default-tolerance prompt. It records which material the dialog names, so the
    ''' test can check the order and number of prompts, then types a tolerance and confirms.
    ''' </summary>
    Private Shared Sub AnswerTolerance(ByVal frmAsk As frmGetDefaultTolerance, ByVal arlAsked As ArrayList)
        arlAsked.Add(FindControl(frmAsk, "lblMaterial").Text)
        ' The answer grows with the number of prompts so far: 5 for the first and 10 for the
        ' second. This lets the assertions tell which table got which answer.
        FindControl(frmAsk, "nbxTolerance").Text = CStr(arlAsked.Count * 5)
        CType(FindControl(frmAsk, "btnOK"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub OpeningFillsMissingValuesAndAsksOnceForEachMissingTolerance()
        OnUiThread(Sub()
                       StartProgram()
                       ' P1 lacks Tolerance, Outer, Cost and LeadTime. P2 has a zero tolerance and
                       ' an explicit Outer of false. C1 has a tolerance of 8, and F1 and I1 have
                       ' none. The IDs 7, 9 and 3 differ from the ones expected after loading.
                       Dim strFile As String = WriteLibrary( _
                           "<PrePreg><Description>P1</Description><BaseThickness>100</BaseThickness><FinishedThickness>90</FinishedThickness><DielectricConstant>4</DielectricConstant><ResinContent>50</ResinContent><Tg>170</Tg><ID>7</ID></PrePreg>" & _
                           "<PrePreg><Description>P2</Description><BaseThickness>100</BaseThickness><FinishedThickness>90</FinishedThickness><DielectricConstant>4</DielectricConstant><ResinContent>50</ResinContent><Tg>170</Tg><Tolerance>0</Tolerance><Outer>false</Outer><ID>9</ID></PrePreg>" & _
                           "<Cores><Description>C1</Description><Tolerance>8</Tolerance><ID>3</ID></Cores>" & _
                           "<Foils><Description>F1</Description><CuThickness>35</CuThickness><ID>1</ID></Foils>" & _
                           "<Idents><Description>I1</Description><InkThickness>15</InkThickness><ID>1</ID></Idents>")
                       Dim arlAsked As New ArrayList
                       Dim objLibrary As New MaterialsLibrary
                       ' LoadLibrary runs with True, and AnswerTolerance answers each prompt it
                       ' raises while it runs.
                       AnswerDialogs(Of frmGetDefaultTolerance)(Sub(f) AnswerTolerance(f, arlAsked), Sub() objLibrary.LoadLibrary(strFile, True))

                       ' Prompts come once per table, not once per row. Both prepregs lack a
                       ' usable tolerance, yet Prepregs is asked once, and first, with Foils
                       ' second. Cores already had a value, and Idents is never asked.
                       Assert.Equal(New String() {"Prepregs", "Foils"}, arlAsked.ToArray(GetType(String)))
                       Dim rowFirst As Dataset1.PrePregRow = objLibrary.PrePreg(0)
                       ' P1's missing tolerance and P2's zero both take the first answer, 5, so a
                       ' zero counts as missing.
                       Assert.Equal(5.0, rowFirst.Tolerance)
                       Assert.Equal(5.0, objLibrary.PrePreg(1).Tolerance)
                       Assert.Equal(8.0, objLibrary.Cores(0).Tolerance)
                       ' Foils got the second answer, 10, while the Idents row stays at 0 without
                       ' any prompt.
                       Assert.Equal(10.0, objLibrary.Foils(0).Tolerance)
                       Assert.Equal(0.0, objLibrary.Idents(0).Tolerance)
                       Assert.Equal(0.0, rowFirst.Cost)
                       Assert.Equal(0.0, rowFirst.LeadTime)
                       ' Outer defaults to True only where the element is absent; P2's explicit
                       ' false survives loading.
                       Assert.True(rowFirst.Outer)
                       Assert.False(objLibrary.PrePreg(1).Outer)
                       Assert.False(rowFirst.UseInAutoStack)
                       Assert.Equal("*", rowFirst.Size)
                       Assert.Equal("", rowFirst.Note3)
                       Assert.False(objLibrary.Cores(0).PlanesBothSides)
                       ' IDs are renumbered from 1 within each table on load: prepregs 7 and 9
                       ' become 1 and 2, and the core's 3 becomes 1.
                       Assert.Equal("1", rowFirst.ID)
                       Assert.Equal("2", objLibrary.PrePreg(1).ID)
                       Assert.Equal("1", objLibrary.Cores(0).ID)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ALibraryBuiltWithoutAFileRowIsSavedWithItsVersionAndReopensUnconverted()
        OnUiThread(Sub()
                       StartProgram()
                       ' A library made in memory has no File row until SaveLibrary writes one
                       ' with version 3.00. Reopening it must then take the current-version path.
                       Dim objLibrary As New MaterialsLibrary
                       Dim rowFoil As Dataset1.FoilsRow = objLibrary.Foils.NewFoilsRow
                       rowFoil.ID = "1"
                       rowFoil.Description = "Half ounce"
                       rowFoil.CuThickness = 17.5
                       objLibrary.Foils.AddFoilsRow(rowFoil)
                       Dim strFile As String = NewFileName()
                       objLibrary.SaveLibrary(strFile)

                       Dim blnConverterShown As Boolean
                       Dim objReopened As New MaterialsLibrary
                       ' frmLibrary is the conversion dialog. The answer only records that it
                       ' appeared and closes it, so the test cannot hang on it.
                       AnswerDialogs(Of frmLibrary)(Sub(f)
                                                        blnConverterShown = True
                                                        f.Close()
                                                    End Sub, Sub() objReopened.LoadLibrary(strFile, True))
                       Assert.False(blnConverterShown)
                       Assert.Equal(17.5, objReopened.Foils(0).CuThickness)
                       Assert.Equal("3.00", objReopened.File(0).Version)
                       ' No backup copy is made for a file already at the current version.
                       Assert.False(System.IO.File.Exists(strFile & ".3v0"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AnOldLibraryInMilsIsKeptAsBackupAndConvertedToMicrons()
        OnUiThread(Sub()
                       StartProgram()
                       ' Passing False leaves out the File row, so the library is taken as an
                       ' older one and LoadLibrary opens the conversion dialog.
                       Dim strFile As String = WriteLibrary( _
                           "<Foils><Description>F1</Description><CuThickness>1.38</CuThickness><Tolerance>10</Tolerance><ID>1</ID></Foils>" & _
                           "<Cores><Description>C1</Description><BaseThickness>4</BaseThickness><FinishedThickness>4.2</FinishedThickness><UpperCuThickness>1.38</UpperCuThickness><LowerCuThickness>0.69</LowerCuThickness><DielectricConstant>4.5</DielectricConstant><Tolerance>10</Tolerance><ID>1</ID></Cores>", False)
                       Dim objLibrary As New MaterialsLibrary
                       AnswerDialogs(Of frmLibrary)(Sub(f)
                                                        ' The user picks mils as the file's units and
                                                        ' applies the conversion.
                                                        CType(FindControl(f, "rbMils"), RadioButton).Checked = True
                                                        CType(FindControl(f, "btnApply"), Button).PerformClick()
                                                    End Sub, Sub() objLibrary.LoadLibrary(strFile, True))
                       ' The unconverted file is kept beside the original under the .3v0 suffix.
                       Assert.True(System.IO.File.Exists(strFile & ".3v0"))
                       ' Lengths are multiplied by 25.4 and rounded to two places. 1.38 mils gives
                       ' 35.052, kept as 35.05; 4 gives 101.6; 0.69 gives 17.526, so 17.53.
                       Assert.Equal(35.05, objLibrary.Foils(0).CuThickness)
                       Assert.Equal(101.6, objLibrary.Cores(0).BaseThickness)
                       Assert.Equal(17.53, objLibrary.Cores(0).LowerCuThickness)
                       ' The dielectric constant has no unit, so it passes through unchanged.
                       Assert.Equal(4.5, objLibrary.Cores(0).DielectricConstant)
                       Assert.Equal("3.00", objLibrary.File(0).Version)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CancellingTheConversionLeavesTheLibraryEmpty()
        OnUiThread(Sub()
                       StartProgram()
                       Dim strFile As String = WriteLibrary("<Foils><Description>F1</Description><CuThickness>1.38</CuThickness><Tolerance>10</Tolerance><ID>1</ID></Foils>", False)
                       Dim objLibrary As New MaterialsLibrary
                       ' Cancel in the conversion dialog makes LoadLibrary return False. The
                       ' assertion runs inside the action, after the dialog has been answered.
                       AnswerDialogs(Of frmLibrary)(Sub(f) CType(FindControl(f, "btnCancel"), Button).PerformClick(), _
                                                    Sub() Assert.False(objLibrary.LoadLibrary(strFile, True)))
                       ' When the conversion is cancelled, nothing is loaded and no backup is
                       ' written.
                       Assert.Equal(0, objLibrary.Foils.Count)
                       Assert.False(System.IO.File.Exists(strFile & ".3v0"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ClearEmptiesEveryGrid()
        OnUiThread(Sub()
                       StartProgram()
                       Dim objLibrary As New MaterialsLibrary
                       ' The loaded rows are unedited, so Clear has nothing to save and must not
                       ' prompt. An unanswered message box would fail the test through OnUiThread.
                       objLibrary.LoadLibrary(WriteLibrary("<Foils><CuThickness>35</CuThickness><Tolerance>10</Tolerance><ID>1</ID></Foils><Cores><BaseThickness>100</BaseThickness><FinishedThickness>110</FinishedThickness><UpperCuThickness>35</UpperCuThickness><LowerCuThickness>35</LowerCuThickness><Tolerance>10</Tolerance><ID>1</ID></Cores>"), True)
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(objLibrary)
                       Assert.Equal(1, ShownTable(frmMain, "tbpCores").Rows.Count)
                       ClickToolBarButton(frmMain, 2)
                       Assert.Equal(0, ShownTable(frmMain, "tbpFoils").Rows.Count)
                       ' Clear empties both grids, not only the one on the selected tab, and also
                       ' the library's own Foils table.
                       Assert.Equal(0, ShownTable(frmMain, "tbpCores").Rows.Count)
                       Assert.Equal(0, objLibrary.Foils.Count)
                       frmMain.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub PasswordRulesDisableSavingAndEditingUntilAPasswordIsSupplied()
        OnUiThread(Sub()
                       StartProgram()
                       Try
                           ' These are shared flags, set before the window is created; the test
                           ' expects the window to apply them as it opens.
                           frmMaterialsLibrary.PasswordRequiredSave = True
                           frmMaterialsLibrary.PasswordRequiredModify = True
                           Dim frmLocked As frmMaterialsLibrary = ShowMainWindow(New MaterialsLibrary)
                           ' Button 4 is Save, and the grid is the first control on the Cores tab
                           ' page.
                           Assert.False(CType(FindControl(frmLocked, "tlbLibrary"), ToolBar).Buttons(4).Enabled)
                           Assert.False(FindControl(frmLocked, "tbpCores").Controls(0).Enabled)
                           frmLocked.Close()

                           ' With the password supplied, a new window under the same flags enables
                           ' both again.
                           frmMaterialsLibrary.PasswordSupplied = True
                           Dim frmOpen As frmMaterialsLibrary = ShowMainWindow(New MaterialsLibrary)
                           Assert.True(CType(FindControl(frmOpen, "tlbLibrary"), ToolBar).Buttons(4).Enabled)
                           Assert.True(FindControl(frmOpen, "tbpCores").Controls(0).Enabled)
                           frmOpen.Close()
                       Finally
                           frmMaterialsLibrary.PasswordRequiredSave = False
                           frmMaterialsLibrary.PasswordRequiredModify = False
                           frmMaterialsLibrary.PasswordSupplied = False
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub CopyReturnsAnEqualSeparateLibrary()
        OnUiThread(Sub()
                       StartProgram()
                       Dim objLibrary As New MaterialsLibrary
                       objLibrary.LoadLibrary(WriteLibrary("<Foils><Description>F1</Description><CuThickness>35</CuThickness><Tolerance>10</Tolerance><ID>1</ID></Foils>"), True)
                       ' Copy is called on the library with itself as the argument. The result
                       ' must be a different object with identical XML.
                       Dim objCopy As MaterialsLibrary = objLibrary.Copy(objLibrary)
                       Assert.NotSame(objLibrary, objCopy)
                       Assert.Equal(objLibrary.GetXml, objCopy.GetXml)
                       ' Changing the copy must not reach the original's rows, so the two do not
                       ' share tables.
                       objCopy.Foils(0).Description = "changed"
                       Assert.Equal("F1", objLibrary.Foils(0).Description)
                       ' StartProgram set micron units, so UnitFoils gives back the stored 35
                       ' unchanged.
                       Assert.Equal(35.0, objCopy.UnitFoils(0).CuThickness)
                   End Sub)
    End Sub

    ''' <summary>
    ''' A save to a file that cannot be written shows why, and the library stays changed: Clear
    ''' then still asks to save first.
    ''' </summary>
    <Fact>
    Public Sub AFailedSaveLeavesTheLibraryChanged()
        OnUiThread(Sub()
                       StartProgram()
                       Dim objLibrary As New MaterialsLibrary
                       objLibrary.LoadLibrary(WriteLibrary("<Foils><Description>F1</Description><CuThickness>35</CuThickness><Tolerance>10</Tolerance><ID>1</ID></Foils>"), True)
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(objLibrary)
                       ' Editing the description through the row's detail dialog is what marks the
                       ' library as changed.
                       ClickGridRow(frmMain, "tbpFoils", 0, Sub(f)
                                                                TypeInto(f, "editDescription", "F2")
                                                                Click(f, "btnOK")
                                                            End Sub)
                       ' NewFileName with an empty extension gives a folder that does not exist,
                       ' so writing library.mlbx into it fails.
                       Dim strFile As String = Path.Combine(NewFileName(""), "library.mlbx")
                       ' Save, button 4, asks for a file name. Exactly one message box, giving the
                       ' reason for the failure, is then shown and answered OK.
                       AnswerFileDialogs(New String() {strFile}, Sub() Assert.Equal(1, AnswerMessageBoxes("OK", Sub() ClickToolBarButton(frmMain, 4)).Count))
                       ' LibraryChanged clicks Clear and counts its save prompt. A prompt means
                       ' the failed save did not reset the changed state.
                       Assert.True(LibraryChanged(frmMain))
                       frmMain.Dispose()
                   End Sub)
    End Sub

    ''' <summary>
    ''' A save-locked library is not written when the user answers Yes to saving the changes.
    ''' </summary>
    <Fact>
    Public Sub ASaveLockedLibraryIsNotWrittenFromTheSavePrompt()
        OnUiThread(Sub()
                       StartProgram()
                       Dim objLibrary As New MaterialsLibrary
                       objLibrary.LoadLibrary(WriteLibrary("<Foils><Description>F1</Description><CuThickness>35</CuThickness><Tolerance>10</Tolerance><ID>1</ID></Foils>"), True)
                       Dim strFile As String = NewFileName()
                       Try
                           frmMaterialsLibrary.PasswordRequiredSave = True
                           Dim frmMain As frmMaterialsLibrary = ShowMainWindow(objLibrary)
                           ClickGridRow(frmMain, "tbpFoils", 0, Sub(f)
                                                                    TypeInto(f, "editDescription", "F2")
                                                                    Click(f, "btnOK")
                                                                End Sub)
                           ' Clear prompts to save the edit and is answered Yes. A file name is
                           ' supplied in case a save dialog opens, yet nothing may be written
                           ' while saving is locked.
                           AnswerFileDialogs(New String() {strFile}, Sub() AnswerMessageBoxes("Yes", Sub() ClickToolBarButton(frmMain, 2)))
                           Assert.False(System.IO.File.Exists(strFile))
                           frmMain.Close()
                       Finally
                           frmMaterialsLibrary.PasswordRequiredSave = False
                       End Try
                   End Sub)
    End Sub

End Class
