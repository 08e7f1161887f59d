Imports System.Drawing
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

    ''' <summary>
    ''' A new file name in the temporary folder; the file does not exist yet.
    ''' </summary>
    Public Function NewFileName(Optional ByVal strExtension As String = ".mlbx") As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & strExtension)
    End Function

    Public Function WriteFile(ByVal strText As String, Optional ByVal strExtension As String = ".mlbx") As String
        Dim strFile As String = NewFileName(strExtension)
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
    Public Sub ClickToolBarButton(ByVal frmMain As Form, ByVal intButton As Integer, Optional ByVal strToolBar As String = "tlbLibrary")
        Dim tlbLibrary As ToolBar = CType(FindControl(frmMain, strToolBar), ToolBar)
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(tlbLibrary, New Object() {New ToolBarButtonClickEventArgs(tlbLibrary.Buttons(intButton))})
    End Sub

    ''' <summary>
    ''' Whether the main window counts the library as changed: Clear then asks to save first.
    ''' </summary>
    Public Function LibraryChanged(ByVal frmMain As frmMaterialsLibrary) As Boolean
        Return AnswerMessageBoxes("Cancel", Sub() ClickToolBarButton(frmMain, 2)).Count = 1
    End Function

    Public Function ShownTable(ByVal frmMain As Form, ByVal strTabPage As String) As DataTable
        Dim dgShown As DataGrid = CType(FindControl(frmMain, strTabPage).Controls(0), DataGrid)
        Return CType(dgShown.DataSource, DataTable)
    End Function

    ''' <summary>
    ''' Clicks row intRow of the grid on the tab page, as a user would, and answers the detail
    ''' dialog that opens with objAnswer.
    ''' </summary>
    Public Sub ClickGridRow(ByVal frmMain As Form, ByVal strTabPage As String, ByVal intRow As Integer, ByVal objAnswer As Action(Of Form))
        CType(FindControl(frmMain, "TabControl1"), TabControl).SelectedTab = CType(FindControl(frmMain, strTabPage), TabPage)
        Application.DoEvents()
        Dim dgGrid As DataGrid = CType(FindControl(frmMain, strTabPage).Controls(0), DataGrid)
        AnswerForms(Function(f) f.GetType.Name.StartsWith("frmData"), objAnswer, Sub() ClickCell(dgGrid, intRow))
    End Sub

    ''' <summary>
    ''' Clicks the first cell of row intRow of the grid, as a user would.
    ''' </summary>
    Public Sub ClickCell(ByVal dgGrid As DataGrid, ByVal intRow As Integer)
        dgGrid.CurrentRowIndex = intRow
        Dim rctCell As Rectangle = dgGrid.GetCellBounds(intRow, 0)
        Dim objClick As New MouseEventArgs(MouseButtons.Left, 1, rctCell.X + 2, rctCell.Y + 2, 0)
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgGrid, New Object() {objClick})
    End Sub

    ''' <summary>
    ''' Moves the focus to the box and types the text into it, as a user would.
    ''' </summary>
    Public Sub TypeInto(ByVal frmForm As Form, ByVal strBox As String, ByVal strText As String)
        Dim txtBox As Control = FindControl(frmForm, strBox)
        txtBox.Select()
        Application.DoEvents()
        txtBox.Text = strText
    End Sub

    ''' <summary>
    ''' Moves the focus to the button, which validates the box that had it, and clicks it.
    ''' </summary>
    Public Sub Click(ByVal frmForm As Form, ByVal strButton As String)
        Dim btnClicked As Button = CType(FindControl(frmForm, strButton), Button)
        btnClicked.Select()
        Application.DoEvents()
        btnClicked.PerformClick()
    End Sub

    ''' <summary>
    ''' The error text a form's ErrorProvider1 shows beside a control.
    ''' </summary>
    Public Function ErrorText(ByVal frmForm As Form, ByVal strControl As String) As String
        Dim objProvider As ErrorProvider = CType(frmForm.GetType.GetProperty("ErrorProvider1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(frmForm), ErrorProvider)
        Return objProvider.GetError(FindControl(frmForm, strControl))
    End Function

    Public Function FindControl(ByVal objParent As Control, ByVal strName As String) As Control
        Return objParent.Controls.Find(strName, True)(0)
    End Function

    ''' <summary>
    ''' Runs the test body on its own STA thread, as a program's UI thread, and rethrows what it
    ''' throws. A message box that the test does not answer itself fails the test.
    ''' </summary>
    Public Sub OnUiThread(ByVal objBody As Action)
        Dim exFailure As Exception = Nothing
        Dim arlUnexpected As New ArrayList
        Dim thrUi As New Thread(Sub()
                                    Try
                                        AnswerForms(Function(f) f.GetType.Name = "MessageBoxForm", _
                                                    Sub(f)
                                                        arlUnexpected.Add(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
                                                        f.Close()
                                                    End Sub, objBody, 1000)
                                    Catch ex As Exception
                                        exFailure = ex
                                    End Try
                                End Sub)
        thrUi.SetApartmentState(ApartmentState.STA)
        thrUi.Start()
        thrUi.Join()
        If exFailure IsNot Nothing Then Throw New Exception(exFailure.Message, exFailure)
        If arlUnexpected.Count > 0 Then Throw New Exception("Unexpected message: " & arlUnexpected(0).ToString)
    End Sub

    ''' <summary>
    ''' Each time a modal form of type T opens while objAction runs, objAnswer is called on it
    ''' from the form's own message loop, as a user would answer it.
    ''' </summary>
    Public Sub AnswerDialogs(Of T As Form)(ByVal objAnswer As Action(Of T), ByVal objAction As Action)
        AnswerForms(Function(f) TypeOf f Is T, Sub(f) objAnswer(CType(f, T)), objAction)
    End Sub

    ''' <summary>
    ''' Answers each file dialog that opens while objAction runs with the next of the file names,
    ''' typed into its file name box and confirmed.
    ''' </summary>
    Public Sub AnswerFileDialogs(ByVal strFiles() As String, ByVal objAction As Action)
        Dim intNext As Integer = 0
        AnswerForms(Function(f) f.GetType.Name = "DialogForm", _
                    Sub(f)
                        For Each objControl As Control In f.Controls
                            If TypeOf objControl Is ComboBox AndAlso CType(objControl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                                objControl.Text = strFiles(intNext)
                            End If
                        Next
                        intNext += 1
                        For Each objControl As Control In f.Controls
                            If TypeOf objControl Is Button AndAlso (objControl.Text = "Save" OrElse objControl.Text = "Open") Then
                                CType(objControl, Button).PerformClick()
                                Exit For
                            End If
                        Next
                    End Sub, objAction)
    End Sub

    ''' <summary>
    ''' Answers each message box that opens while objAction runs by clicking the given button, and
    ''' returns the messages in the order they were shown.
    ''' </summary>
    Public Function AnswerMessageBoxes(ByVal strButton As String, ByVal objAction As Action) As ArrayList
        Dim arlMessages As New ArrayList
        AnswerForms(Function(f) f.GetType.Name = "MessageBoxForm", _
                    Sub(f)
                        arlMessages.Add(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
                        For Each objControl As Control In f.Controls
                            If objControl.Text = strButton Then CType(objControl, Button).PerformClick()
                        Next
                    End Sub, objAction)
        Return arlMessages
    End Function

    Private Sub AnswerForms(ByVal objIsWanted As Func(Of Form, Boolean), ByVal objAnswer As Action(Of Form), ByVal objAction As Action, _
                            Optional ByVal intInterval As Integer = 50)
        Dim tmrAnswer As New System.Windows.Forms.Timer
        tmrAnswer.Interval = intInterval
        AddHandler tmrAnswer.Tick, Sub()
                                       For Each frmOpen As Form In Application.OpenForms
                                           If objIsWanted(frmOpen) AndAlso frmOpen.Visible AndAlso frmOpen.Tag Is Nothing Then
                                               frmOpen.Tag = "answered"
                                               objAnswer(frmOpen)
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
