Imports Miscellaneous
Imports PolarFormControl

''' <summary>
''' The detail dialogs as the main window opens them: a click on a grid row.
''' </summary>
Public Class DetailDialogTests

    ''' <summary>
    ''' Thicknesses are whole mils written in microns at 25.4 µm a mil: base 101.6 is 4 mils and
    ''' finished 127 is 5. The tests read these values back from the shown grid and the dialog
    ''' boxes.
    ''' </summary>
    Private Const Dielectric As String = "<BaseThickness>101.6</BaseThickness><FinishedThickness>127</FinishedThickness><DielectricConstant>4.2</DielectricConstant><ResinContent>50</ResinContent><Tg>170</Tg><Td>340</Td><CAFResistance>1</CAFResistance><ZAxisExpansion>3</ZAxisExpansion><ExcessResin>5</ExcessResin>"
    ''' <summary>
    ''' Fields that every record below carries, whatever its table.
    ''' </summary>
    Private Const Extras As String = "<Supplier>Acme</Supplier><SupplierDescription>Acme stock</SupplierDescription><StockNumber>S</StockNumber><Type>Std</Type><Cost>2</Cost><Tolerance>10</Tolerance><LeadTime>3</LeadTime><Size>*</Size>"

    Private Shared Function OpenLibrary() As frmMaterialsLibrary
        StartProgram()
        ' Units are shared settings on two classes, the library and the number box. Both are set
        ' to mils here, and CloseLibrary puts both back to microns.
        MaterialsLibrary.GlobalUnits = Units.eUnits.Mil
        ctlNumericTextBox.GlobalUnits = Units.eUnits.Mil
        Dim objLibrary As New MaterialsLibrary
        ' The copper, mask and ink thicknesses are also whole hundredths of a mil: 35.56 µm is
        ' 1.40, 17.78 is 0.70, 25.4 is 1.00, 254 is 10.00 and 50.8 is 2.00. These are the strShown
        ' values of the first theory.
        objLibrary.LoadLibrary(WriteLibrary( _
            "<Cores>" & Extras & "<Description>C1</Description><UpperCuThickness>35.56</UpperCuThickness><LowerCuThickness>35.56</LowerCuThickness>" & Dielectric & "<ID>1</ID></Cores>" & _
            "<Cores>" & Extras & "<Description>C2</Description><UpperCuThickness>17.78</UpperCuThickness><LowerCuThickness>35.56</LowerCuThickness>" & Dielectric & "<ID>2</ID></Cores>" & _
            "<PrePreg>" & Extras & "<Description>P1</Description>" & Dielectric & "<ID>1</ID></PrePreg>" & _
            "<RCC>" & Extras & "<Description>R1</Description><CuThickness>17.78</CuThickness>" & Dielectric & "<ID>1</ID></RCC>" & _
            "<Foils>" & Extras & "<Description>F1</Description><CuThickness>35.56</CuThickness><ID>1</ID></Foils>" & _
            "<SolderMasks>" & Extras & "<Description>S1</Description><MaskThickness>25.4</MaskThickness><DielectricConstant>3.5</DielectricConstant><Colour>Green</Colour><ID>1</ID></SolderMasks>" & _
            "<SolderMasks>" & Extras & "<Description>S2</Description><MaskThickness>25.4</MaskThickness><DielectricConstant>3.5</DielectricConstant><Colour>Red</Colour><ID>2</ID></SolderMasks>" & _
            "<Idents>" & Extras & "<Description>I1</Description><InkThickness>25.4</InkThickness><Colour>White</Colour><ID>1</ID></Idents>" & _
            "<Peelables>" & Extras & "<Description>L1</Description><InkThickness>254</InkThickness><Colour>Blue</Colour><ID>1</ID></Peelables>" & _
            "<Coverlays>" & Extras & "<Description>V1</Description><BaseThickness>25.4</BaseThickness><FinishedThickness>50.8</FinishedThickness><DielectricConstant>3.4</DielectricConstant><ID>1</ID></Coverlays>"), True)
        Return ShowMainWindow(objLibrary)
    End Function

    Private Shared Sub CloseLibrary(ByVal frmMain As frmMaterialsLibrary)
        ' Both settings are shared, so without this reset they would carry mils into the next
        ' test. Callers run this in Finally, so the reset happens when an assert fails too.
        MaterialsLibrary.GlobalUnits = Units.eUnits.Micron
        ctlNumericTextBox.GlobalUnits = Units.eUnits.Micron
        frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' In each dialog, 3 mils typed into a thickness box of the first record and OK leave the
    ''' library holding it in microns, the grid showing it in mils, and the library changed.
    ''' </summary>
    <Theory>
    <InlineData("tbpCores", "Cores", "editBaseThickness", "BaseThickness", "4.00")>
    <InlineData("tbpPrepregs", "PrePreg", "editFinishedThickness", "FinishedThickness", "5.00")>
    <InlineData("tbpRCC", "RCC", "editCuThickness", "CuThickness", "0.70")>
    <InlineData("tbpFoils", "Foils", "editCuThickness", "CuThickness", "1.40")>
    <InlineData("tbpSoldermasks", "SolderMasks", "editMaskThickness", "MaskThickness", "1.00")>
    <InlineData("tbpIdents", "Idents", "editInkThickness", "InkThickness", "1.00")>
    <InlineData("tbpPeelables", "Peelables", "editInkThickness", "InkThickness", "10.00")>
    <InlineData("tbpCoverlays", "Coverlays", "editFinishedThickness", "FinishedThickness", "2.00")>
    Public Sub AThicknessTypedInMilsIsStoredInMicrons(ByVal strTabPage As String, ByVal strTable As String, ByVal strBox As String, ByVal strColumn As String, ByVal strShown As String)
        OnUiThread(Sub()
                       Dim frmMain As frmMaterialsLibrary = OpenLibrary()
                       Try
                           ClickGridRow(frmMain, strTabPage, 0, Sub(f)
                                                                    ' Traced for the prepreg row: finished thickness 127
                                                                    ' µm shows as 127 / 25.4 = "5.00" with two decimals.
                                                                    Assert.Equal(strShown, FindControl(f, strBox).Text)
                                                                    TypeInto(f, strBox, "3")
                                                                    Click(f, "btnOK")
                                                                End Sub)
                           ' Typing 3 stores 3 × 25.4 = 76.2 µm in the library's table. The
                           ' comparison is to six decimals to allow for rounding in the product,
                           ' while the table behind the grid holds the mil value 3.
                           Assert.Equal(76.2, CDbl(frmMain.MaterialsLibrary.Tables(strTable).Rows(0)(strColumn)), 6)
                           Assert.Equal(3.0, CDbl(ShownTable(frmMain, strTabPage).Rows(0)(strColumn)))
                           Assert.True(LibraryChanged(frmMain))
                       Finally
                           CloseLibrary(frmMain)
                       End Try
                   End Sub)
    End Sub

    ''' <summary>
    ''' Navigation, Add with a blank cost, and Delete of a saved core in the core dialog; after OK
    ''' the grid shows the rows that are left, and a core added later takes an ID still free.
    ''' </summary>
    <Fact>
    Public Sub CoresAreAddedAndDeletedInTheirDialog()
        OnUiThread(Sub()
                       Dim frmMain As frmMaterialsLibrary = OpenLibrary()
                       Try
                           ' The library is saved before the dialog opens, so the core deleted
                           ' below has already been written to a file.
                           frmMain.MaterialsLibrary.SaveLibrary(NewFileName())
                           ClickGridRow(frmMain, "tbpCores", 1, Sub(f)
                                                                    ' Opening on grid row 1 lands on the second of two
                                                                    ' records. The location text has two spaces after
                                                                    ' "of" and is matched exactly.
                                                                    Assert.Equal("2 of  2", FindControl(f, "lblNavLocation").Text)
                                                                    Click(f, "btnNavFirst")
                                                                    Assert.Equal("C1", FindControl(f, "editDescription").Text)
                                                                    TypeInto(f, "editCost", "")
                                                                    Click(f, "btnAdd")
                                                                    ' After Add there are three records, and the dialog
                                                                    ' shows the new one. The next two clicks go back to
                                                                    ' the first record and delete it, leaving two.
                                                                    Assert.Equal("3 of  3", FindControl(f, "lblNavLocation").Text)
                                                                    Click(f, "btnNavFirst")
                                                                    Click(f, "btnDelete")
                                                                    Assert.Equal("1 of  2", FindControl(f, "lblNavLocation").Text)
                                                                    Click(f, "btnOK")
                                                                End Sub)
                           Dim tblShown As DataTable = ShownTable(frmMain, "tbpCores")
                           ' The rows left are C2 and a record described C1. Its cost shows 0 from
                           ' the blanked cost box, and its base thickness shows 4 mils from 101.6
                           ' µm. The IDs asserted below show that the deleted record was ID 1, so
                           ' this C1 is the added record.
                           Assert.Equal(2, tblShown.Rows.Count)
                           Assert.Equal("C2", tblShown.Rows(0)("Description"))
                           Assert.Equal("C1", tblShown.Rows(1)("Description"))
                           Assert.Equal(0.0, CDbl(tblShown.Rows(1)("Cost")))
                           Assert.Equal(4.0, CDbl(tblShown.Rows(1)("BaseThickness")))
                           ClickGridRow(frmMain, "tbpCores", 0, Sub(f)
                                                                    Click(f, "btnAdd")
                                                                    Click(f, "btnOK")
                                                                End Sub)
                           Dim arlIDs As New ArrayList
                           For Each rowCore As DataRow In frmMain.MaterialsLibrary.Cores.Rows
                               arlIDs.Add(rowCore("ID"))
                           Next
                           ' After ID 1 was deleted, the cores held IDs 2 and 3, and the core
                           ' added now takes 4; ID 1 is not used again. The IDs are compared as
                           ' strings.
                           Assert.Equal(New Object() {"2", "3", "4"}, arlIDs.ToArray())
                       Finally
                           CloseLibrary(frmMain)
                       End Try
                   End Sub)
    End Sub

    ''' <summary>
    ''' A negative value is flagged and the move is refused until it is mended; in the ident and
    ''' peelable dialogs too.
    ''' </summary>
    <Theory>
    <InlineData("tbpCores", "editCost", "1 of  2")>
    <InlineData("tbpIdents", "editInkThickness", "1 of  1")>
    <InlineData("tbpPeelables", "editLeadTime", "1 of  1")>
    Public Sub ANegativeValueIsRefused(ByVal strTabPage As String, ByVal strBox As String, ByVal strLocation As String)
        OnUiThread(Sub()
                       Dim frmMain As frmMaterialsLibrary = OpenLibrary()
                       Try
                           ClickGridRow(frmMain, strTabPage, 0, Sub(f)
                                                                    TypeInto(f, strBox, "-1")
                                                                    Click(f, "btnAdd")
                                                                    ' Add after -1 leaves the location on record 1, so
                                                                    ' no record was added. Cores have two records and
                                                                    ' idents and peelables one each, hence "1 of  2"
                                                                    ' against "1 of  1".
                                                                    Assert.Equal(strLocation, FindControl(f, "lblNavLocation").Text)
                                                                    Assert.Equal("The value must be positive", ErrorText(f, strBox))
                                                                    TypeInto(f, strBox, "1")
                                                                    Click(f, "btnOK")
                                                                End Sub)
                           ' The column name is the box name without its four-letter "edit"
                           ' prefix: for example, editLeadTime gives LeadTime. The grid shows the
                           ' value 1 typed after mending.
                           Assert.Equal(1.0, CDbl(ShownTable(frmMain, strTabPage).Rows(0)(strBox.Substring(4))))
                       Finally
                           CloseLibrary(frmMain)
                       End Try
                   End Sub)
    End Sub

    ''' <summary>
    ''' A clicked row opens its own record: in the solder-mask dialog, and in a sorted grid, where
    ''' the row's place in the view is not its place in the table.
    ''' </summary>
    <Theory>
    <InlineData("tbpSoldermasks", "", 1, "S2")>
    <InlineData("tbpCores", "UpperCuThickness", 0, "C2")>
    Public Sub AClickedRowOpensItsOwnRecord(ByVal strTabPage As String, ByVal strSort As String, ByVal intRow As Integer, ByVal strDescription As String)
        OnUiThread(Sub()
                       Dim frmMain As frmMaterialsLibrary = OpenLibrary()
                       Try
                           ' An empty sort keeps the table's order, so solder-mask row 1 is S2.
                           ' Sorting the cores by UpperCuThickness puts C2 (17.78) ahead of C1
                           ' (35.56), so view row 0 is C2 while table row 0 is C1.
                           ShownTable(frmMain, strTabPage).DefaultView.Sort = strSort
                           ClickGridRow(frmMain, strTabPage, intRow, Sub(f)
                                                                         Assert.Equal(strDescription, FindControl(f, "editDescription").Text)
                                                                         Click(f, "btnOK")
                                                                     End Sub)
                       Finally
                           CloseLibrary(frmMain)
                       End Try
                   End Sub)
    End Sub

    ''' <summary>
    ''' Letters in a prepreg thickness box are not taken and don't stop the dialog.
    ''' </summary>
    <Fact>
    Public Sub LettersInAPrepregThicknessAreNotTaken()
        OnUiThread(Sub()
                       Dim frmMain As frmMaterialsLibrary = OpenLibrary()
                       Try
                           ClickGridRow(frmMain, "tbpPrepregs", 0, Sub(f)
                                                                       TypeInto(f, "editFinishedThickness", "abc")
                                                                       ' btnNavPrev is pressed on the first record, where
                                                                       ' no record comes before it.
                                                                       Click(f, "btnNavPrev")
                                                                       Click(f, "btnOK")
                                                                   End Sub)
                           ' The library's finished thickness afterwards is still Dielectric's 127
                           ' µm, so the letters never reached it.
                           Assert.Equal(127.0, frmMain.MaterialsLibrary.PrePreg(0).FinishedThickness)
                       Finally
                           CloseLibrary(frmMain)
                       End Try
                   End Sub)
    End Sub

End Class
