' Edits the Idents table of a typed dataset through a form that works on the current record held
' by BindingContext. The navigation buttons move that position, Add and Delete change rows, and
' objDataset1_PositionChanged refreshes the "n of m" label after each change. A host sets
' CurrentRecord before assigning DataSet, because the DataSet setter copies the supplied data into
' objDataset1 and then jumps to the stored record. TestBoxes fills blank boxes and marks negative
' numbers. EmptyTextBoxes runs it only when a record is current, and every navigation button and
' OK depend on it. OK compares XML snapshots to set DataBaseChanged.
Option Strict On
Imports System.Resources
Imports System.Reflection
Imports System.Windows.Forms
Imports PolarFormControl

Partial Public Class frmDataIdents
    Inherits System.Windows.Forms.Form
    Implements IMaterials

    ''' <summary>
    ''' Deletes only when rows exist, then refreshes the label because the count, and possibly the
    ''' position, has changed.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Me.BindingContext(objDataset1, "Idents").Count > 0 Then
            Me.BindingContext(objDataset1, "Idents").RemoveAt(BindingContext(objDataset1, "Idents").Position)
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim strColour As String
        Dim strCost As String
        Dim StrDescription As String
        Dim strStockNumber As String
        Dim dblInkThickness As Double


        ' check text boxes are not blank (position > -1)
        If Not TestBoxes() Then

            ' save text box values to variables before adding 
            Dim editSupplierText As String = editSupplier.Text
            Dim editSupplierDescriptionText As String = editSupplierDescription.Text
            StrDescription = editDescription.Text
            Dim editTypeText As String = editType.Text
            strStockNumber = editStockNumber.Text
            ' The ink thickness is read through the control's Number property rather than its
            ' Text, so it needs no conversion here.
            dblInkThickness = editInkThickness.Number
            strColour = editColour.Text
            strCost = editCost.Text


            ' EndCurrentEdit commits any pending edit of the current record before the new row is
            ' created and the position moves away from it.
            Try
                'End edit of current record in memory
                Me.BindingContext(objDataset1, "Idents").EndCurrentEdit()

                Dim rowNew As Dataset1.IdentsRow

                ' create new empty row
                rowNew = Me.objDataset1.Idents.NewIdentsRow()

                ' assign values to row
                rowNew.ID = CStr(MaterialsLibrary.NextIDValue(Me.objDataset1.Tables("Idents")))
                rowNew.InkThickness = dblInkThickness
                ' Cost must be numeric text; TestBoxes turns a blank cost into "0", but text such
                ' as "abc" makes CDbl throw, and the Catch then shows the message with no row
                ' added.
                rowNew.Cost = CDbl(strCost)
                rowNew.Description = StrDescription

                rowNew.StockNumber = strStockNumber
                rowNew.Supplier = editSupplierText
                rowNew.SupplierDescription = editSupplierDescriptionText
                rowNew.Type = editTypeText
                rowNew.Colour = strColour

                ' add new row to dataset
                Me.objDataset1.Idents.AddIdentsRow(rowNew)

                ' move to last record (i.e. the one just added)
                Me.BindingContext(objDataset1, "Idents").Position = CInt(Me.objDataset1.Tables("Idents").Rows.Count) - 1

            Catch ex As Exception
                ' A failure only reports its message; the label is still refreshed below.
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try

            ' update nav location text
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        If Not EmptyTextBoxes() Then
            BindingContext(objDataset1, "Idents").Position = 0
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If Not EmptyTextBoxes() Then
            BindingContext(objDataset1, "Idents").Position = Me.objDataset1.Tables("Idents").Rows.Count - 1
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        If Not EmptyTextBoxes() Then
            ' Pressing Previous on the first record asks for position -1, and the binding manager
            ' keeps the position inside the list.
            BindingContext(objDataset1, "Idents").Position = CInt(BindingContext(objDataset1, "Idents").Position - 1)
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        If Not EmptyTextBoxes() Then
            BindingContext(objDataset1, "Idents").Position = CInt(BindingContext(objDataset1, "Idents").Position + 1)
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub objDataset1_PositionChanged()
        ' Position is zero-based, so 1 is added; for example, position 2 with 5 rows reads "3 of
        ' 5", and an empty table reads "0 of  0".
        lblNavLocation.Text = (Me.BindingContext(objDataset1, "Idents").Position + 1).ToString + " of  " + Me.BindingContext(objDataset1, "Idents").Count.ToString
    End Sub

    Public WriteOnly Property CurrentRecord() As Integer Implements IMaterials.CurrentRecord
        Set(ByVal Value As Integer)
            ' The value is only stored here and takes effect when DataSet is assigned, so it must
            ' be set first.
            mintCurrentRecord = Value
        End Set
    End Property

    Public Property DataSet() As System.Data.DataSet Implements IMaterials.DataSet
        Get
            Return objDataset1
        End Get
        Set(ByVal Value As System.Data.DataSet)

            ' The incoming data is kept as the baseline that btnOK_Click compares against; a
            ' DataSet that is not a Dataset1 makes this cast throw.
            tempDataSet = CType(Value, Dataset1)

            ' Clearing before merging replaces the old rows instead of combining them with the new
            ' ones.
            objDataset1.Clear()
            objDataset1.Merge(tempDataSet)

            BindingContext(objDataset1, "Idents").Position = mintCurrentRecord

            lblNavLocation.Text = (Me.BindingContext(objDataset1, "Idents").Position + 1).ToString + " of  " + Me.BindingContext(objDataset1, "Idents").Count.ToString
        End Set
    End Property

    Public ReadOnly Property DataBaseChanged() As Boolean Implements IMaterials.DataBaseChanged
        Get
            ' Only btnOK_Click sets this flag, and nothing in this class clears it.
            Return blnChangedData
        End Get
    End Property


    ''' <summary>
    ''' Returns True only when editInkThickness, editCost or editLeadTime holds a negative number,
    ''' and False otherwise. Blank text boxes are filled first, text fields with a space and the
    ''' rest with "0", so later numeric conversions of blank fields succeed.
    ''' </summary>
    Private Function TestBoxes() As Boolean
        Dim intcontrolValue As Double
        Dim txtScan As TextBox
        For Each objControl As Control In Me.Controls
            If TypeOf objControl Is TextBox Then
                txtScan = CType(objControl, TextBox)
                If txtScan.Text = "" Then
                    Select Case txtScan.Name
                        Case "editSupplier", "editSupplierDescription", "editStockNumber", _
                            "editDescription", "editType", "editColour"

                            txtScan.Text = " "


                        Case "editNote1", "editNote2", "editNote3", _
                            "editNote4", "editNote5"

                            txtScan.Text = " "


                        Case "editColour"
                            txtScan.Text = " "

                        Case Else
                            'empty entry for ints
                            txtScan.Text = CStr(0)
                    End Select
                End If
            End If
        Next
        For Each objControl As Control In Me.Controls
            If TypeOf objControl Is TextBox Then
                txtScan = CType(objControl, TextBox)
                ' Non-numeric text skips this check, so only values that parse as numbers are
                ' range-tested.
                If txtScan.Text <> "" AndAlso IsNumeric(txtScan.Text) Then
                    Select Case txtScan.Name

                        Case "editInkThickness", "editCost", "editLeadTime"

                            intcontrolValue = CDbl(txtScan.Text)
                            If intcontrolValue < 0 Then
                                Me.ErrorProvider1.SetError(objControl, rmMessageText.GetString("MustBePositive"))
                                ' The loop keeps going after a failure so that every negative box
                                ' gets its own error mark.
                                TestBoxes = True
                            Else
                                ' Setting empty text removes an earlier mark once the value is no
                                ' longer negative.
                                Me.ErrorProvider1.SetError(objControl, "")
                            End If

                    End Select
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' With no current record (position -1), this returns False without calling TestBoxes, so
    ''' navigation and OK still go ahead.
    ''' </summary>
    Private Function EmptyTextBoxes() As Boolean

        ' test position to avoid error trying to save data when no data present
        If Me.BindingContext(Me.objDataset1, "Idents").Position > -1 Then
            EmptyTextBoxes = TestBoxes()
        End If
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' End edit of current record in memory
        If Not EmptyTextBoxes() Then
            Me.BindingContext(Me.objDataset1, "Idents").EndCurrentEdit()

            ' test if data has changed and set flag for return to document form
            If tempDataSet.GetXml <> Me.objDataset1.GetXml Then
                blnChangedData = True
            End If
            ' The form closes only when the checks pass; a negative value keeps it open with its
            ' error marks shown.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads the named assembly and builds the resource manager that TestBoxes reads
    ''' "MustBePositive" from, so this must run before a negative value is reported.
    ''' </summary>
    Public Shared Sub SetResourceManagers()
        ' Fetch the resource file
        myResources = System.Reflection.Assembly.Load("JalsaTix")
        rmMessageText = New ResourceManager("JalsaTix.LibraryStrings", myResources)
    End Sub

End Class
