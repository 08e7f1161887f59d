Imports PolarFormControl
Imports System.Reflection
Imports System.Resources
Imports PolarDerivedMaterials

Public Class CLibImport
    Private mvarlibLibrary As MaterialsLibrary
    Private mvarstrDelimiter As String
    Private mvarstrFileName As String
    Private mvarFileType As Constants.Files
    Private mvarstrFileLine As String
    Private mvarDataRow As DataRow
    Private mvarstrClass As String

    Public Property Library() As MaterialsLibrary
        Get
            Library = mvarlibLibrary
        End Get
        Set(ByVal Value As MaterialsLibrary)
            mvarlibLibrary = Value
        End Set
    End Property
    Public WriteOnly Property Delimiter() As String
        Set(ByVal Value As String)
            mvarstrDelimiter = Value
        End Set
    End Property
    Public ReadOnly Property FileName() As String
        Get
            FileName = mvarstrFileName
        End Get
    End Property
    Public WriteOnly Property FileType() As Constants.Files
        Set(ByVal Value As Constants.Files)
            mvarFileType = Value
            Select Case mvarFileType
                Case Constants.Files.Cores
                    mvarstrClass = "Core"
                Case Constants.Files.Coverlays
                    mvarstrClass = "Coverlay"
                Case Constants.Files.Foils
                    mvarstrClass = "Foil"
                Case Constants.Files.IdentInks
                    mvarstrClass = "Ident"
                Case Constants.Files.PeelableMasks
                    mvarstrClass = "Peelable"
                Case Constants.Files.PrePregs
                    mvarstrClass = "Prepreg"
                Case Constants.Files.RCCs
                    mvarstrClass = "RCC"
                Case Constants.Files.SolderMasks
                    mvarstrClass = "SolderMask"
            End Select
        End Set
    End Property

    Public Function OpenCSVFile(ByVal Divider As Double) As Boolean
        Dim intColumn      As Int32
        Dim objTextStream  As System.IO.StreamReader
        Dim strElements()  As String
        Dim intLineCount   As Int32
        Dim enmFile        As Constants.Files
        Dim intNextID      As Integer

        ' A missing file returns True, as a success, and no rows are added.
        If Not System.IO.File.Exists(mvarstrFileName) Then
            Return True
        End If

        Try
            objTextStream = New System.IO.StreamReader(mvarstrFileName, System.Text.Encoding.ASCII)
        Catch excError As Exception
            MsgBox(rmMessageBoxText.GetString("UnableToOpenTextFile") & vbNewLine & excError.Message)
            Return False
        End Try

        intLineCount = 1
        intNextID = MaterialsLibrary.NextIDValue(mvarlibLibrary.Tables(mvarFileType))
        Try
            mvarstrFileLine = objTextStream.ReadLine
            ' The first line must contain the delimiter and the class name, ignoring case. For
            ' example, with FileType Foils, "*Foil,Name,Thickness" passes.
            If mvarstrFileLine.IndexOf(mvarstrDelimiter) < 0 Then
                Throw New System.ApplicationException(rmMessageBoxText.GetString("DelimiterNotPresent"))
            End If
            If mvarstrFileLine.ToUpper.IndexOf(mvarstrClass.ToUpper) < 0 Then
                Throw New System.ApplicationException(rmMessageBoxText.GetString("WrongFileLayout") & vbNewLine & _
                                                       mvarstrClass.ToUpper)
            End If

            ' The first line goes through the loop like any other. A header that does not start
            ' with "*" is parsed as data.
            Do
                If mvarstrFileLine.Chars(0) <> "*" Then
                    ' Only the first character of Delimiter splits the fields, while the header
                    ' check above uses the whole string.
                    strElements = mvarstrFileLine.Split(CChar(mvarstrDelimiter))

                    mvarDataRow = mvarlibLibrary.Tables(mvarFileType).NewRow
                    intColumn = 0
                    Select Case mvarFileType
                        Case Constants.Files.Cores
                            PMLCore.ArrayToRow(strElements, mvarDataRow, Divider)
                        Case Constants.Files.Foils
                            PMLFoil.ArrayToRow(strElements, mvarDataRow, Divider)
                        Case Constants.Files.IdentInks
                            PMLIdent.ArrayToRow(strElements, mvarDataRow, Divider)
                        Case Constants.Files.PeelableMasks
                            PMLPeelable.ArrayToRow(strElements, mvarDataRow, Divider)
                        Case Constants.Files.PrePregs
                            PMLPrepreg.ArrayToRow(strElements, mvarDataRow, Divider)
                        Case Constants.Files.RCCs
                            PMLRCC.ArrayToRow(strElements, mvarDataRow, Divider)
                        Case Constants.Files.SolderMasks
                            PMLSoldermask.ArrayToRow(strElements, mvarDataRow, Divider)
                        Case Constants.Files.Coverlays
                            PMLCoverlay.ArrayToRow(strElements, mvarDataRow, Divider)
                    End Select
                    ' The row is added only after ArrayToRow returns, with the next ID, since the
                    ' ID may not be null. Rows from earlier lines stay in the table when a later
                    ' line fails.
                    mvarDataRow("ID") = intNextID
                    intNextID += 1
                    mvarlibLibrary.Tables(mvarFileType).Rows.Add(mvarDataRow)

                End If
                mvarstrFileLine = objTextStream.ReadLine
                intLineCount = intLineCount + 1
                ' A blank line ends the section, as the export writes it, and later lines are
                ' not read.
            Loop Until mvarstrFileLine Is Nothing Or mvarstrFileLine = ""

            ' Identifiers are assigned to every table from Foils through Coverlays, not only
            ' the table just filled. This runs only if every line was read.
            For enmFile = Constants.Files.Foils To Constants.Files.Coverlays
                MaterialsLibrary.AddIDValues(mvarlibLibrary.Tables(enmFile))
            Next

        Catch exUser As ApplicationException
            ' The header checks throw without an inner exception and get the format message. Only
            ' exceptions that carry an inner exception report the line number.
            If exUser.InnerException IsNot Nothing Then
                MsgBox(exUser.Message & ", Line Number " & intLineCount.ToString & vbNewLine & _
                        exUser.InnerException.ToString)
            Else
                MsgBox(rmMessageBoxText.GetString("IncorrectFileformat") & vbNewLine & exUser.Message)
            End If
            Return False
        Catch exGeneral As Exception
            MsgBox(rmMessageBoxText.GetString("ErrorReadingTextFile") & _
            " Line Count= " & intLineCount.ToString & vbNewLine & exGeneral.Message)
            Return False
        Finally
            ' The stream is closed on every path, including the Returns inside the Catch blocks.
            objTextStream.Close()
        End Try

        Return True

    End Function

    Public Function OpenCSVFile_WithDialog(ByVal Divider As Double) As Boolean
        Dim FileOpenDlg As New System.Windows.Forms.OpenFileDialog
        Dim boolResult  As Boolean

        With FileOpenDlg
            Select Case mvarFileType
                Case Constants.Files.Cores : .Title = "Cores"
                Case Constants.Files.Foils : .Title = "Foils"
                Case Constants.Files.IdentInks : .Title = "Ident Ink"
                Case Constants.Files.PeelableMasks : .Title = "Peelable Masks"
                Case Constants.Files.PrePregs : .Title = "PrePregs"
                Case Constants.Files.RCCs : .Title = "RCCs"
                Case Constants.Files.SolderMasks : .Title = "Solder Masks"
                Case Constants.Files.Coverlays : .Title = "Coverlays"
            End Select
            .FileName = mvarstrFileName
            .InitialDirectory = ""
            .Filter = "Text files (*.csv;*.txt)|*.csv;*.txt"
            .FilterIndex = 2
            .RestoreDirectory = True
            ' Cancelling returns False, the same result as a failed import.
            If .ShowDialog = DialogResult.OK Then
                ' This lets the form repaint where the dialog was before the blocking read starts.
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                mvarstrFileName = .FileName
                boolResult = OpenCSVFile(Divider)
                System.Windows.Forms.Cursor.Current = Cursors.Default
            Else
                Return False
            End If
        End With
        Return boolResult
    End Function

    ''' <summary>
    ''' Reads intNumberOfFields values off the front of mvarstrFileLine into columns starting at
    ''' intStartCount, then moves intStartCount past them. For example, "1.5,2,abc" with start 3 and
    ''' 2 fields sets columns 3 and 4 to 1.5 and 2, leaves "abc", and returns 5.
    ''' </summary>
    Private Sub AddNumericData(ByRef intStartCount As Int32, ByVal intNumberOfFields As Int32)
        Dim I, intFoundPos, intListCount, intLength As Int32
        Dim tmpString As String
        Dim tmpNumber As Double

        For I = intStartCount To intStartCount + intNumberOfFields - 1
            intListCount = 0
            intFoundPos = mvarstrFileLine.IndexOf(mvarstrDelimiter)
            intLength = intFoundPos - intListCount
            If intFoundPos < 0 Then
                intLength = mvarstrFileLine.Length
                tmpString = mvarstrFileLine.Substring(intListCount, intLength)
                mvarstrFileLine = ""
            Else
                tmpString = mvarstrFileLine.Substring(intListCount, intLength)
                intLength = mvarstrFileLine.Length
                mvarstrFileLine = mvarstrFileLine.Substring(intFoundPos + 1, intLength - (intFoundPos + 1))
            End If
            ' CDbl follows the current culture and throws on empty or non-numeric text.
            tmpNumber = CDbl(tmpString)
            mvarDataRow.Item(I) = tmpNumber
        Next
        intStartCount = intStartCount + intNumberOfFields

    End Sub

    ''' <summary>
    ''' Same column and line handling as AddNumericData, but the values are stored as text.
    ''' </summary>
    Private Sub AddStringData(ByRef intStartCount As Int32, ByVal intNumberOfFields As Int32)
        Dim I, intFoundPos, intListCount, intLength As Int32
        Dim tmpString As String

        For I = intStartCount To intStartCount + intNumberOfFields - 1
            intListCount = 0
            intFoundPos = mvarstrFileLine.IndexOf(mvarstrDelimiter)
            intLength = intFoundPos - intListCount
            If intFoundPos < 0 Then
                intLength = mvarstrFileLine.Length
            End If
            tmpString = mvarstrFileLine.Substring(intListCount, intLength)
            mvarDataRow.Item(I) = tmpString
            intLength = mvarstrFileLine.Length
            mvarstrFileLine = mvarstrFileLine.Substring(intFoundPos + 1, intLength - (intFoundPos + 1))
        Next
        intStartCount = intStartCount + intNumberOfFields

    End Sub

    ''' <summary>
    ''' Fills the columns with empty strings and consumes nothing from the line.
    ''' </summary>
    Private Sub AddUserDefinedFields(ByRef intStartCount As Int32, ByVal intNumberOfFields As Int32)
        Dim I As Int32

        For I = intStartCount To intStartCount + intNumberOfFields - 1
            mvarDataRow.Item(I) = ""
        Next
        intStartCount = intStartCount + intNumberOfFields

    End Sub

    ''' <summary>
    ''' This must run before any import, because every message text comes from rmMessageBoxText.
    ''' </summary>
    Public Shared Sub SetResourceManagers()
        myMessageResources = Assembly.Load("ResourceFiles")
        rmMessageBoxText = New ResourceManager("ResourceFiles.MessageBoxEntries", myMessageResources)
        rmFormText = New ResourceManager("ResourceFiles.FormText", myMessageResources)
    End Sub

    Private Shared myMessageResources As System.Reflection.Assembly
    Private Shared rmMessageBoxText As System.Resources.ResourceManager
    Private Shared rmFormText As System.Resources.ResourceManager

End Class
