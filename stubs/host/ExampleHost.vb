' Example host: stands in for the stack-up editor that opens the materials library's
' add/swap/browse dialog. It does the host's part and no more: loads a library, builds a small
' stack-up (foil, prepreg, core, prepreg, foil, with the core selected), assigns the dialog's
' filter collection, opens the dialog in the given mode on the given material type and prints
' what came back.
'
' usage: ExampleHost.exe library.mlbx ADD|SWAP|BROWSE|ASSELECT Foils|RCCs|PrePregs|Cores|SolderMasks|IdentInks|PeelableMasks|Coverlays [selected layer]
Imports JalsaTix
Imports PolarDerivedMaterials

Module ExampleHost

    Function Main(ByVal args() As String) As Integer
        Dim objLibrary As New MaterialsLibrary
        Dim filFile As Constants.Files
        If args.Length < 3 OrElse Not [Enum].TryParse(args(2), True, filFile) OrElse _
            (args(1).ToUpper = "ASSELECT" AndAlso Not objLibrary.Tables(filFile).Columns.Contains("UseInAutoStack")) Then
            Console.WriteLine("usage: ExampleHost.exe library.mlbx ADD|SWAP|BROWSE|ASSELECT <material type> [selected layer]")
            Return 2
        End If
        SetResourceManagers.SetMyResourceManagers()
        objLibrary.MaterialsLibraryFilename = args(0)
        objLibrary.LoadLibrary(args(0), True)
        Dim strMode As String = args(1).ToUpper
        frmAddSwapBrowseGeneric.colFilters = New FilterCollection

        Dim objStack As New CSTStackUp
        AddLayer(objStack, New CSTCore, objLibrary.Cores)
        AddLayer(objStack, New CSTPrepreg, objLibrary.PrePreg)
        AddLayer(objStack, New CSTFoil, objLibrary.Foils)
        objStack.SelectedMaterialIndex = objStack.Count \ 2
        If args.Length > 3 Then objStack.SelectedMaterialIndex = CInt(args(3))

        Dim frmDialog As frmAddSwapBrowseGeneric
        If strMode = "ASSELECT" Then
            frmDialog = New frmAddSwapBrowseGeneric(objLibrary, filFile, strMode)
        Else
            frmDialog = New frmAddSwapBrowseGeneric(objStack, objLibrary, filFile, strMode, False)
            frmDialog.MaterialName = New String() {"CSTFoil", "CSTRCC", "CSTPrePreg", "CSTCore", "CSTSolderMask", "CSTIdent", "CSTPeelable", "CSTCoverlay"}(filFile)
        End If
        frmDialog.FormName = strMode & " " & filFile.ToString
        Console.WriteLine("Dialog result: " & frmDialog.ShowDialog().ToString)

        Select Case strMode
            Case "BROWSE"
                Console.WriteLine("Browsed material: " & If(frmDialog.MaterialObject Is Nothing, "none", frmDialog.MaterialObject.ToString))
            Case "ASSELECT"
                For Each objRow As DataRow In objLibrary.Tables(filFile).Rows
                    Console.WriteLine(objRow("Description").ToString & ": UseInAutoStack=" & objRow("UseInAutoStack").ToString)
                Next
            Case Else
                For intLayer As Integer = 0 To objStack.Count - 1
                    Console.WriteLine(IIf(intLayer = objStack.SelectedMaterialIndex, "> ", "  ").ToString & intLayer & " " & objStack.StackUpCollection(intLayer).ToString)
                Next
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Puts the first material of the table in the middle of the stack-up, or around it.
    ''' </summary>
    Private Sub AddLayer(ByVal objStack As CSTStackUp, ByVal objMaterial As CSTMaterial, ByVal tblMaterials As DataTable)
        If tblMaterials.Rows.Count = 0 Then Return
        objMaterial.RowToObject(tblMaterials.Rows(0))
        objStack.SelectedMaterialIndex = 0
        objStack.AddMaterial(objMaterial, CSTStackUp.ADDPOSITION.Above, True)
    End Sub

End Module
