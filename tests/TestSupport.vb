Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared set-up for the tests: the resource managers the program's start sets, library files
''' written by the tests, and answering a modal dialog the way a user would.
''' </summary>
Public Module TestSupport

    Private blnStarted As Boolean

    ''' <summary>
    ''' Runs the start's first step once.
    ''' </summary>
    Public Sub StartProgram()
        If Not blnStarted Then
            SetResourceManagers.SetMyResourceManagers()
            blnStarted = True
        End If
        MaterialsLibrary.GlobalUnits = Miscellaneous.Units.eUnits.Micron
    End Sub

    Public Function WriteFile(ByVal strText As String, Optional ByVal strExtension As String = ".mlbx") As String
        Dim strFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & strExtension)
        File.WriteAllText(strFile, strText)
        Return strFile
    End Function

    ''' <summary>
    ''' A library file with the given table elements.
    ''' </summary>
    Public Function WriteLibrary(ByVal strRows As String, Optional ByVal blnVersion As Boolean = True) As String
        Return WriteFile("<?xml version=""1.0"" standalone=""yes""?><Dataset1>" & strRows & _
            IIf(blnVersion, "<File><Version>3.00</Version></File>", "").ToString & "</Dataset1>")
    End Function

    ''' <summary>
    ''' The start's last steps: the main window on the library, shown.
    ''' </summary>
    Public Function ShowMainWindow(ByVal objLibrary As MaterialsLibrary, Optional ByVal strFileName As String = "") As frmMaterialsLibrary
        frmMaterialsLibrary.LibraryFileName = strFileName
        Dim frmMain As New frmMaterialsLibrary
        frmMain.Library = objLibrary
        frmMain.Show()
        Application.DoEvents()
        Return frmMain
    End Function

    ''' <summary>
    ''' Clicks a toolbar button of the main window; 2 is Clear, 3 Load, 4 Save.
    ''' </summary>
    Public Sub ClickToolBarButton(ByVal frmMain As Form, ByVal intButton As Integer)
        Dim tlbLibrary As ToolBar = CType(FindControl(frmMain, "tlbLibrary"), ToolBar)
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(tlbLibrary, New Object() {New ToolBarButtonClickEventArgs(tlbLibrary.Buttons(intButton))})
    End Sub

    Public Function ShownTable(ByVal frmMain As Form, ByVal strTabPage As String) As DataTable
        Dim dgShown As DataGrid = CType(FindControl(frmMain, strTabPage).Controls(0), DataGrid)
        Return CType(dgShown.DataSource, DataTable)
    End Function

    Public Function FindControl(ByVal objParent As Control, ByVal strName As String) As Control
        Return objParent.Controls.Find(strName, True)(0)
    End Function

    ''' <summary>
    ''' Runs the test body on its own STA thread, as a program's UI thread, and rethrows what it
    ''' throws.
    ''' </summary>
    Public Sub OnUiThread(ByVal objBody As Action)
        Dim exFailure As Exception = Nothing
        Dim thrUi As New Thread(Sub()
                                    Try
                                        objBody()
                                    Catch ex As Exception
                                        exFailure = ex
                                    End Try
                                End Sub)
        thrUi.SetApartmentState(ApartmentState.STA)
        thrUi.Start()
        thrUi.Join()
        If exFailure IsNot Nothing Then Throw New Exception(exFailure.Message, exFailure)
    End Sub

    ''' <summary>
    ''' Each time a modal form of type T opens while objAction runs, objAnswer is called on it
    ''' from the form's own message loop, as a user would answer it.
    ''' </summary>
    Public Sub AnswerDialogs(Of T As Form)(ByVal objAnswer As Action(Of T), ByVal objAction As Action)
        Dim tmrAnswer As New System.Windows.Forms.Timer
        tmrAnswer.Interval = 50
        AddHandler tmrAnswer.Tick, Sub()
                                       For Each frmOpen As Form In Application.OpenForms
                                           If TypeOf frmOpen Is T AndAlso frmOpen.Visible AndAlso frmOpen.Tag Is Nothing Then
                                               frmOpen.Tag = "answered"
                                               objAnswer(CType(frmOpen, T))
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        tmrAnswer.Start()
        Try
            objAction()
        Finally
            tmrAnswer.Stop()
            tmrAnswer.Dispose()
        End Try
    End Sub

End Module
