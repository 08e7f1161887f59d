' Edits the "Cores" table of a typed dataset through the form's BindingContext currency manager,
' which adds, deletes and steps through rows and keeps an "n of m" label current. The caller must
' set CurrentRecord before DataSet, because the DataSet setter reads the stored index to place the
' cursor. The setter keeps the passed set as a baseline and loads its rows into the form's own
' set. Adding, navigating and OK first run TestBoxes, which fills blank boxes and flags bad
' values. OK then compares the two sets as XML to report whether anything changed.
Imports System.Data
Imports System.Resources
Imports PolarFormControl

Partial Public Class frmDataCores
    Inherits System.Windows.Forms.Form
    Implements IMaterials

#Region "Class Variables"
    ' local variables for this form
#End Region

#Region "Controls"
#End Region

#Region " Misc Methods "
    ''' <summary>
    ''' Deletes the row under the cursor only when the table has rows, then refreshes the position
    ''' label.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Me.BindingContext(objDataset1, "Cores").Count > 0 Then
            Me.BindingContext(objDataset1, "Cores").RemoveAt(Me.BindingContext(objDataset1, "Cores").Position)
            Me.objDataset1_PositionChanged()
        End If
    End Sub
    ''' <summary>
    ''' TestBoxes returns True on error, so a row is added only when validation passes. Values are
    ''' read before the position moves, because the bound boxes then show the new row.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If Not TestBoxes() = True Then
            Dim strSupplier As String = editSupplier.Text
            Dim strSupplierDescription As String = editSupplierDescription.Text
            Dim strDescription As String = editDescription.Text
            Dim strType As String = editType.Text
            Dim strStockNumber As String = editStockNumber.Text
            Dim dblUpperCuThickness As Double = editUpperCuThickness.Number
            Dim dblLowerCuThickness As Double = editLowerCuThickness.Number
            Dim dblBaseThickness As Double = editBaseThickness.Number
            Dim strDielectricConstant As String = editDielectricConstant.Text
            Dim strResinContent As String = editResinContent.Text
            Dim dblFinishedThickness As Double = editFinishedThickness.Number
            Dim strTg As String = editTg.Text
            Dim strTd As String = editTd.Text
            Dim strCAFResistance As String = editCAFResistance.Text
            Dim strZAxisExpansion As String = editZAxisExpansion.Text
            Dim strCost As String = editCost.Text
            Try
                ' Commits pending edits to the current row before a new one is appended.
                Me.BindingContext(objDataset1, "Cores").EndCurrentEdit()
                Dim objNewRow As Dataset1.CoresRow
                objNewRow = objDataset1.Cores.NewCoresRow
                ' The ID is the highest ID plus one, e.g. IDs up to 5 give "6".
                objNewRow.ID = CStr(MaterialsLibrary.NextIDValue(objDataset1.Tables("Cores")))
                objNewRow.BaseThickness = dblBaseThickness
                ' CDbl throws on non-numeric text, because TestBoxes only sign-checks numeric
                ' entries. The catch then reports it and no row is added.
                objNewRow.CAFResistance = CDbl(strCAFResistance)
                objNewRow.Cost = CDbl(strCost)
                objNewRow.Description = strDescription
                objNewRow.DielectricConstant = CDbl(strDielectricConstant)
                objNewRow.FinishedThickness = dblFinishedThickness
                objNewRow.LowerCuThickness = dblLowerCuThickness
                objNewRow.ResinContent = CDbl(strResinContent)
                objNewRow.StockNumber = strStockNumber
                objNewRow.Supplier = strSupplier
                objNewRow.SupplierDescription = strSupplierDescription
                objNewRow.Td = CDbl(strTd)
                objNewRow.Tg = CDbl(strTg)
                objNewRow.Type = strType
                objNewRow.UpperCuThickness = dblUpperCuThickness
                objNewRow.ZAxisExpansion = CDbl(strZAxisExpansion)
                objDataset1.Cores.AddCoresRow(objNewRow)
                ' Assumes the new row is last, e.g. 4 rows grow to 5, the position becomes 4 and
                ' the label reads "5 of  5".
                Me.BindingContext(Me.objDataset1, "Cores").Position = objDataset1.Tables("Cores").Rows.Count - 1
            Catch ex As Exception
                ' Shows conversion or constraint errors; AddCoresRow is not reached, so the table
                ' is unchanged.
                MessageBox.Show(ex.Message)
            End Try
            ' Runs whether or not the add succeeded.
            Me.objDataset1_PositionChanged()
        End If
    End Sub
    ''' <summary>
    ''' EmptyTextBoxes skips validation when no row is current, otherwise blocks the move on a
    ''' validation error.
    ''' </summary>
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        If Not EmptyTextBoxes() = True Then
            Me.BindingContext(objDataset1, "Cores").Position = 0
            Me.objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If Not EmptyTextBoxes() = True Then
            Me.BindingContext(objDataset1, "Cores").Position = objDataset1.Tables("Cores").Rows.Count - 1
            Me.objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        If Not EmptyTextBoxes() = True Then
            ' The currency manager keeps the position within the list, so stepping back from the
            ' first row leaves it there.
            Me.BindingContext(objDataset1, "Cores").Position -= 1
            Me.objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        If Not EmptyTextBoxes() = True Then
            Me.BindingContext(objDataset1, "Cores").Position += 1
            Me.objDataset1_PositionChanged()
        End If
    End Sub
    ''' <summary>
    ''' Shows the one-based position and the row count, e.g. position 2 of 7 rows gives "3 of  7",
    ''' and an empty table gives "0 of  0".
    ''' </summary>
    Private Sub objDataset1_PositionChanged()
        lblNavLocation.Text = _
        (Me.BindingContext(objDataset1, "Cores").Position + 1).ToString() & _
        " of  " & _
        (Me.BindingContext(objDataset1, "Cores").Count).ToString
    End Sub
    Public WriteOnly Property CurrentRecord() As Integer Implements IMaterials.CurrentRecord
        Set(ByVal Value As Integer)
            ' Only stored here; the DataSet setter applies it as the initial position.
            mintCurrentRecord = Value
        End Set
    End Property
    Public Property DataSet() As DataSet Implements IMaterials.DataSet
        Get
            Return objDataset1
        End Get
        Set(ByVal Value As DataSet)
            ' The passed set is kept as the baseline that btnOK compares against. A set that is
            ' not a Dataset1 throws here.
            tempDataSet = CType(Value, Dataset1)
            ' Clearing first stops Merge from combining the new rows with ones loaded earlier.
            ' Edits then stay in objDataset1 and leave the baseline as it was passed.
            objDataset1.Clear()
            objDataset1.Merge(tempDataSet)
            Me.BindingContext(objDataset1, "Cores").Position = mintCurrentRecord

            ' Builds the same text as objDataset1_PositionChanged.
            lblNavLocation.Text = _
            (Me.BindingContext(objDataset1, "Cores").Position + 1).ToString() & _
            " of  " & _
            (Me.BindingContext(objDataset1, "Cores").Count).ToString
        End Set
    End Property
    Public ReadOnly Property DataBaseChanged() As Boolean Implements IMaterials.DataBaseChanged
        Get
            ' False until btnOK finds a difference; nothing here sets it back.
            Return blnChangedData
        End Get
    End Property
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not EmptyTextBoxes() = True Then
            Me.BindingContext(objDataset1, "Cores").EndCurrentEdit()
            ' Any difference in the XML of the two sets, including an added, edited or removed
            ' row, counts as a change.
            If Not tempDataSet.GetXml = objDataset1.GetXml Then
                blnChangedData = True
            End If

            Me.Close()
        End If
    End Sub
#End Region

#Region "Input Validation routines"
    ''' <summary>
    ''' Returns True when any check fails. The first pass fills blank boxes: text and note fields
    ''' get a single space, required measurements are flagged, and anything else becomes "0". The
    ''' second pass checks the sign of numeric entries. Only the form's direct child controls are
    ''' visited.
    ''' </summary>
    Private Function TestBoxes() As Boolean
        Dim blnError As Boolean
        Dim objTextBox As TextBox
        Dim objControl As Control
        Dim strName As String
        For Each objControl In Me.Controls
            If TypeOf objControl Is TextBox Then
                objTextBox = CType(objControl, TextBox)
                If objTextBox.Text = "" Then
                    Select Case objTextBox.Name 'Validate Non Numeric Fields
                        Case "editSupplier", _
                        "editSupplierDescription", _
                        "editStockNumber", _
                        "editDescription", _
                        "editType"
                            ' A single space keeps the field from staying blank.
                            objTextBox.Text = " "
                        Case "editNote1", _
                        "editNote2", _
                        "editNote3", _
                        "editNote4", _
                        "editNote5"
                            objTextBox.Text = " "
                        Case "editBaseThickness", _
                        "editFinishedThickness", _
                        "editDielectricConstant", _
                        "editUpperCuThickness", _
                        "editLowerCuThickness"
                            ' A blank required measurement always fails here, and its error stays
                            ' because the second pass skips non-numeric text.
                            If objTextBox.Text = "" Then blnError = True : ErrorProvider1.SetError(objControl, "Parameter Required") Else ErrorProvider1.SetError(objControl, "")
                        Case Else
                            ' For example, a blank cost becomes "0", which later converts to 0.
                            objTextBox.Text = "0"
                    End Select
                End If
            End If
        Next

        For Each objControl In Me.Controls
            If TypeOf objControl Is TextBox Then
                objTextBox = CType(objControl, TextBox)
                ' Text that is not numeric gets no sign check and no error here.
                If IsNumeric(objTextBox.Text) Then
                    strName = objTextBox.Name
                    Select Case (strName)
                        Case "editDielectricConstant"
                            ' Dielectric constant must be strictly positive, so "0" fails here but
                            ' would pass for cost below.
                            If CDbl(objTextBox.Text) <= 0 Then blnError = True : ErrorProvider1.SetError(objControl, rmMessageText.GetString("MustBePositive")) Else ErrorProvider1.SetError(objControl, "")
                        Case "editBaseThickness", _
                        "editCost", _
                         "editFinishedThickness", _
                         "editLeadTime", _
                         "editLowerCuThickness", _
                         "editResinContent", _
                         "editTolerance", _
                         "editUpperCuThickness"
                            ' These fields accept zero and reject negatives, with the message
                            ' taken from rmMessageText.
                            If CDbl(objTextBox.Text) < 0 Then blnError = True : ErrorProvider1.SetError(objControl, rmMessageText.GetString("MustBePositive")) Else ErrorProvider1.SetError(objControl, "")
                    End Select
                End If
            End If
        Next
        Return blnError
    End Function

    Private Function EmptyTextBoxes() As Boolean
        ' With no current row (position -1), this reports no error, so navigation and OK are not
        ' blocked.
        If Not (Me.BindingContext(objDataset1, "Cores").Position > -1) Then Return False
        Return TestBoxes()
    End Function

    ''' <summary>
    ''' Shared, so it can run before any form exists. It must run before TestBoxes needs
    ''' rmMessageText for a sign error. Assembly.Load throws if the named assembly cannot be found.
    ''' </summary>
    Public Shared Sub SetResourceManagers()
        myResources = System.Reflection.Assembly.Load("JalsaTix")
        rmMessageText = New System.Resources.ResourceManager("JalsaTix.LibraryStrings", myResources)
    End Sub
#End Region

    Private Sub frmDataCores_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
