' Edits rows of the "Foils" table in objDataset1 through the form's text boxes, with buttons to
' add, delete and step between records, all working through the form's BindingContext for the
' "Foils" list. Add, navigation and OK first validate through EmptyTextBoxes or TestBoxes, and
' each position change is followed by objDataset1_PositionChanged to refresh the "n of m" label.
' The DataSet setter copies a caller's dataset into the bound one and keeps the caller's copy in
' tempDataSet. OK compares the two copies to set the flag that DataBaseChanged reports.
' CurrentRecord must be set before DataSet for the starting position to take effect.
Partial Public Class frmDataFoils
    Inherits System.Windows.Forms.Form
    Implements IMaterials

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Deletion happens only when the list has rows; the row at the current position is removed
        ' and the label recounted.
        If Me.BindingContext(objDataset1, "Foils").Count > 0 Then
            Me.BindingContext(objDataset1, "Foils").RemoveAt(Me.BindingContext(objDataset1, "Foils").Position)
            objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' TestBoxes returns True on error, so a row is added only when validation passes;
        ' validation may also have filled blank boxes with " " or "0".
        If Not TestBoxes() Then
            Try
                Dim objNewFoilsRow As Dataset1.FoilsRow
                Dim dblCuThickness As Double
                Dim strSupplier, strSupplierDescription, strDescription, strType, strStockNumber, strCost As String

                strSupplier = Me.editSupplier.Text
                strSupplierDescription = Me.editSupplierDescription.Text
                strDescription = Me.editDescription.Text
                strType = Me.editType.Text
                dblCuThickness = Me.editCuThickness.Number
                strStockNumber = Me.editStockNumber.Text
                strCost = Me.editCost.Text

                ' Commits any pending edit on the current row before the new row is created.
                Me.BindingContext(objDataset1, "Foils").EndCurrentEdit()

                objNewFoilsRow = objDataset1.Foils.NewFoilsRow
                ' The new ID is the highest ID plus one, as text: with IDs up to 4 the new row gets "5".
                objNewFoilsRow.ID = CStr(MaterialsLibrary.NextIDValue(Me.objDataset1.Tables("Foils")))
                ' CDbl throws on non-numeric cost text, so the Catch shows the message and no row
                ' is added, because AddFoilsRow is never reached.
                objNewFoilsRow.Cost = CDbl(strCost)
                objNewFoilsRow.Description = strDescription
                objNewFoilsRow.CuThickness = dblCuThickness
                objNewFoilsRow.StockNumber = strStockNumber
                objNewFoilsRow.Supplier = strSupplier
                objNewFoilsRow.SupplierDescription = strSupplierDescription
                objNewFoilsRow.Type = strType

                objDataset1.Foils.AddFoilsRow(objNewFoilsRow)
                ' The new row is appended last, so the position moves to it: after adding a sixth
                ' row the position is 5.
                Me.BindingContext(objDataset1, "Foils").Position = Me.objDataset1.Tables("Foils").Rows.Count - 1

                ' Puts the cost text captured before the move back into editCost.
                editCost.Text = strCost
            Catch excError As Exception
                MessageBox.Show(excError.Message)
            End Try
            ' Runs even when the add failed, so the label still matches the list.
            Call objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "Foils").Position = 0
            Call objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If Not EmptyTextBoxes() Then
            ' With 5 rows this sets position 4, and the label shows "5 of  5".
            Me.BindingContext(objDataset1, "Foils").Position = objDataset1.Tables("Foils").Rows.Count - 1
            Call objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnNavPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "Foils").Position = Me.BindingContext(objDataset1, "Foils").Position - 1
            Call objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub btnNavNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "Foils").Position = Me.BindingContext(objDataset1, "Foils").Position + 1
            Call objDataset1_PositionChanged()
        End If
    End Sub
    Private Sub objDataset1_PositionChanged()
        ' Position is zero-based, so one is added: position 2 of 7 rows shows "3 of  7"; an empty
        ' list has position -1 and shows "0 of  0".
        Me.lblNavLocation.Text = (Me.BindingContext(objDataset1, "Foils").Position + 1).ToString & " of  " & Me.BindingContext(objDataset1, "Foils").Count.ToString
    End Sub

    Public Property DataSet() As System.Data.DataSet Implements JalsaTix.IMaterials.DataSet
        Get
            Return objDataset1
        End Get
        Set(ByVal Value As System.Data.DataSet)
            ' The value must be a Dataset1, or CType throws; tempDataSet keeps it for the
            ' comparison made by btnOK_Click.
            tempDataSet = CType(Value, Dataset1)
            ' Clearing and merging replaces the contents while keeping the same bound object, so
            ' the bindings stay attached.
            objDataset1.Clear()
            objDataset1.Merge(tempDataSet)
            Me.BindingContext(objDataset1, "Foils").Position = mintCurrentRecord
            Me.lblNavLocation.Text = (Me.BindingContext(objDataset1, "Foils").Position + 1).ToString & " of  " & Me.BindingContext(objDataset1, "Foils").Count.ToString
        End Set
    End Property
    Public ReadOnly Property DataBaseChanged() As Boolean Implements JalsaTix.IMaterials.DataBaseChanged
        Get
            DataBaseChanged = blnChangedData
        End Get
    End Property
    Public WriteOnly Property CurrentRecord() As Integer Implements JalsaTix.IMaterials.CurrentRecord
        Set(ByVal Value As Integer)
            mintCurrentRecord = Value
        End Set
    End Property

    ''' <summary>
    ''' Makes two passes over the form's direct child controls. The first fills blank boxes, and
    ''' flags a blank editCuThickness as required. The second flags negative values in the four
    ''' numeric fields. The function returns True if either pass found an error.
    ''' </summary>
    Private Function TestBoxes() As Boolean
        Dim blnError As Boolean
        Dim ctlcontrol As Control
        Dim txtTextBox As TextBox

        For Each ctlcontrol In Controls
            If TypeOf ctlcontrol Is TextBox Then
                txtTextBox = CType(ctlcontrol, TextBox)
                If txtTextBox.Text = "" Then
                    Select Case txtTextBox.Name
                        Case "editSupplier", "editSupplierDescription", "editStockNumber", "editDescription", "editType"
                            txtTextBox.Text = " "
                        Case "editNote1", "editNote2", "editNote3", "editNote4", "editNote5"
                            txtTextBox.Text = " "
                        Case "editCuThickness"
                            If txtTextBox.Text = "" Then
                                ErrorProvider1.SetError(ctlcontrol, "Parameter Required")
                                blnError = True
                            Else
                                ErrorProvider1.SetError(ctlcontrol, "")
                            End If
                        Case Else
                            ' Any other blank box, such as editCost, becomes "0".
                            txtTextBox.Text = CStr(0)
                    End Select
                End If
            End If
        Next
        For Each ctlcontrol In Controls
            If TypeOf ctlcontrol Is TextBox Then
                txtTextBox = CType(ctlcontrol, TextBox)
                If txtTextBox.Text <> "" AndAlso IsNumeric(txtTextBox.Text) Then
                    Select Case txtTextBox.Name
                        Case "editCost", "editLeadTime", "editCuThickness", "editTolerance"
                            If CDbl(txtTextBox.Text) < 0 Then
                                ' Needs rmMessageText, so SetResourceManagers must have run before
                                ' a negative value reaches this line.
                                ErrorProvider1.SetError(ctlcontrol, rmMessageText.GetString("MustBePositive"))
                                blnError = True
                            Else
                                ErrorProvider1.SetError(ctlcontrol, "")
                            End If
                    End Select
                End If
            End If
        Next

        TestBoxes = blnError
    End Function

    Private Function EmptyTextBoxes() As Boolean
        ' With no current row (position -1), validation is skipped and the function returns False.
        If Me.BindingContext(objDataset1, "Foils").Position > -1 Then
            If TestBoxes() Then
                EmptyTextBoxes = True
            End If
        End If
    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "Foils").EndCurrentEdit()

            ' Any difference in the XML sets the flag, including an added or deleted row.
            If Me.tempDataSet.GetXml <> Me.objDataset1.GetXml Then
                blnChangedData = True
            End If

            Me.Close()
        Else
            ' Clearing the button's DialogResult keeps the form open so the flagged boxes can be
            ' corrected.
            CType(sender, System.Windows.Forms.Button).DialogResult = DialogResult.None
        End If
    End Sub

    ''' <summary>
    ''' Shared, so the resource manager is set once for the type rather than per form.
    ''' </summary>
    Public Shared Sub SetResourceManagers()
        myResources = Reflection.Assembly.Load("JalsaTix")
        rmMessageText = New System.Resources.ResourceManager("JalsaTix.LibraryStrings", myResources)
    End Sub

End Class
