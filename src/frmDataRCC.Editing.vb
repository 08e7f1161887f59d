' Edits the RCC material table in a typed dataset. It moves through the table's rows with a
' binding manager and validates the text boxes before each move, add or close. A caller sets
' CurrentRecord and then assigns DataSet, which copies the supplied rows into the form's own
' dataset and keeps the supplied dataset as a baseline. Navigation, add and OK all go through
' TestBoxes, which fills blank boxes with defaults and flags out-of-range numbers through the
' error provider. Each move then refreshes the "n of m" label, and OK compares the edited dataset
' with the baseline so DataBaseChanged can report a change.
Imports TelreRex
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Resources

Partial Public Class frmDataRCC
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Deletes the row at the current binding position. The count check keeps RemoveAt from running
    ''' on an empty table, and the label is refreshed afterwards because both the position and the
    ''' count may have changed.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If Me.BindingContext(objDataset1, "RCC").Count > 0 Then
            Me.BindingContext(objDataset1, "RCC").RemoveAt(Me.BindingContext(objDataset1, "RCC").Position)
            objDataset1_PositionChanged()
        End If

    End Sub

    ''' <summary>
    ''' Builds a new row from the text boxes only when TestBoxes reports no error. TestBoxes fills
    ''' blanks first, so an empty optional numeric box already holds "0" before the CDbl conversions
    ''' below.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim lngTempSupplierID As Double
        Dim lngTempSubstrateBaseThicknessID As Double
        Dim lngTempCopperThicknessID As Double
        Dim strTempDielectricConstant As String
        Dim strTempResinContent As String
        Dim lngTempFinishedThickness As Double
        Dim strTempTg As String
        Dim strTempTd As String
        Dim strTempCAFResistance As String
        Dim strTempZAxisExpansion As String
        Dim strTempCost As String

        If Not TestBoxes() Then

            Dim strTempSupplierName As String = editSupplier.Text
            Dim strTempSupplierDescription As String = editSupplierDescription.Text
            Dim strTempDescription As String = editDescription.Text
            Dim strTempType As String = editType.Text
            Dim strTempStockNumber As String = editStockNumber.Text

            lngTempCopperThicknessID = editCuThickness.Number
            lngTempSubstrateBaseThicknessID = editBaseThickness.Number
            strTempDielectricConstant = editDielectricConstant.Text
            strTempResinContent = editResinContent.Text
            lngTempFinishedThickness = editFinishedThickness.Number
            strTempTg = editTg.Text
            strTempTd = editTd.Text
            strTempCAFResistance = editCAFResistance.Text
            strTempZAxisExpansion = editZAxisExpansion.Text
            strTempCost = editCost.Text

            Try
                ' Commits any pending edit to the current row before the new row is added, so that
                ' edit is not lost when the position moves.
                Me.BindingContext(objDataset1, "RCC").EndCurrentEdit()
                Dim myRow As Dataset1.RCCRow = objDataset1.RCC.NewRCCRow
                ' ID is the highest ID plus one, as text: a highest ID of 4 gives "5".
                myRow.ID = CStr(MaterialsLibrary.NextIDValue(objDataset1.Tables("RCC")))
                myRow.BaseThickness = lngTempSubstrateBaseThicknessID
                ' CDbl throws on text that is not numeric. The exception is caught below, its
                ' message is shown, and the row is not added.
                myRow.CAFResistance = CDbl(strTempCAFResistance)
                myRow.Cost = CDbl(strTempCost)
                myRow.Description = strTempDescription
                myRow.DielectricConstant = CDbl(strTempDielectricConstant)
                myRow.FinishedThickness = lngTempFinishedThickness
                myRow.CuThickness = lngTempCopperThicknessID
                myRow.ResinContent = CDbl(strTempResinContent)
                myRow.StockNumber = strTempStockNumber
                myRow.Supplier = strTempSupplierName
                myRow.SupplierDescription = strTempSupplierDescription
                myRow.Td = CDbl(strTempTd)
                myRow.Tg = CDbl(strTempTg)
                myRow.Type = strTempType
                myRow.ZAxisExpansion = CDbl(strTempZAxisExpansion)

                objDataset1.RCC.AddRCCRow(myRow)

                ' Moves to the last row index so the form shows the row that was just appended.
                Me.BindingContext(objDataset1, "RCC").Position = objDataset1.Tables("RCC").Rows.Count - 1
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' Runs whether or not the add succeeded, so the label always matches the current
            ' position.
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click

        ' Each navigation button moves only when the current record passes validation. With no
        ' rows, EmptyTextBoxes skips validation and returns False.
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "RCC").Position = 0
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "RCC").Position = objDataset1.Tables("RCC").Rows.Count - 1
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click

        If Not EmptyTextBoxes() Then
            ' The binding manager clamps Position to the valid range, so pressing Previous on the
            ' first row leaves it there and pressing Next on the last row does nothing.
            Me.BindingContext(objDataset1, "RCC").Position = Me.BindingContext(objDataset1, "RCC").Position - 1
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click

        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "RCC").Position = Me.BindingContext(objDataset1, "RCC").Position + 1
            objDataset1_PositionChanged()
        End If
    End Sub

    Private Sub objDataset1_PositionChanged()

        ' Shows a one-based position, so position 0 of 3 rows reads "1 of  3". With no rows,
        ' Position is -1 and the label reads "0 of  0".
        lblNavLocation.Text = (Me.BindingContext(objDataset1, "RCC").Position + 1).ToString & " of  " & (Me.BindingContext(objDataset1, "RCC").Count).ToString

    End Sub

    ''' <summary>
    ''' Get returns the form's own dataset, including any edits. Set clears that dataset, merges the
    ''' given rows in, and keeps the given dataset in tempDataSet as the baseline that btnOK_Click
    ''' compares against. Set CurrentRecord first, because this setter reads it to choose the
    ''' starting row.
    ''' </summary>
    Public Property DataSet() As Dataset1
        Get
            Return objDataset1
        End Get
        Set(ByVal Value As Dataset1)
            tempDataSet = Value
            objDataset1.Clear()
            objDataset1.Merge(tempDataSet)

            Me.BindingContext(objDataset1, "RCC").Position = mintCurrentRecord ' set current record
            lblNavLocation.Text = (Me.BindingContext(objDataset1, "RCC").Position + 1).ToString & " of  " & (Me.BindingContext(objDataset1, "RCC").Count).ToString
        End Set
    End Property

    ''' <summary>
    ''' The value is only stored here and takes effect the next time DataSet is assigned.
    ''' </summary>
    Public WriteOnly Property CurrentRecord() As Integer
        Set(ByVal Value As Integer)
            mintCurrentRecord = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays False unless btnOK_Click found that the edited dataset differs from the baseline.
    ''' </summary>
    Public ReadOnly Property DataBaseChanged() As Boolean
        Get
            Return blnChangedData
        End Get
    End Property

#Region "Test and Empty Textboxes"

    ''' <summary>
    ''' Returns True when any text box fails validation. The first pass fills blank boxes: text and
    ''' note fields get a single space, four required boxes are flagged instead, and any other blank
    ''' box gets "0". The second pass checks numeric boxes by name, and each check sets or clears
    ''' that box's error so the provider reflects the latest run.
    ''' </summary>
    Private Function TestBoxes() As Boolean
        Dim boolError As Boolean
        Dim ctlControl As Control
        Dim txtControl As TextBox
        Dim strName As String
        Dim strControlName As String

        For Each ctlControl In Me.Controls
            If TypeOf ctlControl Is TextBox Then
                txtControl = CType(ctlControl, TextBox)
                If txtControl.Text = "" Then
                    strControlName = txtControl.Name
                    Select Case strControlName
                        Case "editSupplier", "editSupplierDescription", "editStockNumber", "editDescription", "editType"
                            txtControl.Text = " "
                        Case "editNote1", "editNote2", "editNote3", "editNote4", "editNote5"
                            txtControl.Text = " "
                        Case "editBaseThickness", "editFinishedThickness", "editDielectricConstant", "editCuThickness"
                            ' have to have a value for these controls
                            If txtControl.Text = "" Then
                                ErrorProvider1.SetError(ctlControl, "Parameter Required")
                                boolError = True
                            Else
                                ErrorProvider1.SetError(ctlControl, "")
                            End If
                        ' Any other blank box, such as cost or Tg, becomes "0" so the later CDbl
                        ' conversions succeed.
                        Case Else
                            txtControl.Text = CStr(0)
                    End Select
                End If
            End If
        Next

        For Each ctlControl In Me.Controls
            If TypeOf ctlControl Is TextBox Then
                txtControl = CType(ctlControl, TextBox)
                ' Non-numeric text is not flagged here. In btnAdd_Click it then fails at CDbl and
                ' shows up as a message.
                If IsNumeric(txtControl.Text) Then
                    strName = txtControl.Name
                    Select Case strName
                        Case "editDielectricConstant"
                            ' must be positive
                            If CDbl(txtControl.Text) <= 0 Then
                                ErrorProvider1.SetError(ctlControl, rmMessageText.GetString("MustBePositive"))
                                boolError = True
                            Else
                                ErrorProvider1.SetError(ctlControl, "")
                            End If
                        Case "editBaseThickness", "editCost", "editFinishedThickness", "editLeadTime", "editCuThickness", "editResinContent", "editTolerance"
                            ' must not be negative
                            If CDbl(txtControl.Text) < 0 Then
                                ErrorProvider1.SetError(ctlControl, rmMessageText.GetString("MustBePositive"))
                                boolError = True
                            Else
                                ErrorProvider1.SetError(ctlControl, "")
                            End If
                    End Select
                End If
            End If
        Next
        Return boolError
    End Function

    ' return true if the current record has fields that fail validation
    Private Function EmptyTextBoxes() As Boolean
        Dim boolSaveEdit As Boolean

        ' do not validate if there are no existing records
        If Me.BindingContext(objDataset1, "RCC").Position > -1 Then
            boolSaveEdit = TestBoxes()
        Else
            boolSaveEdit = False
        End If

        Return boolSaveEdit
    End Function

#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A validation failure keeps the form open so the flagged boxes can be corrected.
        If Not EmptyTextBoxes() Then
            Me.BindingContext(objDataset1, "RCC").EndCurrentEdit()
            ' set changed data flag if data has changed
            ' compare the original and the edited datasets as XML
            If tempDataSet.GetXml <> objDataset1.GetXml Then
                blnChangedData = True
            End If

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shared, so one call serves every instance. It must run before TestBoxes reports a range
    ''' error, because that message is read through rmMessageText.
    ''' </summary>
    Public Shared Sub SetResourceManagers()
        ' Load the assembly to read resources from.
        myResources = System.Reflection.Assembly.Load("JalsaTix")
        ' Create a new ResourceManager.
        rmMessageText = New ResourceManager("JalsaTix.LibraryStrings", myResources)
    End Sub

End Class
