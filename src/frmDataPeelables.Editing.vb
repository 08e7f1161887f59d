' The form edits the Peelables table through text boxes bound by BindingContext to objDataset1, a
' copy the form holds of the dataset the caller passes in. A caller sets CurrentRecord, then
' assigns DataSet, which fills the copy, moves to that record and refreshes the "n of m" label.
' Navigation and OK first validate through EmptyTextBoxes and TestBoxes, which fill empty boxes
' with defaults and flag negative numbers, and they act only when no error is found. OK compares
' the XML of the original and the edited data to set DataBaseChanged.
Imports System.Reflection
Imports System.Resources

Partial Public Class frmDataPeelables
    Inherits System.Windows.Forms.Form
    Implements IMaterials
    ' This form is Peelables of Existing Materials Database 

    Public WriteOnly Property CurrentRecord() As Integer Implements IMaterials.CurrentRecord
        Set(ByVal Value As Integer)
            ' The stored value is only read when DataSet is next assigned, so it has to be set
            ' before DataSet.
            mintCurrentRecord = Value
        End Set
    End Property

    Public Shadows Property DataSet() As DataSet Implements IMaterials.DataSet
        Get
            Return (objDataset1)
        End Get
        Set(ByVal Value As DataSet)
            ' The passed dataset is kept as the baseline that btnOK_Click compares against; the
            ' form's edits go into objDataset1 only.
            tempDataSet = Value
            objDataset1.Clear()
            objDataset1.Merge(tempDataSet)
            ' Position is zero-based and the label adds one, so record index 2 in a table of 5
            ' rows shows "3 of  5".
            Me.BindingContext(objDataset1, "Peelables").Position = mintCurrentRecord
            lblNavLocation.Text = (Me.BindingContext(objDataset1, "Peelables").Position + 1).ToString & " of  " & Me.BindingContext(objDataset1, "Peelables").Count.ToString
        End Set
    End Property

    ''' <summary>
    ''' This is True only after OK found that the edited XML differs from the XML that was passed
    ''' in.
    ''' </summary>
    Public ReadOnly Property DataBaseChanged() As Boolean Implements IMaterials.DataBaseChanged
        Get
            Return (blnChangedData)
        End Get
    End Property

    ''' <summary>
    ''' This returns True when an error is found, so True means the input is not acceptable. The
    ''' first pass puts a space in empty text boxes listed by name and "0" in any other empty box.
    ''' The second pass then checks the numeric fields for negative values.
    ''' </summary>
    Private Function TestBoxes() As Boolean
        Dim boolErrorFound As Boolean
        Dim boxEntered As TextBox
        Dim myControl As Control
        Dim myNewControl As Control
        Dim strName As String

        ' Get each control on the Data Form 
        For Each myNewControl In Me.Controls

            If TypeOf myNewControl Is TextBox Then
                boxEntered = CType(myNewControl, TextBox)

                ' Check to see if the textbox is empty. 
                If boxEntered.Text = "" Then

                    Select Case boxEntered.Name
                        ' Change box text to " " if string 
                        Case "editSupplier", "editSupplierDescription", "editStockNumber", "editDescription", "editType", "editColour"
                            boxEntered.Text = " "

                            ' Change box text to " " if string 
                        Case "editNote1", "editNote2", "editNote3", _
                             "editNote4", "editNote5"
                            boxEntered.Text = " "

                            ' Change box text to " " if string 
                        Case "editColour"
                            boxEntered.Text = " "

                        Case Else
                            boxEntered.Text = 0
                    End Select
                End If
            End If
        Next myNewControl

        ' Test for negative numbers entered 
        For Each myControl In Me.Controls
            If TypeOf myControl Is TextBox Then
                boxEntered = CType(myControl, TextBox)

                ' IsNumeric keeps non-numeric text away from the Double conversion below, so such
                ' text is never reported as negative.
                If boxEntered.Text <> "" AndAlso IsNumeric(boxEntered.Text) Then
                    strName = boxEntered.Name

                    Select Case strName
                        Case "editInkThickness", "editCost", "editLeadTime"
                            If CType(boxEntered.Text, Double) < 0 Then
                                ' rmMessageText is only read here, so SetResourceManagers must
                                ' have run before a negative value is entered.
                                ErrorProvider1.SetError(myControl, rmMessageText.GetString("MustBePositive"))
                                boolErrorFound = True
                            Else
                                ' Clearing the error on a valid value removes a mark left by an
                                ' earlier failed check.
                                ErrorProvider1.SetError(myControl, "")
                            End If
                    End Select
                End If
            End If
        Next myControl

        Return (boolErrorFound)
    End Function

    ''' <summary>
    ''' With no current row (Position -1), AndAlso skips TestBoxes and the function returns the
    ''' default False, so navigation and OK are not blocked on an empty table.
    ''' </summary>
    Private Function EmptyTextBoxes() As Boolean
        ' Does not save information in the textboxes if check col is negative. 
        If Me.BindingContext(objDataset1, "Peelables").Position > -1 AndAlso TestBoxes() Then
            Return (True)
        End If
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If Not EmptyTextBoxes() Then
            ' Pending edits in the bound boxes are committed first; without this the XML compared
            ' below would not include the last typed change.
            Me.BindingContext(objDataset1, "Peelables").EndCurrentEdit()
            If tempDataSet.GetXml <> objDataset1.GetXml Then
                blnChangedData = True
            End If
            Me.Close()
        End If
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "Peelables").Position = Me.BindingContext(objDataset1, "Peelables").Position + 1
            ' The label is refreshed here because this routine does not handle a binding event.
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "Peelables").Position = Me.BindingContext(objDataset1, "Peelables").Position - 1
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If Not EmptyTextBoxes() Then
            ' The last row is Rows.Count - 1, for example index 4 when there are 5 rows.
            Me.BindingContext(objDataset1, "Peelables").Position = objDataset1.Tables("Peelables").Rows.Count - 1
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "Peelables").Position = 0
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub objDataset1_PositionChanged()
        lblNavLocation.Text = (Me.BindingContext(objDataset1, "Peelables").Position + 1).ToString & " of  " & Me.BindingContext(objDataset1, "Peelables").Count.ToString
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim strCost As String
        Dim strDescription As String
        Dim strStockNumber As String
        Dim strSupplier As String
        Dim strSupplierDescription As String
        Dim strType As String
        Dim strInkThickness As Double
        Dim strColour As String

        ' Unlike the navigation buttons, Add calls TestBoxes directly, so the check runs even when
        ' there is no current row.
        If TestBoxes() Then
            Return
        End If
        ' Retrieves all of the strings from the Data Form 
        strSupplier = editSupplier.Text
        strSupplierDescription = editSupplierDescription.Text
        strDescription = editDescription.Text
        strType = editType.Text
        strStockNumber = editStockNumber.Text
        strInkThickness = editInkThickness.Number
        strColour = editColour.Text
        strCost = editCost.Text


        Try
            ' Ends the current edit on the data binding, adds the data into objDataset1, and moves the row to the last entry. 

            Me.BindingContext(objDataset1, "Peelables").EndCurrentEdit()
            ' The values above were read from the boxes before this row is built, and the row is
            ' filled from those values.
            Dim newRecord As Dataset1.PeelablesRow = objDataset1.Peelables.NewPeelablesRow()
            ' The ID is one past the highest ID. For example, with IDs up to 4 the new row gets
            ' ID 5.
            newRecord.ID = MaterialsLibrary.NextIDValue(objDataset1.Tables("Peelables"))
            newRecord.Cost = strCost
            newRecord.Description = strDescription
            newRecord.StockNumber = strStockNumber
            newRecord.Supplier = strSupplier
            newRecord.SupplierDescription = strSupplierDescription
            newRecord.Type = strType
            newRecord.Colour = strColour
            newRecord.InkThickness = strInkThickness

            objDataset1.Peelables.AddPeelablesRow(newRecord)
            ' The new row is appended to the end of the table, so moving to the last index makes
            ' it the record shown.
            Me.BindingContext(objDataset1, "Peelables").Position = objDataset1.Tables("Peelables").Rows.Count - 1
        Catch exc As Exception

            ' Displays an error message if the exception is thrown.

            MessageBox.Show(exc.Message)
        End Try
        ' The label is refreshed even when the add failed, and the position then stays where it
        ' was.
        objDataset1_PositionChanged()
    End Sub

    ''' <summary>
    ''' The delete runs without validation or confirmation, and after RemoveAt the label shows the
    ''' position the binding manager moved to.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Just incase this is an empty list 
        If Me.BindingContext(objDataset1, "Peelables").Count > 0 Then

            ' Deletes the current entry and displays the new current position. 

            Me.BindingContext(objDataset1, "Peelables").RemoveAt(Me.BindingContext(objDataset1, "Peelables").Position)
            objDataset1_PositionChanged()
        End If
    End Sub


    ' Load resource manager. 
    Public Shared Sub SetResourceManagers()
        ' The assembly is loaded by name. Because the method is Shared, it sets the message
        ' resources for every instance of the form.
        myResources = Assembly.Load("JalsaTix")
        rmMessageText = New ResourceManager("JalsaTix.LibraryStrings", myResources)

    End Sub

End Class
