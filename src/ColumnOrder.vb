Imports System.IO
Imports System.Resources
Imports PolarDerivedMaterials

''' <summary>
''' Saves and loads the column order of the eight material grids. The file holds one line per
''' material: its Constants.Files name, "=", then the column names joined by commas.
''' </summary>
Public Class ColumnOrder

    Private Const FileFilter As String = "Column order files (*.mlc)|*.mlc"
    Private Shared myResources As System.Reflection.Assembly
    Private Shared rmMessageText As ResourceManager

    Private Sub New()
    End Sub

    Public Shared Sub SetResourceManagers()
        myResources = System.Reflection.Assembly.Load("ResourceFiles")
        rmMessageText = New ResourceManager("ResourceFiles.MessageBoxEntries", myResources)
    End Sub

    ''' <summary>
    ''' The lists that the grids are styled from, in Constants.Files order.
    ''' </summary>
    Private Shared Function ColumnOrderArrays() As ArrayList()
        Return New ArrayList() {CSTFoil.sColumnOrderArray, CSTRCC.sColumnOrderArray, CSTPrepreg.sColumnOrderArray, _
            CSTCore.sColumnOrderArray, CSTSolderMask.sColumnOrderArray, CSTIdent.sColumnOrderArray, _
            CSTPeelable.sColumnOrderArray, CSTCoverlay.sColumnOrderArray}
    End Function

    Public Shared Sub SaveColumnOrder()
        Dim dlgSave As New SaveFileDialog
        dlgSave.Filter = FileFilter
        dlgSave.AddExtension = True
        dlgSave.DefaultExt = "mlc"
        dlgSave.RestoreDirectory = True
        If dlgSave.ShowDialog() = DialogResult.OK Then SaveColumnOrder(dlgSave.FileName)
    End Sub

    Private Shared Sub SaveColumnOrder(ByVal strFileName As String)
        Dim arlOrders() As ArrayList = ColumnOrderArrays()
        Try
            Using sw As New StreamWriter(strFileName)
                For intFile As Integer = 0 To arlOrders.Length - 1
                    sw.WriteLine(CType(intFile, Constants.Files).ToString & "=" & _
                        String.Join(",", CType(arlOrders(intFile).ToArray(GetType(String)), String())))
                Next
            End Using
        Catch ex As Exception
            MsgBox(rmMessageText.GetString("FailedWriteFile") & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a column order file and reads it into the lists in place. A file that can't be
    ''' read, names an unknown table or column, or holds no order line leaves the lists as they
    ''' were; with blnSilent it is not reported.
    ''' </summary>
    Public Shared Sub LoadColumnOrder(ByVal blnSilent As Boolean)
        Dim dlgOpen As New OpenFileDialog
        dlgOpen.Filter = FileFilter
        dlgOpen.RestoreDirectory = True
        If dlgOpen.ShowDialog() = DialogResult.OK Then LoadColumnOrder(dlgOpen.FileName, blnSilent)
    End Sub

    Private Shared Sub LoadColumnOrder(ByVal strFileName As String, ByVal blnSilent As Boolean)
        Dim arlOrders() As ArrayList = ColumnOrderArrays()
        Dim arlRead(arlOrders.Length - 1) As ArrayList
        Dim dsTables As New Dataset1
        Dim blnFound As Boolean
        Try
            For Each strLine As String In File.ReadAllLines(strFileName)
                Dim intEquals As Integer = strLine.IndexOf("=")
                If intEquals > 0 Then
                    Dim intFile As Integer = CInt([Enum].Parse(GetType(Constants.Files), strLine.Substring(0, intEquals)))
                    arlRead(intFile) = New ArrayList
                    If intEquals < strLine.Length - 1 Then arlRead(intFile).AddRange(strLine.Substring(intEquals + 1).Split(","c))
                    For Each strColumn As String In arlRead(intFile)
                        If Not dsTables.Tables(intFile).Columns.Contains(strColumn) Then Throw New ArgumentException(strColumn)
                    Next
                    blnFound = True
                End If
            Next
            If Not blnFound Then Throw New FormatException(strFileName)
            For intFile As Integer = 0 To arlOrders.Length - 1
                If arlRead(intFile) IsNot Nothing Then
                    arlOrders(intFile).Clear()
                    arlOrders(intFile).AddRange(arlRead(intFile))
                End If
            Next
        Catch ex As Exception
            If Not blnSilent Then MsgBox(rmMessageText.GetString("ErrorReadingTextFile") & vbCrLf & ex.Message)
        End Try
    End Sub

End Class
