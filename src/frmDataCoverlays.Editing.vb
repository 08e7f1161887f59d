#Region " Imports statements "

Imports System.ComponentModel
Imports System.Reflection
Imports System.Resources

#End Region

<Serializable()> _
Partial Public Class frmDataCoverlays
    Inherits System.Windows.Forms.Form
    Implements IMaterials

#Region " Declarations "

#End Region

#Region " Delete, Add, and Navigation button functionality "

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Ensures that valid data can be deleted
        If BindingContext(objDataset1, "Coverlays").Count > 0 Then
            ' The Count check keeps RemoveAt from running on an empty list. After removal, the
            ' currency manager moves to a neighbouring record.
            BindingContext(objDataset1, "Coverlays").RemoveAt(BindingContext(objDataset1, "Coverlays").Position)
            ' Update the record location at bottom of screen
            objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' First test to make sure there are no improper entries
        If TestBoxes() Then Exit Sub
        ' Extract data from changed field
        Dim strSupplier As String = editSupplier.Text
        Dim strSupplierDescription As String = editSupplierDescription.Text
        Dim strDescription As String = editDescription.Text
        Dim strType As String = editType.Text
        Dim strStockNumber As String = editStockNumber.Text
        Dim dblBaseThickness As Double = editBaseThickness.Number
        Dim strDielectricConstant As String = editDielectricConstant.Text
        Dim dblFinishedThickness As Double = editFinishedThickness.Number
        Dim strCost As String = editCost.Text
        Try
            ' Add a new row and set ID equal to it
            Me.BindingContext(objDataset1, "Coverlays").EndCurrentEdit()
            ' The pending edit was committed just above, so changes to the displayed record are
            ' kept before the new row is built.
            Dim NewRow As Dataset1.CoverlaysRow = objDataset1.Coverlays.NewCoverlaysRow()
            ' Set ID equal to the highest ID in the table plus one
            NewRow.ID = CStr(MaterialsLibrary.NextIDValue(objDataset1.Tables("Coverlays")))
            ' Assign values to the data fields from this row
            NewRow.BaseThickness = dblBaseThickness
            ' CDbl throws on text that is not numeric. The Catch below then shows the message, and
            ' no row is added.
            NewRow.Cost = CDbl(strCost)
            NewRow.Description = strDescription
            NewRow.DielectricConstant = CDbl(strDielectricConstant)
            NewRow.FinishedThickness = dblFinishedThickness
            NewRow.StockNumber = strStockNumber
            NewRow.Supplier = strSupplier
            NewRow.SupplierDescription = strSupplierDescription
            NewRow.Type = strType
            ' Add this row to the dataset, before updating data in Access database
            objDataset1.Coverlays.AddCoverlaysRow(NewRow)
            ' Add assures database update, but it doesn't increment (or set)
            ' BindingContext to the index of its internal records, so we set the
            ' BindingContext index here. It is set the the last record
            Me.BindingContext(objDataset1, "Coverlays").Position = objDataset1.Tables("Coverlays").Rows.Count - 1
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        End Try
        ' Call PositionChanged to set record count at bottom of screen
        objDataset1_PositionChanged()
    End Sub
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        ' First test to make sure there are no improper entries
        If EmptyTextBoxes() Then Exit Sub
        Me.BindingContext(objDataset1, "Coverlays").Position = 0
        objDataset1_PositionChanged()
    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' First test to make sure there are no improper entries
        If EmptyTextBoxes() Then Exit Sub
        ' Last record
        Me.BindingContext(objDataset1, "Coverlays").Position = _
            objDataset1.Tables("Coverlays").Rows.Count - 1
        ' On an empty table this assigns -1.
        objDataset1_PositionChanged()
    End Sub
    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        ' First test to make sure there are no improper entries
        If EmptyTextBoxes() Then Exit Sub
        ' The currency manager keeps Position within range, so pressing Previous on the first
        ' record leaves it unchanged.
        Me.BindingContext(objDataset1, "Coverlays").Position -= 1
        objDataset1_PositionChanged()
    End Sub
    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        ' First test to make sure there are no improper entries
        If EmptyTextBoxes() Then Exit Sub
        ' Pressing Next on the last record likewise leaves the position unchanged.
        Me.BindingContext(objDataset1, "Coverlays").Position += 1
        objDataset1_PositionChanged()
    End Sub

    Private Sub objDataset1_PositionChanged()
        ' The position is shown counting from 1, with two spaces before the count. For example,
        ' position 0 of 5 records shows "1 of  5".
        lblNavLocation.Text = (Me.BindingContext(objDataset1, _
            "Coverlays").Position + 1).ToString() & " of  " & _
            Me.BindingContext(objDataset1, "Coverlays").Count.ToString()
    End Sub

#End Region

#Region " Properties and Subroutines "

    ' The following property is set by the calling program to synchronise the
    ' record count on this form with the form from which it is being called
    Public WriteOnly Property CurrentRecord() As Integer Implements IMaterials.CurrentRecord
        Set(ByVal Value As Integer)
            ' This value is only read when the DataSet property is set.
            mintCurrentRecord = Value
        End Set
    End Property
    ' The following property reports and update events to the calling library form.
    ' It is triggered by any add, change or deletion to the database, and cause
    ' frmLibrary to reread the dataset and update the selection ID column content
    Public ReadOnly Property DataBaseChanged() As Boolean Implements IMaterials.DataBaseChanged
        Get
            Return blnChangedData
        End Get
    End Property
    ' This property is required by IMaterials to set the MaterialList DataSet
    ' in this form to the DataSet in frmLibrary.
    ' Note that another form must exist on startup to provide the original
    ' (empty) MaterialList Dataset that can be used to fill the list from the
    ' database
    Public Property DataSet() As System.Data.DataSet Implements IMaterials.DataSet
        Get
            Return objDataset1
        End Get
        Set(ByVal Value As System.Data.DataSet)
            ' If the calling form sets the value of the DataSet, this Set routine
            ' sets the local objDataset1 to the passed dataset. A tempDataSet is
            ' used to preserve the dataset for later use in determining if the
            ' data has been changed here
            tempDataSet = CType(Value, Dataset1)
            ' The form keeps its own bound objDataset1, so its controls keep their bindings. It is
            ' cleared first so rows from an earlier assignment are not left behind. tempDataSet
            ' keeps the passed dataset, which OK compares against. A value that is not a Dataset1
            ' makes the CType above throw.
            objDataset1.Clear()
            objDataset1.Merge(tempDataSet)
            ' This uses mintCurrentRecord, so CurrentRecord must be set before DataSet for the
            ' caller's record to be shown.
            Me.BindingContext(objDataset1, "Coverlays").Position = mintCurrentRecord
            lblNavLocation.Text = (Me.BindingContext(objDataset1, _
                "Coverlays").Position + 1).ToString() & " of  " & _
                Me.BindingContext(objDataset1, "Coverlays").Count.ToString()
        End Set
    End Property
#End Region

#Region " Validation routines "

    ' Test for empty and non-numeric inputs and Errorprovider and text cues if errant data found
    ' Note that SetError must clear error conditions when OK
    Private Function TestBoxes() As Boolean
        ' The result is True if any box failed. It is never set back to False, and both loops
        ' always finish, so every box gets its error icon set or cleared on each call.
        Dim objTextBox As TextBox
        Dim control1 As Control
        Dim strTest As String
        ' Me.Controls holds only the form's direct children, so text boxes inside containers are
        ' not checked here.
        For Each control1 In Me.Controls
            If TypeOf control1 Is TextBox Then
                objTextBox = CType(control1, TextBox)
                If objTextBox.Text = "" Then
                    Select Case objTextBox.Name
                        ' A blank text field is filled with a single space, so it never raises an
                        ' error.
                        Case "editSupplier", "editSupplierDescription", "editStockNumber", "editDescription", "editType"
                            ' Supplier, SupplierDescription and Type must contain text
                            objTextBox.Text = " "
                        Case "editNote1", "editNote2", "editNote3", "editNote4", "editNote5"
                            ' Remaining fields (other than numbers) are user notes may be left blank
                            objTextBox.Text = " "
                        Case "editBaseThickness", "editFinishedThickness", "editDielectricConstant"
                            ' These fields are required, so test for entry here or in next loop
                            If objTextBox.Text = "" Then
                                ErrorProvider1.SetError(control1, "Parameter Required")
                                TestBoxes = True
                            Else
                                ErrorProvider1.SetError(control1, "")
                            End If
                        ' For example, a blank cost, tolerance or lead time becomes "0", which
                        ' then passes the sign test below.
                        Case Else
                            ' All other fields can be set to 0
                            objTextBox.Text = CStr(0)
                    End Select
                End If
            End If
        Next
        'test for positive entry and that dielectric constant is not zero
        For Each control1 In Me.Controls
            If TypeOf control1 Is TextBox Then
                objTextBox = CType(control1, TextBox)
                ' Non-numeric text raises no error in this loop, so CDbl can still throw on it
                ' later when a row is added.
                If objTextBox.Text <> "" AndAlso IsNumeric(objTextBox.Text) Then
                    ' Test for editing field name
                    strTest = objTextBox.Name
                    Select Case strTest
                        Case "editDielectricConstant"
                            ' Zero is rejected for the dielectric constant. The fields below only
                            ' reject negative values, so zero is allowed for them.
                            If CDbl(objTextBox.Text) <= 0 Then
                                ErrorProvider1.SetError(control1, rmMessageText.GetString("MustBePositive"))
                                TestBoxes = True
                            Else
                                ErrorProvider1.SetError(control1, "")
                            End If
                        Case "editBaseThickness", "editCost", "editFinishedThickness", _
                                "editLeadTime", "editTolerance"
                            ' Entries must be positive
                            If CDbl(objTextBox.Text) < 0 Then
                                ErrorProvider1.SetError(control1, rmMessageText.GetString("MustBePositive"))
                                TestBoxes = True
                            Else
                                ErrorProvider1.SetError(control1, "")
                            End If
                    End Select
                End If
            End If
        Next
    End Function

    ' Come here if something changed. Most common situation is simple navigation
    Private Function EmptyTextBoxes() As Boolean
        ' Position is -1 only when the list has no records, and the function then returns False,
        ' so navigation and OK go ahead without running TestBoxes.
        If Not Me.BindingContext(objDataset1, "Coverlays").Position > -1 Then Exit Function
        ' Proceed if at least one record exists
        If TestBoxes() Then Return True
    End Function

#End Region

#Region " OK Button handling "

    ' Come here when the user changed something and clicked OK.
    ' Only user data entries are tested. Internal changes are not tested
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' First test to make sure there are no improper entries
        If EmptyTextBoxes() Then Exit Sub
        ' Save the current edit before comparing the data
        Me.BindingContext(objDataset1, "Coverlays").EndCurrentEdit()
        ' Check if changes were made, either formatting input data and index counters
        If Not tempDataSet.GetXml = objDataset1.GetXml Then
            ' The XML comparison flags any difference, including added or deleted rows. The flag
            ' is only set here, so closing the form any other way leaves DataBaseChanged False.
            blnChangedData = True
        End If
        Me.Close()
    End Sub

#End Region

#Region " Shared components "

    ' Provides resource managers and satellite assemblies for referral in
    ' routines in this form
    <NonSerialized()> Private Shared myResources As Assembly
    <NonSerialized()> Private Shared rmMessageText As ResourceManager
    ' One time setup routine for the form when previously called
    Public Shared Sub SetResourceManagers()
        ' Setup new resource assemblies and managers
        myResources = System.Reflection.Assembly.Load("JalsaTix")
        ' This must run before TestBoxes reports a negative entry, because rmMessageText is
        ' Nothing until then.
        rmMessageText = New ResourceManager("JalsaTix.LibraryStrings", myResources)
    End Sub

#End Region

End Class
