' This partial form edits the PrePreg table of a typed dataset through its binding manager.
' Buttons add, delete and move between rows, and each action refreshes the "n of m" position
' label. A host sets CurrentRecord before assigning DataSet, because the setter copies the
' supplied dataset into objDataset1 and then moves to the stored position. Adding, navigating and
' OK first run a validation pass over the text boxes, which fills blanks with defaults and flags
' required or negative values through ErrorProvider1. OK compares the XML of the supplied and
' edited datasets to set the flag read back through DataBaseChanged.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Resources
Imports PolarFormControl

Partial Public Class frmDataPrePreg
    Inherits System.Windows.Forms.Form
    Implements IMaterials

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The Count check keeps RemoveAt from running on an empty list; the row at the current
        ' position is removed and the label is refreshed to the new count.
        If Me.BindingContext(objDataset1, "PrePreg").Count > 0 Then
            Me.BindingContext(objDataset1, "PrePreg").RemoveAt(Me.BindingContext(objDataset1, "PrePreg").Position)
            Call objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' TestBoxes returns True when any box was flagged, so a new row is built only when
        ' validation found nothing to correct.
        If Not TestBoxes() Then
            Dim dblBaseThickness As Double
            Dim dblFinishedThickness As Double
            Dim strCost As String
            Dim strCAFResistance As String
            Dim strDescription As String
            Dim strDielectricConstant As String
            Dim strExcessResin As String
            Dim strResinContent As String
            Dim strStockNumber As String
            Dim strSupplier As String
            Dim strSupplierDescription As String
            Dim strTd As String
            Dim strTg As String
            Dim strType As String
            Dim strZAxisExpansion As String

            strSupplier = editSupplier.Text
            strSupplierDescription = editSupplierDescription.Text
            strDescription = editDescription.Text
            strType = editType.Text
            strStockNumber = editStockNumber.Text
            dblBaseThickness = editBaseThickness.Number
            strDielectricConstant = editDielectricConstant.Text
            strResinContent = editResinContent.Text
            dblFinishedThickness = editFinishedThickness.Number
            strTg = editTg.Text
            strTd = editTd.Text
            strCAFResistance = editCAFResistance.Text
            strZAxisExpansion = editZAxisExpansion.Text
            strExcessResin = editExcessResin.Text
            strCost = editCost.Text

            'all these string or numeric values were filled in by the TestBoxes function
            Try
                ' The boxes were read above before this commit, so the new row copies the values
                ' shown for the current record, edits included, and those edits are also committed
                ' to the current row.
                Me.BindingContext(objDataset1, "PrePreg").EndCurrentEdit()
                Dim drNewRow As Dataset1.PrePregRow
                drNewRow = objDataset1.PrePreg.NewPrePregRow
                ' The ID is one more than the highest ID in the table, as text.
                drNewRow.ID = CStr(MaterialsLibrary.NextIDValue(objDataset1.Tables("Prepreg")))
                drNewRow.BaseThickness = dblBaseThickness
                ' CType throws on text that is not a number, since only numeric text is
                ' range-checked by TestBoxes; the Catch then shows the message and no row is
                ' added.
                drNewRow.CAFResistance = CType(strCAFResistance, Double)
                drNewRow.Cost = CType(strCost, Double)
                drNewRow.Description = strDescription
                drNewRow.DielectricConstant = CType(strDielectricConstant, Double)
                drNewRow.ExcessResin = CType(strExcessResin, Double)
                drNewRow.FinishedThickness = dblFinishedThickness
                drNewRow.ResinContent = CType(strResinContent, Double)
                drNewRow.StockNumber = strStockNumber
                drNewRow.Supplier = strSupplier
                drNewRow.SupplierDescription = strSupplierDescription
                drNewRow.Td = CType(strTd, Double)
                drNewRow.Tg = CType(strTg, Double)
                drNewRow.Type = strType
                drNewRow.ZAxisExpansion = CType(strZAxisExpansion, Double)
                objDataset1.PrePreg.AddPrePregRow(drNewRow)
                ' Moves to the last index of the table; e.g. after the add brings the table to 4
                ' rows, the position becomes 3 and the label reads "4 of 4".
                Me.BindingContext(objDataset1, "PrePreg").Position = objDataset1.Tables("PrePreg").Rows.Count - 1
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' The label is refreshed whether or not the add succeeded.
            Call objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        If Not EmptyTextBoxes() Then
            ' EmptyTextBoxes validates the row being left, so navigation is refused while a box is
            ' flagged.
            Me.BindingContext(objDataset1, "PrePreg").Position = 0
            Call objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "PrePreg").Position = objDataset1.Tables("PrePreg").Rows.Count - 1
            Call objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        If Not EmptyTextBoxes() Then
            ' At the first row this asks for position -1; the binding manager keeps the position
            ' inside the list, so the first row stays selected.
            Me.BindingContext(objDataset1, "PrePreg").Position = Me.BindingContext(objDataset1, "PrePreg").Position - 1
            Call objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "PrePreg").Position = Me.BindingContext(objDataset1, "PrePreg").Position + 1
            Call objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub objDataset1_PositionChanged()
        ' The label is one-based; e.g. position 2 of 10 rows shows "3 of  10", and an empty list
        ' shows "0 of  0".
        Me.lblNavLocation.Text = (Me.BindingContext(objDataset1, "PrePreg").Position + 1).ToString & " of  " & Me.BindingContext(objDataset1, "PrePreg").Count.ToString
    End Sub

    ''' <summary>
    ''' The value is only stored here and takes effect the next time DataSet is set.
    ''' </summary>
    Public WriteOnly Property CurrentRecord() As Integer Implements IMaterials.CurrentRecord
        Set(ByVal Value As Integer)
            mintCurrentRecord = Value
        End Set
    End Property

    Public Property DataSet() As System.Data.DataSet Implements IMaterials.DataSet
        Get
            Return Me.objDataset1
        End Get
        Set(ByVal Value As System.Data.DataSet)
            ' The supplied dataset is kept for the OK comparison, while Clear then Merge copies
            ' its rows into the form's own dataset, which is the one edited.
            tempDataSet = Value
            Me.objDataset1.Clear()
            Me.objDataset1.Merge(tempDataSet)
            ' The record chosen through CurrentRecord is applied after the merge, so it must be
            ' set before this property.
            Me.BindingContext(objDataset1, "PrePreg").Position = mintCurrentRecord
            Me.lblNavLocation.Text = (Me.BindingContext(objDataset1, "PrePreg").Position + 1).ToString & " of  " & Me.BindingContext(objDataset1, "PrePreg").Count.ToString
        End Set
    End Property

    ''' <summary>
    ''' True only after OK has found the edited data differs from what was supplied.
    ''' </summary>
    Public ReadOnly Property DataBaseChanged() As Boolean Implements IMaterials.DataBaseChanged
        Get
            Return blnChangedData
        End Get
    End Property

    ''' <summary>
    ''' Returns True when any box needs correcting; the first pass gives blank boxes defaults or
    ''' flags them as required, and the second pass checks the ranges of numeric text.
    ''' </summary>
    Private Function TestBoxes() As Boolean

        Dim ctlControl As Control
        Dim tbTextBox As TextBox
        Dim blnRedisplay As Boolean
        Dim strTemp As String

        ' Me.Controls holds only controls placed directly on the form, so text boxes inside
        ' containers are not visited.
        For Each ctlControl In Me.Controls
            If TypeOf (ctlControl) Is TextBox Then
                tbTextBox = CType(ctlControl, TextBox)
                If tbTextBox.Text = "" Then
                    Select Case tbTextBox.Name
                        Case "editSupplier", "editSupplierDescription", "editStockNumber", "editDescription", "editType"
                            tbTextBox.Text = " "
                        Case "editNote1", "editNote2", "editNote3", "editNote4", "editNote5"
                            tbTextBox.Text = " "
                        Case "editBaseThickness", "editFinishedThickness", "editDielectricConstant"
                            If tbTextBox.Text = "" Then
                                Me.ErrorProvider1.SetError(ctlControl, "Parameter Required")
                                blnRedisplay = True
                            Else
                                Me.ErrorProvider1.SetError(ctlControl, "")
                            End If
                        Case Else
                            ' Any other blank box becomes "0"; e.g. a blank cost box turns into
                            ' "0", so the later conversion in btnAdd_Click succeeds.
                            tbTextBox.Text = "0"
                    End Select
                End If
            End If
        Next

        ' The dielectric constant must be greater than zero. Thickness, cost, lead time, resin
        ' content and tolerance may be zero but not negative. Only numeric text is checked; any
        ' box still blank here is a required field the first pass already flagged.
        For Each ctlControl In Me.Controls
            If TypeOf (ctlControl) Is TextBox Then
                tbTextBox = CType(ctlControl, TextBox)
                ' Text that is not numeric, including the space given to text fields, is skipped,
                ' so an error set in the first pass stays until the box holds a valid number.
                If IsNumeric(tbTextBox.Text) Then
                    strTemp = tbTextBox.Name
                    Select Case strTemp
                        Case "editDielectricConstant"
                            ' Zero is rejected here; e.g. "0" is flagged, while "4.2" clears any
                            ' earlier error, including the "Parameter Required" one.
                            If CType(tbTextBox.Text, Double) <= 0 Then
                                Me.ErrorProvider1.SetError(ctlControl, rmMessageText.GetString("MustBePositive"))
                                blnRedisplay = True
                            Else
                                Me.ErrorProvider1.SetError(ctlControl, "")
                            End If
                        Case "editBaseThickness", "editCost", "editFinishedThickness" _
                            , "editLeadTime", "editResinContent", "editTolerance"
                            If CType(tbTextBox.Text, Double) < 0 Then
                                Me.ErrorProvider1.SetError(ctlControl, rmMessageText.GetString("MustBePositive"))
                                blnRedisplay = True
                            Else
                                Me.ErrorProvider1.SetError(ctlControl, "")
                            End If
                    End Select
                End If
            End If
        Next
        Return blnRedisplay
    End Function

    ''' <summary>
    ''' Position -1 means the list has no rows; the function then returns the default False, so
    ''' navigation and OK go ahead without validation.
    ''' </summary>
    Private Function EmptyTextBoxes() As Boolean
        If Me.BindingContext(objDataset1, "PrePreg").Position > -1 Then
            Return TestBoxes()
        End If
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "PrePreg").EndCurrentEdit()
            ' Any difference between the supplied data and the edited rows marks the data as
            ' changed; the flag is never reset to False here.
            If tempDataSet.GetXml <> objDataset1.GetXml Then
                blnChangedData = True
            End If
            Me.Close()
        End If
    End Sub

    Public Shared Sub SetResourceManagers()
        ' Loads the assembly by name and builds the manager for message strings; it is shared and
        ' must have run before TestBoxes flags a value, since rmMessageText is used there.
        myResources = System.Reflection.Assembly.Load("JalsaTix")
        rmMessageText = New System.Resources.ResourceManager("JalsaTix.LibraryStrings", myResources)
    End Sub
End Class
