''' <summary>
''' The start: sets the resource managers, loads the library named on the command line, if any,
''' and runs the main window on it.
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        SetResourceManagers.SetMyResourceManagers()
        Dim objLibrary As New MaterialsLibrary
        If args.Length > 0 Then
            objLibrary.MaterialsLibraryFilename = args(0)
            objLibrary.LoadLibrary(args(0), True)
        End If
        frmMaterialsLibrary.LibraryFileName = objLibrary.MaterialsLibraryFilename
        Dim frmMain As New frmMaterialsLibrary
        frmMain.Library = objLibrary
        Application.Run(frmMain)
    End Sub

End Module
