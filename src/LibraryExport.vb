' Writes one category of a materials library to a delimited text file that the user picks. The
' constructor fixes the library, the category (a Constants.Files value) and the delimiter.
' CreateCSVFile shows a save dialog, wraps the opened stream in a StreamWriter and passes it to
' MakeStream. MakeStream chooses the category, calls that category's header helper, then writes
' one line per table row through the matching RowToString and a closing blank line. Every helper
' reads the shared mvarstrDelimiter field, so a new Delimiter value takes effect only for exports
' started after it is set.
Imports JalsaTix.Constants.Files
Imports System.Text
Imports System.IO

Public Class LibraryExport
    ''' <summary>
    ''' Source of the tables that are exported; MakeStream reads one table from it on each export.
    ''' </summary>
    Private mvarlibLibrary As MaterialsLibrary
    ''' <summary>
    ''' Separator placed between every header cell and passed to each RowToString; if it is Nothing,
    ''' VB's &amp; treats it as an empty string, so header cells would run together.
    ''' </summary>
    Private mvarstrDelimiter As String
    ''' <summary>
    ''' Picks which single section MakeStream writes; a value outside its eight cases writes nothing
    ''' at all.
    ''' </summary>
    Private mvarFileType As Constants.Files

    ''' <summary>
    ''' Stores the three settings without checking them; a Nothing library is only found when
    ''' MakeStream reads a table from it, and that failure is caught in CreateCSVFile.
    ''' </summary>
    Public Sub New(ByVal Library As MaterialsLibrary, ByVal FileType As Constants.Files, ByVal Delimiter As String)
        mvarlibLibrary = Library
        mvarFileType = FileType
        mvarstrDelimiter = Delimiter
    End Sub

    Public Property Library() As MaterialsLibrary
        Set(ByVal Value As MaterialsLibrary)
            mvarlibLibrary = Value
        End Set
        Get
            Library = mvarlibLibrary
        End Get

    End Property


    ''' <summary>
    ''' Write-only, so callers can change the separator between exports but cannot read it back from
    ''' this object.
    ''' </summary>
    Public WriteOnly Property Delimiter() As String
        Set(ByVal Value As String)
            mvarstrDelimiter = Value
        End Set
    End Property


    ''' <summary>
    ''' Returns True only when the dialog is accepted, the stream opens and the section is written;
    ''' it returns False after showing a message on any exception. A cancelled dialog skips every
    ''' Return, so VB hands back the Boolean default, False.
    ''' </summary>
    Public Function CreateCSVFile(ByVal FilterString As String) As Boolean
        Dim SaveDialog As New SaveFileDialog
        Dim OutputStream As System.IO.FileStream = Nothing

        ' FilterString must be in the dialog's "Name|*.ext" format; an ill-formed filter throws
        ' here, before the Try, so the exception reaches the caller instead of the message box.
        SaveDialog.Filter = FilterString
        SaveDialog.FilterIndex = 0
        ' Puts the process's current directory back after the dialog closes, so browsing to a
        ' folder does not change the working directory for later relative paths.
        SaveDialog.RestoreDirectory = True
        Try
            If SaveDialog.ShowDialog = DialogResult.OK Then
                ' OpenFile creates or overwrites the chosen file, so an existing file's old
                ' contents are replaced, not appended to.
                OutputStream = SaveDialog.OpenFile
                If Not OutputStream Is Nothing Then
                    Dim sw As System.IO.StreamWriter

                    ' The writer uses StreamWriter's default UTF-8 encoding; headers and rows all
                    ' go through this one writer.
                    sw = New StreamWriter(OutputStream)
                    MakeStream(sw)
                    ' The writer buffers text, and closing only the underlying FileStream does not
                    ' flush it, so without this call the tail of the export could be lost.
                    sw.Flush()
                    OutputStream.Close()
                    Return True
                End If
            End If
        Catch AnError As Exception
            ' Closes the file on failure so it is not left open; the inner Try discards any error
            ' from Close so the original message is still the one shown.
            If Not OutputStream Is Nothing Then
                Try
                    OutputStream.Close()
                Catch
                End Try
            End If
            MsgBox(AnError.Message, MsgBoxStyle.Exclamation, "Speedstack")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each case follows the same order: header lines first, then one line per row of the
    ''' category's table, then a blank line. An empty table still yields the header lines and the
    ''' blank line.
    ''' </summary>
    Private Sub MakeStream(ByRef sw As StreamWriter)
        Dim Str As String
        Dim objTable As System.Data.DataTable
        Dim SolderDB As Dataset1.SolderMasksRow
        Dim IdentDB As Dataset1.IdentsRow
        Dim FoilDB As Dataset1.FoilsRow
        Dim CoreDB As Dataset1.CoresRow
        Dim PrepregDB As Dataset1.PrePregRow
        Dim RCCDB As Dataset1.RCCRow
        Dim PeelableDB As Dataset1.PeelablesRow
        Dim CoverlayDB As Dataset1.CoverlaysRow

        Select Case mvarFileType
            ' Cores and Coverlays appear in the same order as the other cases' header-then-table
            ' pattern; only Foils reads its table before writing the header, which makes no
            ' difference because the header helpers never touch the table.
            Case Cores
                MakeCoreHeader(sw)
                objTable = mvarlibLibrary.Cores
                ' The typed loop variable casts each DataRow to CoresRow; a table holding another
                ' row type throws InvalidCastException, which CreateCSVFile catches and reports.
                For Each CoreDB In objTable.Rows
                    ' RowToString builds the whole data line from the row with the current
                    ' delimiter; if a column is added or reordered in a header helper, this output
                    ' has to change with it for the titles to stay over their values.
                    Str = PMLCore.RowToString(CoreDB, mvarstrDelimiter)
                    sw.WriteLine(Str)
                Next
                ' A blank line ends the section after its last row.
                sw.WriteLine()
            Case Coverlays
                MakeCoverlaysHeader(sw)
                objTable = mvarlibLibrary.Coverlays
                For Each CoverlayDB In objTable.Rows
                    Str = PMLCoverlay.RowToString(CoverlayDB, mvarstrDelimiter)
                    sw.WriteLine(Str)
                Next
                sw.WriteLine()
            Case Foils
                objTable = mvarlibLibrary.Foils
                MakeFoilHeader(sw)
                For Each FoilDB In objTable.Rows
                    Str = PMLFoil.RowToString(FoilDB, mvarstrDelimiter)
                    sw.WriteLine(Str)
                Next
                sw.WriteLine()
            Case IdentInks
                MakeIdentHeader(sw)
                objTable = mvarlibLibrary.Idents
                For Each IdentDB In objTable.Rows
                    Str = PMLIdent.RowToString(IdentDB, mvarstrDelimiter)
                    sw.WriteLine(Str)
                Next
                sw.WriteLine()
            Case PeelableMasks
                MakePeelableHeader(sw)
                objTable = mvarlibLibrary.Peelables
                For Each PeelableDB In objTable.Rows
                    Str = PMLPeelable.RowToString(PeelableDB, mvarstrDelimiter)
                    sw.WriteLine(Str)
                Next
                sw.WriteLine()
            Case PrePregs
                MakePrepregHeader(sw)
                objTable = mvarlibLibrary.PrePreg
                For Each PrepregDB In objTable.Rows
                    Str = PMLPrepreg.RowToString(PrepregDB, mvarstrDelimiter)
                    sw.WriteLine(Str)
                Next
                sw.WriteLine()
            Case RCCs
                MakeRCCHeader(sw)
                objTable = mvarlibLibrary.RCC
                For Each RCCDB In objTable.Rows
                    Str = PMLRCC.RowToString(RCCDB, mvarstrDelimiter)
                    sw.WriteLine(Str)
                Next
                sw.WriteLine()
            Case SolderMasks
                MakeSolderMask(sw)
                objTable = mvarlibLibrary.SolderMasks
                For Each SolderDB In objTable.Rows
                    Str = PMLSoldermask.RowToString(SolderDB, mvarstrDelimiter)
                    sw.WriteLine(Str)
                Next
                sw.WriteLine()
        End Select
    End Sub


    ''' <summary>
    ''' Writes two lines. With "," as delimiter they are "*Foil," and "*Type,Supplier,...,Notes
    ''' 5,Size", which gives 15 column titles. The marker line ends with a delimiter, but the title
    ''' line does not, because "Size" is appended last without one.
    ''' </summary>
    Private Sub MakeFoilHeader(ByVal sw As StreamWriter)
        Dim Str As StringBuilder

        Str = New StringBuilder
        Str.Append("*Foil" & mvarstrDelimiter)
        sw.WriteLine(Str.ToString)

        Str = New StringBuilder

        Str.Append("*Type" & mvarstrDelimiter)
        Str.Append("Supplier" & mvarstrDelimiter)
        Str.Append("Supplier Description" & mvarstrDelimiter)
        Str.Append("Description" & mvarstrDelimiter)
        Str.Append("Stock Number" & mvarstrDelimiter)
        Str.Append("Cu Thickness" & mvarstrDelimiter)
        Str.Append("Tolerance" & mvarstrDelimiter)
        Str.Append("Cost" & mvarstrDelimiter)
        Str.Append("Lead Time" & mvarstrDelimiter)
        Str.Append("Notes 1" & mvarstrDelimiter)
        Str.Append("Notes 2" & mvarstrDelimiter)
        Str.Append("Notes 3" & mvarstrDelimiter)
        Str.Append("Notes 4" & mvarstrDelimiter)
        Str.Append("Notes 5" & mvarstrDelimiter)
        Str.Append("Size")

        sw.WriteLine(Str.ToString)
    End Sub
    ''' <summary>
    ''' Writes three lines: the "*Cores" marker, a grouping line, and 25 column titles.
    ''' </summary>
    Private Sub MakeCoreHeader(ByVal sw As StreamWriter)
        Dim Str As StringBuilder

        Str = New StringBuilder
        Str.Append("*Cores" & mvarstrDelimiter)
        sw.WriteLine(Str.ToString)

        ' With ",": "*,,,,,,,Dielectric,...". The "*" and the six bare delimiters fill cells 1 to
        ' 7, so the ten "Dielectric" cells land in columns 8 to 17, over Base Thickness through
        ' Tolerance in the title line.
        Str = New StringBuilder
        Str.Append("*" & mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        ' Unlike the title line, this grouping line ends with a delimiter after its last
        ' "Dielectric".
        Str.Append("Dielectric" & mvarstrDelimiter)


        sw.WriteLine(Str.ToString)

        Str = New StringBuilder

        Str.Append("*Type" & mvarstrDelimiter)
        Str.Append("Supplier" & mvarstrDelimiter)
        Str.Append("Supplier Description" & mvarstrDelimiter)
        Str.Append("Description" & mvarstrDelimiter)
        Str.Append("Stock Number" & mvarstrDelimiter)
        Str.Append("Upper Cu Thickness" & mvarstrDelimiter)
        Str.Append("Lower Cu Thickness" & mvarstrDelimiter)
        Str.Append("Base Thickness" & mvarstrDelimiter)
        Str.Append("Finished Thickness" & mvarstrDelimiter)
        Str.Append("Dielectric Constant" & mvarstrDelimiter)
        Str.Append("Resin Content" & mvarstrDelimiter)
        Str.Append("Tg" & mvarstrDelimiter)
        Str.Append("Td" & mvarstrDelimiter)
        Str.Append("CAF Resistance" & mvarstrDelimiter)
        Str.Append("ZAxisExpansion" & mvarstrDelimiter)
        Str.Append("ExcessResin" & mvarstrDelimiter)
        Str.Append("Tolerance" & mvarstrDelimiter)
        Str.Append("Cost" & mvarstrDelimiter)
        Str.Append("Lead Time" & mvarstrDelimiter)
        Str.Append("Notes 1" & mvarstrDelimiter)
        Str.Append("Notes 2" & mvarstrDelimiter)
        Str.Append("Notes 3" & mvarstrDelimiter)
        Str.Append("Notes 4" & mvarstrDelimiter)
        Str.Append("Notes 5" & mvarstrDelimiter)
        Str.Append("Size")

        sw.WriteLine(Str.ToString)

    End Sub

    ''' <summary>
    ''' Writes three lines: the "*Coverlays" marker, a grouping line and 17 column titles.
    ''' </summary>
    Private Sub MakeCoverlaysHeader(ByVal sw As StreamWriter)
        Dim Str As StringBuilder

        Str = New StringBuilder
        Str.Append("*Coverlays" & mvarstrDelimiter)
        sw.WriteLine(Str.ToString)

        ' The "*" plus four bare delimiters fill cells 1 to 5, so the four "Dielectric" cells sit
        ' in columns 6 to 9, over Base Thickness, Finished Thickness, Dielectric Constant and
        ' Tolerance.
        Str = New StringBuilder
        Str.Append("*" & mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)

        sw.WriteLine(Str.ToString)

        Str = New StringBuilder

        Str.Append("*Type" & mvarstrDelimiter)
        Str.Append("Supplier" & mvarstrDelimiter)
        Str.Append("Supplier Description" & mvarstrDelimiter)
        Str.Append("Description" & mvarstrDelimiter)
        Str.Append("Stock Number" & mvarstrDelimiter)
        Str.Append("Base Thickness" & mvarstrDelimiter)
        Str.Append("Finished Thickness" & mvarstrDelimiter)
        Str.Append("Dielectric Constant" & mvarstrDelimiter)
        Str.Append("Tolerance" & mvarstrDelimiter)
        Str.Append("Cost" & mvarstrDelimiter)
        Str.Append("Lead Time" & mvarstrDelimiter)
        Str.Append("Notes 1" & mvarstrDelimiter)
        Str.Append("Notes 2" & mvarstrDelimiter)
        Str.Append("Notes 3" & mvarstrDelimiter)
        Str.Append("Notes 4" & mvarstrDelimiter)
        Str.Append("Notes 5" & mvarstrDelimiter)
        Str.Append("Size")

        sw.WriteLine(Str.ToString)

    End Sub
    ''' <summary>
    ''' Writes the "*Ident" marker and 16 column titles; the title set is the same as in
    ''' MakePeelableHeader, so the two sections differ only in their marker line.
    ''' </summary>
    Private Sub MakeIdentHeader(ByVal sw As StreamWriter)
        Dim Str As StringBuilder

        Str = New StringBuilder
        Str.Append("*Ident" & mvarstrDelimiter)
        sw.WriteLine(Str.ToString)

        Str = New StringBuilder

        Str.Append("*Type" & mvarstrDelimiter)
        Str.Append("Supplier" & mvarstrDelimiter)
        Str.Append("Supplier Description" & mvarstrDelimiter)
        Str.Append("Description" & mvarstrDelimiter)
        Str.Append("Stock Number" & mvarstrDelimiter)
        Str.Append("Ink Thickness" & mvarstrDelimiter)
        Str.Append("Ink Colour" & mvarstrDelimiter)
        Str.Append("Tolerance" & mvarstrDelimiter)
        Str.Append("Cost" & mvarstrDelimiter)
        Str.Append("Lead Time" & mvarstrDelimiter)
        Str.Append("Notes 1" & mvarstrDelimiter)
        Str.Append("Notes 2" & mvarstrDelimiter)
        Str.Append("Notes 3" & mvarstrDelimiter)
        Str.Append("Notes 4" & mvarstrDelimiter)
        Str.Append("Notes 5" & mvarstrDelimiter)
        Str.Append("Size")

        sw.WriteLine(Str.ToString)
    End Sub
    ''' <summary>
    ''' Same 16 titles as MakeIdentHeader under a "*Peelable" marker; a change to one title list may
    ''' need the same change in the other.
    ''' </summary>
    Private Sub MakePeelableHeader(ByVal sw As StreamWriter)
        Dim Str As StringBuilder

        Str = New StringBuilder
        Str.Append("*Peelable" & mvarstrDelimiter)
        sw.WriteLine(Str.ToString)

        Str = New StringBuilder

        Str.Append("*Type" & mvarstrDelimiter)
        Str.Append("Supplier" & mvarstrDelimiter)
        Str.Append("Supplier Description" & mvarstrDelimiter)
        Str.Append("Description" & mvarstrDelimiter)
        Str.Append("Stock Number" & mvarstrDelimiter)
        Str.Append("Ink Thickness" & mvarstrDelimiter)
        Str.Append("Ink Colour" & mvarstrDelimiter)
        Str.Append("Tolerance" & mvarstrDelimiter)
        Str.Append("Cost" & mvarstrDelimiter)
        Str.Append("Lead Time" & mvarstrDelimiter)
        Str.Append("Notes 1" & mvarstrDelimiter)
        Str.Append("Notes 2" & mvarstrDelimiter)
        Str.Append("Notes 3" & mvarstrDelimiter)
        Str.Append("Notes 4" & mvarstrDelimiter)
        Str.Append("Notes 5" & mvarstrDelimiter)
        Str.Append("Size")

        sw.WriteLine(Str.ToString)
    End Sub
    ''' <summary>
    ''' Writes three lines: the "*PrePreg" marker, a grouping line and 23 column titles.
    ''' </summary>
    Private Sub MakePrepregHeader(ByVal sw As StreamWriter)
        Dim Str As StringBuilder

        Str = New StringBuilder
        Str.Append("*PrePreg" & mvarstrDelimiter)
        sw.WriteLine(Str.ToString)

        ' The "*" plus four bare delimiters fill cells 1 to 5, so the ten "Dielectric" cells span
        ' columns 6 to 15, over Base Thickness through Tolerance.
        Str = New StringBuilder
        Str.Append("*" & mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)

        sw.WriteLine(Str.ToString)

        Str = New StringBuilder

        Str.Append("*Type" & mvarstrDelimiter)
        Str.Append("Supplier" & mvarstrDelimiter)
        Str.Append("Supplier Description" & mvarstrDelimiter)
        Str.Append("Description" & mvarstrDelimiter)
        Str.Append("Stock Number" & mvarstrDelimiter)
        Str.Append("Base Thickness" & mvarstrDelimiter)
        Str.Append("Finished Thickness" & mvarstrDelimiter)
        Str.Append("Dielectric Constant" & mvarstrDelimiter)
        Str.Append("Resin Content" & mvarstrDelimiter)
        Str.Append("Tg" & mvarstrDelimiter)
        Str.Append("Td" & mvarstrDelimiter)
        Str.Append("CAF Resistance" & mvarstrDelimiter)
        Str.Append("ZAxisExpansion" & mvarstrDelimiter)
        Str.Append("ExcessResin" & mvarstrDelimiter)
        Str.Append("Tolerance" & mvarstrDelimiter)
        Str.Append("Cost" & mvarstrDelimiter)
        Str.Append("Lead Time" & mvarstrDelimiter)
        Str.Append("Notes 1" & mvarstrDelimiter)
        Str.Append("Notes 2" & mvarstrDelimiter)
        Str.Append("Notes 3" & mvarstrDelimiter)
        Str.Append("Notes 4" & mvarstrDelimiter)
        Str.Append("Notes 5" & mvarstrDelimiter)
        Str.Append("Size")

        sw.WriteLine(Str.ToString)
    End Sub

    ''' <summary>
    ''' Writes three lines: the "*RCC" marker, a grouping line and 24 column titles, with Cu
    ''' Thickness in column 6 ahead of the dielectric columns.
    ''' </summary>
    Private Sub MakeRCCHeader(ByVal sw As StreamWriter)
        Dim Str As StringBuilder

        Str = New StringBuilder
        Str.Append("*RCC" & mvarstrDelimiter)
        sw.WriteLine(Str.ToString)

        ' The "*" plus five bare delimiters fill cells 1 to 6, one more than the prepreg line, so
        ' the ten "Dielectric" cells still sit over Base Thickness through Tolerance, now columns
        ' 7 to 16.
        Str = New StringBuilder
        Str.Append("*" & mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append(mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)
        Str.Append("Dielectric" & mvarstrDelimiter)

        sw.WriteLine(Str.ToString)

        Str = New StringBuilder

        Str.Append("*Type" & mvarstrDelimiter)
        Str.Append("Supplier" & mvarstrDelimiter)
        Str.Append("Supplier Description" & mvarstrDelimiter)
        Str.Append("Description" & mvarstrDelimiter)
        Str.Append("Stock Number" & mvarstrDelimiter)
        Str.Append("Cu Thickness" & mvarstrDelimiter)
        Str.Append("Base Thickness" & mvarstrDelimiter)
        Str.Append("Finished Thickness" & mvarstrDelimiter)
        Str.Append("Dielectric Constant" & mvarstrDelimiter)
        Str.Append("Resin Content" & mvarstrDelimiter)
        Str.Append("Tg" & mvarstrDelimiter)
        Str.Append("Td" & mvarstrDelimiter)
        Str.Append("CAF Resistance" & mvarstrDelimiter)
        Str.Append("ZAxisExpansion" & mvarstrDelimiter)
        Str.Append("ExcessResin" & mvarstrDelimiter)
        Str.Append("Tolerance" & mvarstrDelimiter)
        Str.Append("Cost" & mvarstrDelimiter)
        Str.Append("Lead Time" & mvarstrDelimiter)
        Str.Append("Notes 1" & mvarstrDelimiter)
        Str.Append("Notes 2" & mvarstrDelimiter)
        Str.Append("Notes 3" & mvarstrDelimiter)
        Str.Append("Notes 4" & mvarstrDelimiter)
        Str.Append("Notes 5" & mvarstrDelimiter)
        Str.Append("Size")

        sw.WriteLine(Str.ToString)
    End Sub
    ''' <summary>
    ''' Writes the "*SolderMasks" marker and 17 column titles with no grouping line, even though
    ''' Dielectric Constant is one of the columns.
    ''' </summary>
    Private Sub MakeSolderMask(ByVal sw As StreamWriter)
        Dim Str As StringBuilder

        Str = New StringBuilder
        Str.Append("*SolderMasks" & mvarstrDelimiter)
        sw.WriteLine(Str.ToString)

        Str = New StringBuilder

        Str.Append("*Type" & mvarstrDelimiter)
        Str.Append("Supplier" & mvarstrDelimiter)
        Str.Append("Supplier Description" & mvarstrDelimiter)
        Str.Append("Description" & mvarstrDelimiter)
        Str.Append("Stock Number" & mvarstrDelimiter)
        Str.Append("Mask Thickness" & mvarstrDelimiter)
        Str.Append("Dielectric Constant" & mvarstrDelimiter)
        Str.Append("Ink Colour" & mvarstrDelimiter)
        Str.Append("Tolerance" & mvarstrDelimiter)
        Str.Append("Cost" & mvarstrDelimiter)
        Str.Append("Lead Time" & mvarstrDelimiter)
        Str.Append("Notes 1" & mvarstrDelimiter)
        Str.Append("Notes 2" & mvarstrDelimiter)
        Str.Append("Notes 3" & mvarstrDelimiter)
        Str.Append("Notes 4" & mvarstrDelimiter)
        Str.Append("Notes 5" & mvarstrDelimiter)
        Str.Append("Size")

        sw.WriteLine(Str.ToString)
    End Sub
End Class
