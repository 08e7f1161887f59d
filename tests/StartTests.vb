''' <summary>
''' Follows the start from a library file on disk to the main window, checking that the Foils grid
''' shows stored microns in the units set in GlobalUnits while the library keeps its micron values.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The start's path: a library file loads and the main window's Foils grid shows its rows in
    ''' the display units.
    ''' </summary>
    <Fact>
    Public Sub LibraryFileShowsInTheFoilsGridInDisplayUnits()
        OnUiThread(Sub()
                       StartProgram()
                       Dim strFile As String = WriteLibrary( _
                           "<Foils><Supplier>Acme</Supplier><Description>Half</Description><CuThickness>17.5</CuThickness><Tolerance>10</Tolerance><ID>1</ID></Foils>" & _
                           "<Foils><Supplier>Acme</Supplier><Description>One</Description><CuThickness>35</CuThickness><Tolerance>10</Tolerance><ID>2</ID></Foils>")
                       ' StartProgram resets the units to microns for every test, so setting mils
                       ' here does not carry over to later tests.
                       MaterialsLibrary.GlobalUnits = Miscellaneous.Units.eUnits.Mil
                       Dim objLibrary As New MaterialsLibrary
                       objLibrary.LoadLibrary(strFile, True)
                       Dim frmMain As frmMaterialsLibrary = ShowMainWindow(objLibrary, strFile)
                       Dim tblShown As DataTable = ShownTable(frmMain, "tbpFoils")
                       Assert.Equal(2, tblShown.Rows.Count)
                       ' The grid shows 17.5 microns divided by 25.4, which is 0.689, as 0.69, and
                       ' 35 as 1.38.
                       Assert.Equal(0.69, CDbl(tblShown.Rows(0)("CuThickness")))
                       Assert.Equal(1.38, CDbl(tblShown.Rows(1)("CuThickness")))
                       Assert.Equal(35.0, objLibrary.Foils(1).CuThickness)
                       ' The window's title is the file name passed to ShowMainWindow.
                       Assert.Equal(strFile, frmMain.Text)
                       frmMain.Close()
                   End Sub)
    End Sub

End Class
