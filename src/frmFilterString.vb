' Builds a filter as a list of clauses, each one row holding Field, Operand, Criteria and Logic,
' and keeps every clause twice: a "Local" table bound to the grid that holds localized field
' names, and an "Internal" table that holds the raw field names. Before the form is shown, the
' caller sets the field list, filter type, file number and a FilterResults that owns the DataSet.
' The combo handlers write into the current pair of rows, which must sit at the same index in both
' tables. Grid clicks, deletes, loads and clears re-point that pair. After each edit, FillTextBox
' has FilterResults rebuild its two result strings and shows them, while mblnFilterChanged tracks
' unsaved edits so OK can offer to save.
Option Explicit On 
Imports System.Reflection

Public Class frmFilterString
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The clause being edited, one row from each table. Every handler writes to both so the two
    ''' tables stay aligned row for row.
    ''' </summary>
    Private mLocalRow As DataRow
    Private mInternalRow As DataRow

    ''' <summary>
    ''' Cleared by EnableFilterComponents while it resets the combos, so that changing their text
    ''' and index in code does not write into the rows or mark the filter as changed.
    ''' </summary>
    Private mblnLoadComplete As Boolean
    Private mblnFilterChanged As Boolean
    Private mstructResults As FilterResults
    Private marlList As ArrayList
    Private mstrFilterType As String

    Public fileNumber As Constants.Files

    ''' <summary>
    ''' Fills the field combo with the localized name of each entry except "ID". The field handler
    ''' later uses the combo's SelectedIndex to read the raw name from this same list.
    ''' </summary>
    Public WriteOnly Property Array() As ArrayList
        Set(ByVal Value As ArrayList)
            Dim strField As String

            marlList = Value
            cmbField.Items.Clear()
            For Each strField In marlList
                If strField <> "ID" Then
                    cmbField.Items.Add(rmFormText.GetString(strField))
                End If
            Next
        End Set
    End Property
    Public WriteOnly Property FilterType() As String
        Set(ByVal Value As String)
            mstrFilterType = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the form loads, because Load reads the DataSet through it at once.
    ''' </summary>
    Public Property Results() As FilterResults
        Get
            Return mstructResults
        End Get
        Set(ByVal Value As FilterResults)
            mstructResults = Value
        End Set
    End Property

    ''' <summary>
    ''' Puts each combo back to its placeholder text with nothing selected, so a new clause starts
    ''' blank.
    ''' </summary>
    Private Sub EnableFilterComponents(ByVal blnEnable As Boolean)

        mblnLoadComplete = False

        cmbField.Enabled = blnEnable
        cmbField.SelectedIndex = -1
        cmbField.Text = "Field"
        cmbCriteria.Enabled = blnEnable
        cmbCriteria.Text = "Criteria"
        cmbCriteria.SelectedIndex = -1

        cmbOperand.Enabled = blnEnable
        cmbOperand.Text = "Operand"
        cmbOperand.SelectedIndex = -1

        cmbAND.Text = "Logic"
        cmbAND.Enabled = blnEnable

        mblnLoadComplete = True
    End Sub

    ''' <summary>
    ''' Does nothing until loading has finished. Otherwise it has the results rebuild their strings,
    ''' then shows string 0 in lblFilter and string 1 in Label1.
    ''' </summary>
    Private Sub FillTextBox()

        If mblnLoadComplete = True Then
            mstructResults.MakeStrings()
            lblFilter.Text = mstructResults.strResults(0)
            Label1.Text = mstructResults.strResults(1)
        End If

    End Sub

    Private Sub frmFilterString_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no clauses yet, a blank row pair is added to start one; otherwise editing resumes
        ' on the last row of each table, which assumes both tables have the same row count.
        If mstructResults.thisDataSet.Tables("Local").Rows.Count <= 0 Then
            mLocalRow = mstructResults.thisDataSet.Tables("Local").NewRow
            mInternalRow = mstructResults.thisDataSet.Tables("Internal").NewRow
            mstructResults.thisDataSet.Tables("Local").Rows.Add(mLocalRow)
            mstructResults.thisDataSet.Tables("Internal").Rows.Add(mInternalRow)
        Else
            mLocalRow = mstructResults.thisDataSet.Tables("Local").Rows((mstructResults.thisDataSet.Tables("Local").Rows.Count - 1))
            mInternalRow = mstructResults.thisDataSet.Tables("Internal").Rows((mstructResults.thisDataSet.Tables("Internal").Rows.Count - 1))
        End If

        mstructResults.fileNumber = fileNumber

        DataGrid1.DataSource = mstructResults.thisDataSet.Tables("Local")

        ' On the first load mblnLoadComplete is still False here, so the two labels below are
        ' filled straight from whatever strings the results already hold.
        FillTextBox()

        EnableFilterComponents(True)
        lblFilter.Text = mstructResults.strResults(0)
        Label1.Text = mstructResults.strResults(1)

        mblnLoadComplete = True

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        FillTextBox()

        ' Only unsaved edits bring up the prompt. Cancel keeps the form open, Yes saves and then
        ' closes, and No closes without saving.
        If mblnFilterChanged = True Then
            Dim result As DialogResult

            result = MsgBox(rmMessageBoxText.GetString("SaveThisFilter"), MsgBoxStyle.YesNoCancel)
            If result = DialogResult.Cancel Then
                Exit Sub
            ElseIf result = DialogResult.Yes Then
                mstructResults.SaveFilter_WithDialog(mstrFilterType)
            End If

            mblnFilterChanged = False

        End If

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Numeric criteria are stored bare and anything else is quoted with its single quotes doubled;
    ''' for example, 42 stays 42 and O'Brien becomes 'O''Brien'.
    ''' </summary>
    Private Sub cmbCriteria_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCriteria.TextChanged

        Dim i As Integer
        Dim blnNumber As Boolean

        If mblnLoadComplete = True Then

            blnNumber = True
            mblnFilterChanged = True

            ' Every character must be a digit, so -5 or 3.5 gets quoted. Empty text skips the
            ' loop, stays "numeric" and is stored unquoted as an empty string.
            For i = 0 To cmbCriteria.Text.Length - 1
                If Char.IsNumber(cmbCriteria.Text, i) = False Then
                    blnNumber = False
                    Exit For
                End If
            Next

            If blnNumber = True Then
                mLocalRow("Criteria") = cmbCriteria.Text
                mInternalRow("Criteria") = cmbCriteria.Text
            Else
                mLocalRow("Criteria") = "'" & cmbCriteria.Text.Replace("'", "''") & "'"
                mInternalRow("Criteria") = "'" & cmbCriteria.Text.Replace("'", "''") & "'"
            End If

        End If

        FillTextBox()
    End Sub

    ''' <summary>
    ''' After the results are cleared, a fresh blank row pair is added so the combo handlers always
    ''' have rows to write into.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        mstructResults.Clear()

        mLocalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Local).NewRow
        mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows.Add(mLocalRow)
        mInternalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).NewRow
        mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).Rows.Add(mInternalRow)

        FillTextBox()

        mblnFilterChanged = True

    End Sub

    ''' <summary>
    ''' Removes the grid's current row from both tables at the same index to keep them aligned.
    ''' </summary>
    Private Sub btnDeleteRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteRow.Click
        Dim i As Integer

        i = DataGrid1.CurrentRowIndex

        mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows.RemoveAt(i)
        mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).Rows.RemoveAt(i)

        ' If the table is now empty, a new blank pair is added; for example, deleting the only
        ' clause leaves an index of -1 here. If the grid now sits on the last row, or the row
        ' being edited was the one removed and is detached, editing moves to the grid's current
        ' row.
        If DataGrid1.CurrentRowIndex < 0 Then

            mLocalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Local).NewRow
            mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows.Add(mLocalRow)
            mInternalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).NewRow
            mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).Rows.Add(mInternalRow)

        ElseIf DataGrid1.CurrentRowIndex = mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows.Count - 1 OrElse mLocalRow.RowState = DataRowState.Detached Then

            mLocalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows(DataGrid1.CurrentRowIndex)
            mInternalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).Rows(DataGrid1.CurrentRowIndex)

        End If

        FillTextBox()

        mblnFilterChanged = True

    End Sub

    Private Sub btnSaveFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFilter.Click

        mstructResults.SaveFilter_WithDialog(mstrFilterType)
        mblnFilterChanged = False

    End Sub

    ''' <summary>
    ''' The grid is rebound after loading so it shows the table the results now hold. Editing
    ''' resumes on the last clause, and the previous row pair is kept if the loaded filter has no
    ''' rows.
    ''' </summary>
    Private Sub btnLoadFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFilter.Click

        mstructResults.LoadFilter_WithDialog(mstrFilterType)

        DataGrid1.DataSource = mstructResults.thisDataSet.Tables(Constants.TABLES.Local)

        Dim i As Integer

        i = mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows.Count - 1
        If i >= 0 Then
            mLocalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows(i)
            mInternalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).Rows(i)
        End If

        FillTextBox()

        mblnFilterChanged = False

    End Sub

    ''' <summary>
    ''' Index 0 means no joining word, so Logic is cleared and the current clause stays open. Any
    ''' other choice stores that word and then AddRow starts the next clause.
    ''' </summary>
    Private Sub cmbAND_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAND.SelectedIndexChanged

        If mblnLoadComplete = True Then
            If cmbAND.SelectedIndex = 0 Then
                mLocalRow("Logic") = ""
                mInternalRow("Logic") = ""
                mblnFilterChanged = True
            Else
                mLocalRow("Logic") = cmbAND.SelectedItem
                mInternalRow("Logic") = cmbAND.SelectedItem
            End If

            FillTextBox()

            If cmbAND.SelectedIndex <> 0 Then
                AddRow()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Local gets the localized text shown in the combo, and Internal gets the raw name at the same
    ''' index in the list passed to Array.
    ''' </summary>
    Private Sub cmbField_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbField.SelectedIndexChanged

        If mblnLoadComplete = True Then

            mLocalRow("Field") = cmbField.SelectedItem
            mInternalRow("Field") = marlList.Item(cmbField.SelectedIndex)

            FillTextBox()
            mblnFilterChanged = True

        End If

    End Sub

    ''' <summary>
    ''' The result strings are rebuilt before the new blank pair is appended. The combos are then
    ''' reset with the load guard off, so the reset does not write into the new rows.
    ''' </summary>
    Private Sub AddRow()

        mstructResults.MakeStrings()
        mLocalRow = mstructResults.thisDataSet.Tables("Local").NewRow
        mInternalRow = mstructResults.thisDataSet.Tables("Internal").NewRow
        mstructResults.thisDataSet.Tables("Local").Rows.Add(mLocalRow)
        mstructResults.thisDataSet.Tables("Internal").Rows.Add(mInternalRow)

        FillTextBox()
        EnableFilterComponents(True)
        mblnFilterChanged = True

    End Sub

    Private Sub cmbOperand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOperand.SelectedIndexChanged

        If mblnLoadComplete = True Then

            mLocalRow("Operand") = cmbOperand.SelectedItem
            mInternalRow("Operand") = cmbOperand.SelectedItem

            FillTextBox()
            mblnFilterChanged = True

        End If

    End Sub

    ''' <summary>
    ''' Copies Criteria from each Local row into the Internal row at the same index, so Criteria
    ''' values changed in the Local table, such as through the grid, reach the Internal table as
    ''' well.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer

        For i = 0 To mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows.Count - 1
            mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).Rows(i).Item("Criteria") = mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows(i).Item("Criteria")
        Next

        FillTextBox()
        mblnFilterChanged = True

    End Sub

    ''' <summary>
    ''' A click on a row header or cell makes that row the clause being edited. The index check
    ''' skips a position at or beyond the table's row count, such as the grid's blank append row.
    ''' </summary>
    Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp

        Dim myDataGrid As DataGrid
        Dim hti As DataGrid.HitTestInfo
        Dim i As Integer

        myDataGrid = CType(sender, System.Windows.Forms.DataGrid)
        hti = myDataGrid.HitTest(e.X, e.Y)

        If hti.Type = DataGrid.HitTestType.RowHeader Or hti.Type = DataGrid.HitTestType.Cell Then
            i = DataGrid1.CurrentRowIndex

            If i < mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows.Count Then
                mLocalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Local).Rows(i)
                mInternalRow = mstructResults.thisDataSet.Tables(Constants.TABLES.Internal).Rows(i)
            End If

        End If

    End Sub

#Region "Resource Stuff"
    Private Shared myResources As [Assembly]
    Private Shared rmMessageBoxText As System.Resources.ResourceManager
    Private Shared rmFormText As System.Resources.ResourceManager

    ''' <summary>
    ''' Must run before any form reads rmFormText or rmMessageBoxText. It loads both resource sets
    ''' from the "ResourceFiles" assembly.
    ''' </summary>
    Public Shared Sub SetResourceManagers()
        'sets up the resource manager for this application
        myResources = [Assembly].Load("ResourceFiles")

        rmMessageBoxText = New System.Resources.ResourceManager("ResourceFiles.MessageBoxEntries", myResources)
        rmFormText = New System.Resources.ResourceManager("ResourceFiles.FormText", myResources)
    End Sub

#End Region

    ''' <summary>
    ''' Moves the grid's current row up by one and stops at row 0.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Dim index As Integer

        index = DataGrid1.CurrentRowIndex
        If index <> 0 Then
            index = index - 1
        End If

        DataGrid1.CurrentRowIndex = index
    End Sub

    ''' <summary>
    ''' Moves the grid's current row down by one and stops at the last row of the bound table.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim index As Integer

        index = DataGrid1.CurrentRowIndex
        If index <> DirectCast(DataGrid1.DataSource, DataTable).Rows.Count - 1 Then
            index = index + 1
        End If

        DataGrid1.CurrentRowIndex = index
    End Sub
End Class
