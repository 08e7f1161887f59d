' Holds a filter's criteria as two four-column tables, Local and Internal, inside one DataSet,
' with a flattened text form of each table in strResults. The constructor, Clear and a load each
' end with MakeStrings, so the text follows the rows. Filters are saved to and loaded from XML
' with XmlSerializer, either at a given path or through a file dialog. Failures are reported in a
' message box whose text comes from the shared resource manager, which only SetResourceManagers
' sets.
Option Strict On

Imports System.Data
Imports System.IO
Imports System.Xml.Serialization
Imports JalsaTix.Constants
Imports System.Windows.Forms
Imports System.Reflection
Imports System.Resources

<Serializable()> _
Public Class FilterResults


    ''' <summary>
    ''' Table 0 is Local and table 1 is Internal, by the order the constructor adds them;
    ''' MakeStrings depends on these positions.
    ''' </summary>
    Public thisDataSet As New DataSet
    Public fileNumber As Files
    ''' <summary>
    ''' Element 0 holds the text of the Local table and element 1 that of the Internal table.
    ''' </summary>
    <NonSerialized()> Public strResults(1) As String
    <NonSerialized()> _
                         Private Shared myResources As Assembly
    <NonSerialized()> _
                     Private Shared rmMessageText As ResourceManager

    Sub New()
        Dim InternalRecords As DataTable
        Dim LocalRecords As DataTable
        LocalRecords = New DataTable
        InternalRecords = New DataTable
        LocalRecords.TableName = "Local"
        LocalRecords.Columns.Add("Field")
        LocalRecords.Columns.Add("Operand")
        LocalRecords.Columns.Add("Criteria")
        LocalRecords.Columns.Add("Logic")

        thisDataSet.Tables.Add(LocalRecords)

        InternalRecords.TableName = "Internal"
        InternalRecords.Columns.Add("Field")
        InternalRecords.Columns.Add("Operand")
        InternalRecords.Columns.Add("Criteria")
        InternalRecords.Columns.Add("Logic")

        thisDataSet.Tables.Add(InternalRecords)
        strResults(0) = ""
        strResults(1) = ""

        MakeStrings()

    End Sub

    Sub Clear()
        ' Only the rows are removed; the columns stay, so the tables can take new criteria
        ' straight away.
        thisDataSet.Tables(Constants.TABLES.Local).Clear()
        thisDataSet.Tables(Constants.TABLES.Internal).Clear()
        MakeStrings()
    End Sub


    Sub SerializeFilterResults(ByVal FileName As String)
        Dim writer As StreamWriter = Nothing
        Dim xmlFormatter As XmlSerializer
        Try
            xmlFormatter = New XmlSerializer(GetType(FilterResults))
            writer = New StreamWriter(FileName)
            xmlFormatter.Serialize(writer, Me)
        Catch ex As Exception
            ' rmMessageText is Nothing until SetResourceManagers has run, so that call must come
            ' before any save or load that can fail.
            MsgBox(rmMessageText.GetString("SaveFilterFailed") & ex.Message)
        Finally
            If writer IsNot Nothing Then
                writer.Close()
            End If
        End Try

    End Sub

    Sub DeSerializeFilterResults(ByVal FileName As String)
        Dim xmlFormatter As XmlSerializer
        Dim m As FilterResults
        Dim reader As StreamReader = Nothing
        Try
            xmlFormatter = New XmlSerializer(GetType(FilterResults))
            reader = New StreamReader(FileName)
            m = New FilterResults
            xmlFormatter = New XmlSerializer(GetType(FilterResults))
            m = CType(xmlFormatter.Deserialize(reader), FilterResults)
            ' The whole DataSet is swapped for the loaded one; if Deserialize throws, the current
            ' tables are kept unchanged.
            thisDataSet = m.thisDataSet
            strResults(0) = m.strResults(0)
            strResults(1) = m.strResults(1)
        Catch ex As FileNotFoundException
            MsgBox(rmMessageText.GetString("LoadFilterFailed") & vbCrLf & ex.Message)
        Catch ex As FileLoadException
            MsgBox(rmMessageText.GetString("LoadFilterFailed") & vbCrLf & ex.Message)
        Catch ex As Exception
            MsgBox(rmMessageText.GetString("DeserializeFilterFailed") & vbCrLf & ex.Message)
        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If
        End Try
        ' Runs even after a failed load, rebuilding strResults from whichever tables are held now,
        ' so the copied strings are overwritten in either case.
        MakeStrings()
    End Sub


    Sub MakeStrings()
        Dim dr As DataRow
        Dim i, j As Integer

        For i = 0 To 1
            strResults(i) = ""
            ' Tables are taken by position, so only the first two tables are flattened.
            For j = 0 To thisDataSet.Tables(i).Rows.Count - 1
                dr = thisDataSet.Tables(i).Rows(j)
                strResults(i) += RowToString(dr)
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Builds the same text that MakeStrings builds for one table, but returns it without storing
    ''' it in strResults.
    ''' </summary>
    Function MakeString(ByRef Table As Constants.TABLES) As Object
        Dim dr As DataRow
        Dim i As Integer
        Dim thisString As String = ""
        For i = 0 To thisDataSet.Tables(Table).Rows.Count - 1
            dr = thisDataSet.Tables(Table).Rows(i)
            thisString += RowToString(dr)
        Next i
        Return thisString
    End Function

    Private Function RowToString(ByVal Row As DataRow) As String
        Dim i As Integer
        Dim rowstring As String = Nothing
        ' Each cell is prefixed with a space, so a row of Title, =, Dune, AND gives " Title = Dune
        ' AND"; rows are then joined with no separator.
        For i = 0 To Row.ItemArray.GetUpperBound(0)
            rowstring += " " & Convert.ToString(Row.Item(i))
        Next i
        Return rowstring
    End Function


    Sub SaveFilter_WithDialog(ByVal strFileType As String)
        'displays dialogbox for saving the filter
        Dim FilterDialog As New SaveFileDialog
        Dim fileName As String
        Dim Result As DialogResult
        With FilterDialog
            ' With strFileType "book" the dialog lists only files matching *.book.mlf, and the
            ' same pattern is used for loading.
            .Filter = "Library Filter files (*." & strFileType & ".mlf)|*." & _
                      strFileType & ".mlf"
            .OverwritePrompt = True
            .RestoreDirectory = True
            .Title = "Save Filter File"
            .AddExtension = True
            .DefaultExt = strFileType & ".mlf"
        End With

        ' If the dialog is cancelled, nothing is written.
        Result = FilterDialog.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            fileName = FilterDialog.FileName
            SaveFilter(fileName)
        End If
    End Sub
    Sub SaveFilter(ByVal strFileName As String)
        SerializeFilterResults(strFileName)
    End Sub
    Sub LoadFilter_WithDialog(ByVal strFileType As String)
        Dim FilterDialog As New OpenFileDialog
        Dim fileName As String
        Dim Result As DialogResult
        With FilterDialog
            .Filter = "Library Filter files (*." & strFileType & ".mlf)|*." & _
                      strFileType & ".mlf"
            .RestoreDirectory = True
            .Title = "Open Filter File"
            .AddExtension = True
        End With
        ' If the dialog is cancelled, the current filter stays as it is.
        Result = FilterDialog.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            fileName = FilterDialog.FileName
            LoadFilter(fileName)
        End If
    End Sub
    Sub LoadFilter(ByVal strFileName As String)
        DeSerializeFilterResults(strFileName)
    End Sub

    Shared Sub SetResourceManagers()
        ' Loads the ResourceFiles assembly by name and reads its MessageBoxEntries resources; both
        ' are shared by every instance.
        myResources = Assembly.Load("ResourceFiles")
        rmMessageText = New ResourceManager _
                        ("ResourceFiles.MessageBoxEntries", myResources)
    End Sub

End Class
