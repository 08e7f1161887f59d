''' <summary>
''' Round-trips material libraries through the main window's Export and Import buttons, answering
''' each file dialog and material dialog by control name. FullLibrary builds one row for each of the
''' eight material types from shared XML fragments. Export selects a tab by indexing TabPages with
''' the Constants.Files value, and Import picks the type by that same value in lstFileType, so both
''' lists are taken to follow the enum's order. Further tests cover the units in exported text,
''' refusal of a file for another type, defaults for short lines, finding the delimiter inside text
''' fields, and the global units after a refused export.
''' </summary>
Public Class ImportExportTests

    ''' <summary>
    ''' Fields that every material type shares; each table gets one row from it, with ID 1.
    ''' </summary>
    Private Const Common As String = "<Supplier>Acme</Supplier><SupplierDescription>Acme stock</SupplierDescription><Description>Row one</Description><StockNumber>S-1</StockNumber><Type>Std</Type><Cost>2.5</Cost><Tolerance>7</Tolerance><LeadTime>3</LeadTime><Note1>n1</Note1><Note2>n2</Note2><Note3>n3</Note3><Note4>n4</Note4><Note5>n5</Note5><Size>A4</Size><ID>1</ID>"
    ''' <summary>
    ''' Dielectric fields shared by RCC, PrePreg and Cores. Thicknesses are in microns; for example,
    ''' 101.6 is 4 mils.
    ''' </summary>
    Private Const Dielectric As String = "<BaseThickness>101.6</BaseThickness><FinishedThickness>88.9</FinishedThickness><DielectricConstant>4.2</DielectricConstant><ResinContent>55</ResinContent><Tg>170</Tg><Td>340</Td><CAFResistance>2</CAFResistance><ZAxisExpansion>3.1</ZAxisExpansion><ExcessResin>5</ExcessResin>"

    Private Shared Function FullLibrary() As MaterialsLibrary
        Dim objLibrary As New MaterialsLibrary
        objLibrary.LoadLibrary(WriteLibrary( _
            "<Foils>" & Common & "<CuThickness>35.56</CuThickness></Foils>" & _
            "<RCC>" & Common & "<CuThickness>17.78</CuThickness>" & Dielectric & "</RCC>" & _
            "<PrePreg>" & Common & Dielectric & "</PrePreg>" & _
            "<Cores>" & Common & "<UpperCuThickness>35.56</UpperCuThickness><LowerCuThickness>17.78</LowerCuThickness>" & Dielectric & "</Cores>" & _
            "<SolderMasks>" & Common & "<MaskThickness>20.32</MaskThickness><DielectricConstant>3.5</DielectricConstant><Colour>Green</Colour></SolderMasks>" & _
            "<Idents>" & Common & "<InkThickness>15.24</InkThickness><Colour>White</Colour></Idents>" & _
            "<Peelables>" & Common & "<InkThickness>304.8</InkThickness><Colour>Blue</Colour></Peelables>" & _
            "<Coverlays>" & Common & "<BaseThickness>25.4</BaseThickness><FinishedThickness>50.8</FinishedThickness><DielectricConstant>3.4</DielectricConstant></Coverlays>"), True)
        Return objLibrary
    End Function

    ''' <summary>
    ''' Indexed by the Constants.Files value in Export and in the loop from Foils to Coverlays, so
    ''' the eight entries must stay in that enum's order.
    ''' </summary>
    Private Shared ReadOnly TabPages() As String = {"tbpFoils", "tbpRCC", "tbpPrepregs", "tbpCores", "tbpSoldermasks", "tbpIdents", "tbpPeelables", "tbpCoverlays"}

    ''' <summary>
    ''' The material type's tab, the Export button, the export dialog answered with the units and
    ''' delimiter buttons and OK, and a new file.
    ''' </summary>
    Private Shared Function Export(ByVal frmMain As Form, ByVal filFile As Constants.Files, ByVal strUnits As String, ByVal strDelimiter As String) As String
        Dim strFile As String = NewFileName(".csv")
        ' The selected tab decides which material type is exported.
        CType(FindControl(frmMain, "TabControl1"), TabControl).SelectedTab = CType(FindControl(frmMain, TabPages(filFile)), TabPage)
        ' Both answerers are armed before the Export button is clicked. The export dialog gets the
        ' units, the delimiter and OK, and the file dialog gets the new path.
        AnswerFileDialogs(New String() {strFile}, Sub() AnswerDialogs(Of frmExportLibrary)(Sub(f)
                                                                                              CType(FindControl(f, strUnits), RadioButton).Checked = True
                                                                                              CType(FindControl(f, strDelimiter), RadioButton).Checked = True
                                                                                              Click(f, "btnOK")
                                                                                          End Sub, Sub() ClickToolBarButton(frmMain, 7)))
        Return strFile
    End Function

    ''' <summary>
    ''' The Import button, the import dialog answered with the material type, the delimiter button
    ''' and mils, Apply and the file, then Cancel.
    ''' </summary>
    Private Shared Sub Import(ByVal frmMain As Form, ByVal filFile As Constants.Files, ByVal strDelimiter As String, ByVal strFile As String)
        AnswerFileDialogs(New String() {strFile}, Sub() AnswerDialogs(Of frmImport)(Sub(f)
                                                                                       ' The list index is the Constants.Files value, so
                                                                                       ' the list order has to match the enum.
                                                                                       CType(FindControl(f, "lstFileType"), ListBox).SelectedIndex = filFile
                                                                                       CType(FindControl(f, strDelimiter), RadioButton).Checked = True
                                                                                       ' Import always reads mils, which matches the rbMils
                                                                                       ' export in the round-trip test and the mils values
                                                                                       ' in the short-line test.
                                                                                       CType(FindControl(f, "rbMils"), RadioButton).Checked = True
                                                                                       ' Apply runs the import with the chosen file, and
                                                                                       ' Cancel closes the dialog afterwards.
                                                                                       Click(f, "btnApply")
                                                                                       CType(FindControl(f, "btnCancel"), Button).PerformClick()
                                                                                   End Sub, Sub() ClickToolBarButton(frmMain, 6)))
    End Sub

    ''' <summary>
    ''' Each material type exported in mils from one main window and imported from mils into
    ''' another gives back its rows; thicknesses come back within the mask's rounding.
    ''' </summary>
    <Fact>
    Public Sub EveryMaterialTypeComesBackFromAnExportInMils()
        OnUiThread(Sub()
                       StartProgram()
                       Dim frmSource As frmMaterialsLibrary = ShowMainWindow(FullLibrary())
                       Dim frmTarget As frmMaterialsLibrary = ShowMainWindow(New MaterialsLibrary)
                       For filFile As Constants.Files = Constants.Files.Foils To Constants.Files.Coverlays
                           ' Each type is exported from the source window in mils with commas,
                           ' then imported into the target with the matching comma button.
                           Import(frmTarget, filFile, "cbxComma", Export(frmSource, filFile, "rbMils", "rbComma"))
                           Dim tblSource As DataTable = frmSource.MaterialsLibrary.Tables(filFile)
                           Dim tblBack As DataTable = frmTarget.MaterialsLibrary.Tables(filFile)
                           Assert.Equal(1, tblBack.Rows.Count)
                           For Each colSource As DataColumn In tblSource.Columns
                               Select Case colSource.ColumnName
                                   ' These three columns are left out of the comparison.
                                   Case "UseInAutoStack", "Outer", "PlanesBothSides"
                                   Case Else
                                       Dim objExpected As Object = tblSource.Rows(0)(colSource)
                                       Dim objActual As Object = tblBack.Rows(0)(colSource.ColumnName)
                                       ' Doubles must survive the mils round trip within 0.13 µm.
                                       ' For example, 35.56 µm is 1.4 mils and must come back
                                       ' between 35.43 and 35.69.
                                       If colSource.DataType Is GetType(Double) Then
                                           Assert.True(Math.Abs(CDbl(objExpected) - CDbl(objActual)) < 0.13, filFile.ToString & "." & colSource.ColumnName & ": " & objActual.ToString)
                                       Else
                                           ' Every other column must come back as the same text.
                                           Assert.Equal(objExpected.ToString, objActual.ToString)
                                       End If
                               End Select
                           Next
                       Next
                       frmSource.Close()
                       frmTarget.Close()
                   End Sub)
    End Sub

    ''' <summary>
    ''' The copper thickness of foils reaches the exported text in the chosen units.
    ''' </summary>
    <Fact>
    Public Sub FoilCopperIsWrittenInTheChosenUnits()
        OnUiThread(Sub()
                       StartProgram()
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(FullLibrary())
                       ' Millimetres with a tab delimiter: strLines(0) is the type header and
                       ' strLines(2) is the first data row.
                       Dim strLines() As String = File.ReadAllLines(Export(frmMain, Constants.Files.Foils, "rbMillimetres", "rbTab"))
                       Assert.Equal("*Foil" & vbTab, strLines(0))
                       ' CuThickness of 35.56 µm is 0.03556 mm, written rounded to three places as
                       ' 0.036 between the stock number and the tolerance.
                       Assert.Equal(String.Join(vbTab, "Std", "Acme", "Acme stock", "Row one", "S-1", "0.036", "7", "2.5", "3", "n1", "n2", "n3", "n4", "n5", "A4"), strLines(2))
                       frmMain.Close()
                   End Sub)
    End Sub

    ''' <summary>
    ''' The file's header names Cores, while Foils is chosen in the import dialog.
    ''' </summary>
    <Fact>
    Public Sub AFileForAnotherMaterialTypeIsRefused()
        OnUiThread(Sub()
                       StartProgram()
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(New MaterialsLibrary)
                       Dim strFile As String = WriteFile("*Cores," & vbCrLf & "Std,Acme,d,d,S,1,1,4,4,4" & vbCrLf, ".csv")
                       Dim arlMessages As ArrayList = AnswerMessageBoxes("OK", Sub() Import(frmMain, Constants.Files.Foils, "cbxComma", strFile))
                       ' Two messages are answered OK. The first names FOIL, and nothing is added
                       ' to Foils.
                       Assert.Equal(2, arlMessages.Count)
                       Assert.Contains("FOIL", arlMessages(0).ToString)
                       Assert.Equal(0, frmMain.MaterialsLibrary.Foils.Count)
                       frmMain.Close()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Lines that stop after the thickness fields take the defaults of ExtraMaterialsArrayToRow,
    ''' and each row gets its ID.
    ''' </summary>
    <Fact>
    Public Sub ShortLinesTakeTheDefaultsOfTheExtraFields()
        OnUiThread(Sub()
                       StartProgram()
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(New MaterialsLibrary)
                       ' A tab-separated Ident file: the first data line stops after Colour, and
                       ' the second carries two further fields, x and 4.
                       Dim strFile As String = WriteFile("*Ident" & vbTab & vbCrLf & "*Type" & vbTab & "Supplier" & vbCrLf & _
                           "Std" & vbTab & "Acme" & vbTab & "d" & vbTab & "White ink" & vbTab & "I-1" & vbTab & "0.6" & vbTab & "White" & vbCrLf & _
                           "Std" & vbTab & "Acme" & vbTab & "d" & vbTab & "Red ink" & vbTab & "I-2" & vbTab & "1" & vbTab & "Red" & vbTab & "x" & vbTab & "4" & vbCrLf, ".txt")
                       Import(frmMain, Constants.Files.IdentInks, "cbxTab", strFile)
                       Dim objLibrary As MaterialsLibrary = frmMain.MaterialsLibrary
                       Assert.Equal(2, objLibrary.Idents.Count)
                       Dim rowFirst As Dataset1.IdentsRow = objLibrary.Idents(0)
                       ' 0.6 imported as mils is 0.6 × 25.4 = 15.24 µm, checked to six places.
                       Assert.Equal(15.24, rowFirst.InkThickness, 6)
                       Assert.Equal("White", rowFirst.Colour)
                       ' Fields that the short line lacks take 0 or an empty string.
                       Assert.Equal(0.0, rowFirst.Tolerance)
                       Assert.Equal(0.0, rowFirst.Cost)
                       Assert.Equal(0.0, rowFirst.LeadTime)
                       Assert.Equal("", rowFirst.Note5)
                       Assert.Equal("", rowFirst.Size)
                       Assert.Equal(0.0, objLibrary.Idents(1).Tolerance)
                       ' On the longer line, Tolerance stays 0 and the trailing 4 lands in Cost.
                       Assert.Equal(4.0, objLibrary.Idents(1).Cost)
                       ' IDs are given in order, so the second row's ID is the text "2".
                       Assert.Equal("2", objLibrary.Idents(1).ID)
                       frmMain.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ARowHoldingTheDelimiterInATextFieldIsFound()
        StartProgram()
        Dim objLibrary As MaterialsLibrary = FullLibrary()
        ' Returns False until a text field holds the delimiter: a comma in Note4 is found, but the
        ' same row passes when the delimiter is a semicolon.
        Assert.False(PMLMaterial.TestRowForDelimiter(objLibrary.Cores(0), Constants.Files.Cores, ","))
        objLibrary.Cores(0).Note4 = "a,b"
        Assert.True(PMLMaterial.TestRowForDelimiter(objLibrary.Cores(0), Constants.Files.Cores, ","))
        Assert.False(PMLMaterial.TestRowForDelimiter(objLibrary.Cores(0), Constants.Files.Cores, ";"))
    End Sub

    ''' <summary>
    ''' Cancelling the export dialog shown again after a refused delimiter puts the units back.
    ''' </summary>
    <Fact>
    Public Sub ARefusedExportPutsTheUnitsBack()
        OnUiThread(Sub()
                       StartProgram()
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(FullLibrary())
                       ' A comma in Note1 makes a comma-delimited export refuse this row.
                       frmMain.MaterialsLibrary.Foils(0).Note1 = "a,b"
                       Dim arlMessages As ArrayList = Nothing
                       AnswerDialogs(Of frmExportLibrary)(Sub(f)
                                                              ' The first showing has the comma delimiter and
                                                              ' microns, so it is switched to mils and OK is
                                                              ' clicked. After the refusal, the dialog shows again
                                                              ' without that pair and is cancelled.
                                                              If f.Delimiter = "," AndAlso f.LibraryUnits = Miscellaneous.Units.eUnits.Micron Then
                                                                  CType(FindControl(f, "rbMils"), RadioButton).Checked = True
                                                                  Click(f, "btnOK")
                                                              Else
                                                                  Click(f, "btnCancel")
                                                              End If
                                                          End Sub, Sub() arlMessages = AnswerMessageBoxes("OK", Sub() ClickToolBarButton(frmMain, 7)))
                       Assert.Equal(1, arlMessages.Count)
                       ' Cancelling puts the global units back to microns, even though mils were
                       ' picked before the refusal.
                       Assert.Equal(Miscellaneous.Units.eUnits.Micron, MaterialsLibrary.GlobalUnits)
                       frmMain.Close()
                   End Sub)
    End Sub

End Class
