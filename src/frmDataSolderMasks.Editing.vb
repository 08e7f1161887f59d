#Region " Option Statements "

Option Strict On
Option Explicit On

#End Region

#Region " Imports Statements "

Imports System.Resources
Imports System.Reflection

#End Region

Partial Public Class frmDataSolderMasks
    Inherits System.Windows.Forms.Form
    Implements IMaterials

#Region " Member Variables "

#End Region

#Region " Controls "

#End Region

#Region " Resource Manager Information "

#End Region

#Region " Navigation and Editing Event Handlers "

    ' Deletes the current record
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The guard stops RemoveAt being called on an empty list.
        If Me.BindingContext(objDataset1, "SolderMasks").Count > 0 Then
            Me.BindingContext(objDataset1, "SolderMasks").RemoveAt(Me.BindingContext(objDataset1, "SolderMasks").Position)
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        'if the textboxes are not empty
        'then end the current edit, add a new row from the textboxes and set the current
        'solder mask to the last one (the one that was just added)

        If TestBoxes() = False Then

            'Intililize Variables
            'Paramaters grabbed

            Dim solmaskBrand As String
            Dim solmaskSupplierDescription As String
            Dim solmaskDescription As String
            Dim solmaskType As String
            Dim solmaskStockNumber As String
            Dim solmaskMaskThickness As String
            Dim solmaskDielectricConstant As String
            Dim solmaskColour As String
            Dim solmaskCost As String

            'Grab Description of record
            solmaskBrand = editSupplier.Text
            solmaskSupplierDescription = editSupplierDescription.Text
            solmaskDescription = editDescription.Text
            solmaskType = editType.Text
            solmaskStockNumber = editStockNumber.Text
            solmaskMaskThickness = CStr(editMaskThickness.Number)
            solmaskDielectricConstant = editDielectricConstant.Text
            solmaskColour = editColour.Text
            solmaskCost = editCost.Text

            ' Any failed CDbl below lands in the Catch, so the row built so far is never added
            ' to the table.
            Try

                'end the current edit before the new row is added

                Me.BindingContext(objDataset1, "SolderMasks").EndCurrentEdit()

                ' The new row takes its values from whatever the boxes currently show, so it
                ' starts as a copy of the displayed record under a new ID. The notes,
                ' tolerance and lead time are not copied.
                Dim solderRow As Dataset1.SolderMasksRow

                'populate the solder mask row with all values from text boxes
                solderRow = objDataset1.SolderMasks.NewSolderMasksRow

                ' The new ID is the highest existing ID plus one, as text; with IDs 1, 2 and 4
                ' in SolderMasks the added row gets ID "5".
                solderRow.ID = CStr(MaterialsLibrary.NextIDValue(objDataset1.Tables("SolderMasks")))
                solderRow.Supplier = solmaskBrand
                solderRow.SupplierDescription = solmaskSupplierDescription
                solderRow.Description = solmaskDescription
                solderRow.Type = solmaskType
                solderRow.StockNumber = solmaskStockNumber
                solderRow.MaskThickness = CDbl(solmaskMaskThickness)
                solderRow.DielectricConstant = CDbl(solmaskDielectricConstant)
                solderRow.Colour = solmaskColour
                solderRow.Cost = CDbl(solmaskCost)
                ' The row is added at the end of the table, which is why the position is then
                ' set to Rows.Count - 1 to show it.
                objDataset1.SolderMasks.AddSolderMasksRow(solderRow)

                'this is used to redirect the sub to the last record in the table, i.e the one just added
                Me.BindingContext(objDataset1, "SolderMasks").Position = (objDataset1.Tables("SolderMasks").Rows.Count) - 1


            Catch err As Exception
                MessageBox.Show(err.Message)
            End Try

            ' This runs whether or not the add succeeded, so the label is refreshed either
            ' way.
            objDataset1_PositionChanged()
        End If
    End Sub

    ' Navigates to the first record in the form
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click

        ' Call EmptyTextBoxes to test for unaccepted edits
        If EmptyTextBoxes() = False Then

            ' Sets the current position to the first record.
            Me.BindingContext(objDataset1, "SolderMasks").Position = 0
            ' Positions the record and the record count in the form
            objDataset1_PositionChanged()

        End If
    End Sub

    ' Navigates to the last record in the form
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        ' Call EmptyTextBoxes to test for unaccepted edits
        If EmptyTextBoxes() = False Then

            ' Sets the current position to the last record.
            Me.BindingContext(objDataset1, "SolderMasks").Position = (objDataset1.Tables("SolderMasks").Rows.Count) - 1
            ' Positions the record and the record count in the form
            objDataset1_PositionChanged()

        End If
    End Sub

    ' Navigates to the previous record in the form
    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click

        ' Call EmptyTextBoxes to test for unaccepted edits
        If EmptyTextBoxes() = False Then

            ' Decreases the record position by one.
            Me.BindingContext(objDataset1, "SolderMasks").Position = Me.BindingContext(objDataset1, "SolderMasks").Position - 1
            ' Positions the record and the record count in the form
            objDataset1_PositionChanged()

        End If
    End Sub

    ' Navigates to the next record in the form
    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click

        ' Call EmptyTextBoxes to test for unaccepted edits
        If EmptyTextBoxes() = False Then

            ' Increases the record position by one.
            Me.BindingContext(objDataset1, "SolderMasks").Position = Me.BindingContext(objDataset1, "SolderMasks").Position + 1
            ' Positions the record and the record count in the form
            objDataset1_PositionChanged()

        End If
    End Sub

    'Shared routine
    'This routine updates the record count in the label on the form.  It is used by all of the 
    'navigation buttons to alert the user to their location in the dataset
    Private Sub objDataset1_PositionChanged()
        ' Shows the current record.
        lblNavLocation.Text = ((Me.BindingContext(objDataset1, "SolderMasks").Position + 1).ToString & " of  " & (Me.BindingContext(objDataset1, "SolderMasks").Count.ToString))
    End Sub

#End Region

#Region "Property Procedures"

    Public WriteOnly Property CurrentRecord() As System.Int32 Implements JalsaTix.IMaterials.CurrentRecord
        Set(ByVal Value As System.Int32)
            mintCurrentRecord = Value
        End Set
    End Property
    ''' <summary>
    ''' Get hands back the form's own bound dataset object, so it reflects every edit made on
    ''' the form.
    ''' </summary>
    Public Property DataSet() As System.Data.DataSet Implements JalsaTix.IMaterials.DataSet
        Get
            'Return the copy of the dataset stored in forms datasource
            Return objDataset1
        End Get
        Set(ByVal Value As System.Data.DataSet)
            'Update this forms datasource to contain values from newly set Data Set

            tempDataSet = CType(Value, Dataset1)
            ' Clearing first makes the merged rows replace the old contents instead of
            ' combining with them.
            objDataset1.Clear()

            objDataset1.Merge(tempDataSet)
            ' CurrentRecord must be set before DataSet, because the position is applied here.
            Me.BindingContext(objDataset1, "SolderMasks").Position = mintCurrentRecord
            ' This uses the same format as objDataset1_PositionChanged; position 0 of 3 shows
            ' "1 of  3".
            lblNavLocation.Text = ((Me.BindingContext(objDataset1, "SolderMasks").Position + 1).ToString & " of  " & (Me.BindingContext(objDataset1, "SolderMasks").Count.ToString))
        End Set
    End Property

    ''' <summary>
    ''' This stays False until OK passes validation and finds the XML differs from the snapshot.
    ''' </summary>
    Public ReadOnly Property DataBaseChanged() As Boolean Implements JalsaTix.IMaterials.DataBaseChanged
        Get
            Return blnChangedData
        End Get
    End Property


#End Region

#Region " Field Level Validation Routines "

    ' Tests the form textboxes to verify that they have valid data.
    Private Function TestBoxes() As Boolean
        Dim WhatControl As TextBox
        Dim MyControl As Control

        ' Holds the Name of WhatControl
        Dim strDevelopingBox As String
        ' Loop control
        Dim MyEnum As System.Collections.IEnumerator
        ' This starts False and is only ever set True, so a single bad field fails the whole
        ' check. True means invalid.
        Dim blnNotValid As Boolean
        Dim myRegEnum As System.Collections.IEnumerator

        ' Loops through all of the form's controls that are type TextBox.
        ' Tests for null values and replaces them with valid null entries.
        myRegEnum = Me.Controls.GetEnumerator
        ' Me.Controls lists only controls placed directly on the form. Boxes inside containers
        ' are not visited.
        While myRegEnum.MoveNext
            MyControl = CType(myRegEnum.Current, Control)

            If TypeOf MyControl Is TextBox Then
                WhatControl = CType(MyControl, TextBox)

                ' The first pass fills empty boxes so the numeric checks in the second pass
                ' never see an empty string.
                If WhatControl.Text = "" Then
                    strDevelopingBox = WhatControl.Name

                    ' Tests for appropriate null value of the differing
                    ' types of textboxes.
                    If strDevelopingBox = "editSupplier" OrElse _
                       strDevelopingBox = "editSupplierDescription" OrElse _
                       strDevelopingBox = "editStockNumber" OrElse _
                       strDevelopingBox = "editDescription" OrElse _
                       strDevelopingBox = "editType" OrElse _
                       strDevelopingBox = "editColour" Then

                        ' Empty text fields get a single space, which makes them non-empty for
                        ' the second pass.
                        WhatControl.Text = " "
                    ElseIf strDevelopingBox = "editNote1" OrElse _
                           strDevelopingBox = "editNote2" OrElse _
                           strDevelopingBox = "editNote3" OrElse _
                           strDevelopingBox = "editNote4" OrElse _
                           strDevelopingBox = "editNote5" Then
                        WhatControl.Text = " "
                    ElseIf strDevelopingBox = "editMaskThickness" OrElse _
                           strDevelopingBox = "editDielectricConstant" Then

                        If WhatControl.Text = "" Then
                            ' Errors are thrown if a required parameter is 
                            ' missing; other fields are open to being null.  
                            Me.ErrorProvider1.SetError(MyControl, "Parameter Required")

                            ' Empty thickness and dielectric-constant boxes are left empty, so
                            ' the second pass skips them and this error remains.
                            blnNotValid = True
                        Else
                            ' Errors are removed if the parameter is given.
                            Me.ErrorProvider1.SetError(MyControl, "")
                        End If
                    ElseIf strDevelopingBox = "editColour" Then
                        WhatControl.Text = " "
                    Else : WhatControl.Text = CStr(0)
                    End If
                End If
            End If
        End While

        ' Loops through all of the form's controls that are type TextBox.
        ' Tests for invalid values and sets the error provider if values 
        ' are invalid.
        MyEnum = Me.Controls.GetEnumerator
        Dim strValidationBox As String
        While MyEnum.MoveNext
            MyControl = CType(MyEnum.Current, Control)

            If TypeOf MyControl Is TextBox Then
                WhatControl = CType(MyControl, TextBox)

                ' Only numeric text is checked; the only empty boxes left are the required
                ' numeric ones already flagged above.
                If IsNumeric(WhatControl.Text) Then
                    strValidationBox = WhatControl.Name

                    If strValidationBox = "editDielectricConstant" Then
                        ' The dielectric constant must be strictly positive, so zero is
                        ' rejected.
                        If CDbl(WhatControl.Text) <= 0 Then

                            ' Throws errors on tests that MUST be positive.
                            Me.ErrorProvider1.SetError(MyControl, rmMessageText.GetString("MustBePositive"))
                            blnNotValid = True
                        Else
                            ' Removes errors if condition is met.
                            Me.ErrorProvider1.SetError(MyControl, "")
                        End If
                    ElseIf strValidationBox = "editMaskThickness" OrElse _
                       strValidationBox = "editCost" OrElse _
                       strValidationBox = "editLeadTime" OrElse _
                       strValidationBox = "editTolerance" Then
                        ' These fields may be zero, and only negative values are rejected.
                        If CDbl(WhatControl.Text) < 0 Then

                            ' Throws errors on tests that MUST be positive.
                            Me.ErrorProvider1.SetError(MyControl, rmMessageText.GetString("MustBePositive"))
                            blnNotValid = True
                        Else
                            ' Removes errors if condition is met.
                            Me.ErrorProvider1.SetError(MyControl, "")
                        End If
                    End If
                End If
            End If
        End While

        ' If any of the tests returns invalid, the test returns invalid.
        Return blnNotValid
    End Function


#End Region

#Region " Save Database "

    ' Inspects the current position and tests whether the boxes are null.
    Private Function EmptyTextBoxes() As Boolean

        ' If the current position is not -1 (not null) then the boxes are 
        ' tested.  Otherwise the whole sub is null.
        If Me.BindingContext(objDataset1, "SolderMasks").Position > -1 Then
            ' If the boxes are tested and return invalid values the sub is
            ' returned invalid.
            If TestBoxes() = True Then Return True
        End If
    End Function


    ' Ends the current edit, records whether the data changed and closes the form.
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Calls Empty Textboxes returning false unless all tests fail
        If EmptyTextBoxes() = False Then

            ' Ends the ability to edit/add data on the form.

            Me.BindingContext(objDataset1, "SolderMasks").EndCurrentEdit()

            ' The form's data is compared with the snapshot taken when DataSet was assigned.
            ' Edits that are undone before OK produce the same XML and are not reported as
            ' changes.
            If tempDataSet.GetXml = objDataset1.GetXml Then
                'do nothing
            Else : blnChangedData = True
            End If

            ' The form closes only after validation passes. When validation fails, the error
            ' markers stay on screen.
            Me.Close()

        End If
    End Sub

#End Region

#Region " Resource Managers "

    ''' <summary>
    ''' This is shared, so one call serves every instance of the form.
    ''' </summary>
    Public Shared Sub SetResourceManagers()
        myResources = [Assembly].Load("JalsaTix")
        rmMessageText = New ResourceManager("JalsaTix.LibraryStrings", myResources)
    End Sub

#End Region

End Class
