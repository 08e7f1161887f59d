' Converts material records between split text fields and DataRow columns, and back into delimited
' lines. Each material class fills a row in three steps that must run in this order:
' MaterialArrayToRow takes the five common fields at indexes 0 to 4, a type-specific reader starts
' at index 5 and advances a shared counter, and ExtraMaterialsArrayToRow takes whatever trailing
' fields remain. Writing mirrors that order: the common fields, then the type section, then Cost
' through Size, so a written line reads back in the same positions. Thicknesses are multiplied by
' a divider on read and divided by the divider for MaterialsLibrary.GlobalUnits on write.
' SetResourceManagers gathers the resource setup calls of the library's forms and classes behind
' one entry point.
Imports Microsoft.VisualBasic.FileIO
Imports JalsaTix.Form_Essentials
Imports System.Drawing.Printing

Imports PolarDerivedMaterials
Imports Miscellaneous

''' <summary>
''' Has only a private constructor, so it cannot be instantiated and serves only as a holder for the
''' shared setup call.
''' </summary>
Public Class SetResourceManagers

    Private Sub New()

    End Sub

    ''' <summary>
    ''' Calls SetResourceManagers on each listed form and class in the fixed order shown. A type
    ''' that is not listed here is not set up by this call.
    ''' </summary>
    Public Shared Sub SetMyResourceManagers()
        frmAddSwapBrowseGeneric.SetResourceManagers()
        frmFilterString.SetResourceManagers()
        frmImport.SetResourceManagers()
        frmMaterialsLibrary.SetResourceManagers()
        MaterialsLibrary.SetResourceManagers()
        CLibImport.SetResourceManagers()
        FilterResults.SetResourceManagers()
        ColumnOrder.SetResourceManagers()
        frmDataCores.SetResourceManagers()
        frmDataFoils.SetResourceManagers()
        frmDataPrePreg.SetResourceManagers()
        frmDataIdents.SetResourceManagers()
        frmDataPeelables.SetResourceManagers()
        frmDataSolderMasks.SetResourceManagers()
        frmDataCoverlays.SetResourceManagers()
        frmDataRCC.SetResourceManagers()
    End Sub

End Class

''' <summary>
''' Text layout is the common fields at 0 to 4, then MaskThickness at 5, DielectricConstant at 6 and
''' Colour at 7, then the optional trailing fields from index 8.
''' </summary>
Public Class PMLSoldermask
	Inherits PMLMaterial
	Private Sub New()
	End Sub
	Private Class PMLMask
		Public Sub New()
		End Sub
		''' <summary>
		''' Reads three fields starting at intCount and leaves intCount just past them, so 5 in
		''' gives 8 out. Non-numeric thickness or dielectric text becomes 0. Thickness is multiplied
		''' by Divider, so "2" with a Divider of 0.5 stores 1. These indexes are not bounds-checked,
		''' so the array must reach index intCount+2.
		''' </summary>
		Shared Sub ArrayToRow(ByVal Array() As String, ByRef Row As DataRow,  ByRef intCount As Integer, ByVal Divider As Double)
			If IsNumeric(Array(intCount)) Then
				Row("MaskThickness") = CDbl(Array(intCount)) * Divider
			Else
				Row("MaskThickness") = 0
			End If
			intCount += 1
			If IsNumeric(Array(intCount)) Then
				Row("DielectricConstant") = Array(intCount)
			Else
				Row("DielectricConstant") = 0
			End If
			intCount += 1
			Row("Colour") = Array(intCount)
			intCount += 1
		End Sub
		''' <summary>
		''' Writes thickness, dielectric constant, colour and Tolerance, each followed by Delimiter.
		''' Tolerance is written here because ExtraMaterialsRowToString begins at Cost. Thickness is
		''' divided by the global-units divider, so the text matches what was read only when
		''' ArrayToRow was given that same divider.
		''' </summary>
		Shared Function RowToString(ByRef strBuilder As Text.StringBuilder , ByVal Row As DataRow,ByVal Delimiter As String) As Boolean
			Dim Divider As Double = Units.UnitDivider(MaterialsLibrary.GlobalUnits)
			Dim CorrectUnits As Boolean
			Dim Mask As String = Units.UnitMask(MaterialsLibrary.GlobalUnits)
			strBuilder.Append( Format(Row("MaskThickness") / Divider,Mask)) : strBuilder.Append(Delimiter)
			strBuilder.Append( Format(Row("DielectricConstant"),"")) : strBuilder.Append(Delimiter)
			strBuilder.Append(Row("Colour")) : strBuilder.Append(Delimiter)
			strBuilder.Append( Format(Row("Tolerance"),"")) : strBuilder.Append(Delimiter)
			Return CorrectUnits
		End Function
	End Class
	''' <summary>
	''' Fills the passed row in place. The array needs at least eight entries, while entries from
	''' index 8 onward are optional and default when absent.
	''' </summary>
	Public Shared Function ArrayToRow (ByVal Array() As String, ByRef Row As DataRow, ByVal Divider As Double) As DataRow
		Dim Count As Integer
		PMLMaterial.MaterialArrayToRow(Array, Row)
		Count = 5
		PMLSoldermask.PMLMask.ArrayToRow(Array,Row,Count,Divider)
		PMLMaterial.ExtraMaterialsArrayToRow(Array, Row, Count)
	End Function
	''' <summary>
	''' Builds one line in the same field order that ArrayToRow reads, so the output can be split
	''' and read back into a row.
	''' </summary>
	Public Shared Function RowToString(ByVal Row As DataRow, ByVal Delimiter As String) As String
		Dim strBuilder As New Text.StringBuilder
		PMLMaterial.MaterialRowToString (strBuilder,Row,Delimiter)
		PMLSoldermask.PMLMask.RowToString (strBuilder,Row,Delimiter)
		PMLMaterial.ExtraMaterialsRowToString (strBuilder,Row, Delimiter)
		Return strBuilder.ToString
	End Function
End Class

Public Class PMLRCC
    Inherits PMLMaterial

    Private Sub New()

    End Sub

    ''' <summary>
    ''' Count starts past the five common fields and goes to the copper reader (as a core layer),
    ''' then to the prepreg reader. ExtraMaterialsArrayToRow then takes the trailing fields from
    ''' wherever the counter ends, so the section order must match RowToString.
    ''' </summary>
    Public Shared Function ArrayToRow (ByVal Array() As String, ByRef Row As DataRow, ByVal Divider As Double) As DataRow
        Dim Count As Integer
        PMLMaterial.MaterialArrayToRow(Array, Row)
        Count = 5
        PMLCopper.ArrayToRow (Array, Row, Count, PolarDerivedMaterials.CSTCopper.CopperLayers.Core, Divider)
        PMLDielectricPrepreg.ArrayToRow (Array, Row, Count, Divider)
        PMLMaterial.ExtraMaterialsArrayToRow(Array, Row, Count)
    End Function
    ''' <summary>
    ''' Writes the sections in the order ArrayToRow reads them: common fields, copper as a core
    ''' layer, prepreg, then the trailing fields.
    ''' </summary>
    Public Shared Function RowToString(ByVal Row As DataRow, ByVal Delimiter As String) As String
        Dim strBuilder As New Text.StringBuilder
        PMLMaterial.MaterialRowToString (strBuilder,Row,Delimiter)
        PMLCopper.RowToString (strBuilder,Row,PolarDerivedMaterials.CSTCopper.CopperLayers.Core,Delimiter)
        PMLDielectricPrepreg.RowToString (strBuilder,Row, Delimiter)
        PMLMaterial.ExtraMaterialsRowToString (strBuilder,Row, Delimiter)
        Return strBuilder.ToString
    End Function

End Class

Public Class PMLPrepreg
	Inherits PMLMaterial
	Private Sub New()
	End Sub
	''' <summary>
	''' Takes an Object array, unlike the soldermask and ink readers. The prepreg section starts at
	''' index 5 and the trailing fields follow it.
	''' </summary>
	Public Shared Function ArrayToRow (ByVal Array() As Object, ByRef Row As DataRow, ByVal Divider As Double) As DataRow
		Dim Count As Integer
		PMLMaterial.MaterialArrayToRow(Array, Row)
		Count = 5
		PMLDielectricPrepreg.ArrayToRow(Array, Row, Count, Divider)
		PMLMaterial.ExtraMaterialsArrayToRow(Array, Row, Count)
	End Function
	Public Shared Function RowToString(ByVal Row As DataRow, ByVal Delimiter As String) As String
		Dim strBuilder As New Text.StringBuilder
		PMLMaterial.MaterialRowToString (strBuilder,Row,Delimiter)
		PMLDielectricPrepreg.RowToString(strBuilder,Row, Delimiter)
		PMLMaterial.ExtraMaterialsRowToString(strBuilder, Row, Delimiter)
		Return strBuilder.ToString
	End Function
End Class

Public Class PMLPeelable
	Inherits PMLMaterial
	Private Sub New()
	End Sub
	Private Class PMLPeelableInk
		Private Sub New()
		End Sub
		''' <summary>
		''' Reads InkThickness, multiplied by Divider or 0 when non-numeric, then Colour, moving
		''' intCount from 5 to 7. The array must reach index intCount+1 or this throws.
		''' </summary>
		Shared Sub ArrayToRow(ByVal Array() As String, ByRef Row As DataRow,  ByRef intCount As Integer, ByVal Divider As Double)
			If IsNumeric(Array(intCount)) Then
				Row("InkThickness") = CDbl(Array(intCount)) * Divider
			Else
				Row("InkThickness") = 0
			End If
			intCount += 1
			Row("Colour") = Array(intCount)
			intCount += 1
		End Sub
		''' <summary>
		''' Writes InkThickness divided by the global-units divider, then Colour and Tolerance.
		''' Tolerance belongs here because ExtraMaterialsRowToString starts at Cost.
		''' </summary>
		Shared Sub RowToString(ByRef strBuilder As Text.StringBuilder, ByVal Row As DataRow, ByVal Delimiter As String)
			Dim Divider As Double = Units.UnitDivider(MaterialsLibrary.GlobalUnits)
			Dim Mask As String = Units.UnitMask(MaterialsLibrary.GlobalUnits)
			strBuilder.Append( Format(Row("InkThickness") / Divider,Mask)) : strBuilder.Append(Delimiter)
			strBuilder.Append(Row("Colour")) : strBuilder.Append(Delimiter)
			strBuilder.Append( Format(Row("Tolerance"),"")) : strBuilder.Append(Delimiter)
		End Sub
	End Class
	''' <summary>
	''' Layout is the common fields at 0 to 4, ink thickness at 5 and colour at 6, then the optional
	''' trailing fields from index 7.
	''' </summary>
	Public Shared Function ArrayToRow (ByVal Array() As String, ByRef Row As DataRow, ByVal Divider As Double) As DataRow
		Dim Count As Integer
		PMLMaterial.MaterialArrayToRow(Array, Row)
		Count = 5
		PMLPeelable.PMLPeelableInk.ArrayToRow(Array,Row,Count,Divider)
		PMLMaterial.ExtraMaterialsArrayToRow(Array, Row, Count)
	End Function
	Public Shared Function RowToString(ByRef Row As DataRow, ByVal Delimiter As String) As String
		Dim strBuilder As New Text.StringBuilder
		PMLMaterial.MaterialRowToString (strBuilder,Row,Delimiter)
		PMLPeelable.PMLPeelableInk.RowToString (strBuilder,Row,Delimiter)
		PMLMaterial.ExtraMaterialsRowToString (strBuilder,Row,Delimiter)
		Return strBuilder.ToString
	End Function
End Class

''' <summary>
''' Shared helpers for the layout parts that every material has. The protected constructor allows
''' construction only through derived classes, and every member is Shared.
''' </summary>
Public Class PMLMaterial

    Protected Sub New()

    End Sub

    ''' <summary>
    ''' Uses fixed positions 0 to 4. The array needs at least five entries, or this throws before
    ''' any type section is read.
    ''' </summary>
    Protected Shared Sub MaterialArrayToRow(ByVal Array() As Object, ByRef Row As DataRow)
        Row("Type") = Array(0)
        Row("Supplier") = Array(1)
        Row("SupplierDescription") = Array(2)
        Row("Description") = Array(3)
        Row("StockNumber") = Array(4)
    End Sub

    ''' <summary>
    ''' Reads each trailing field only while intCount is within the array's upper bound. Otherwise
    ''' it stores 0 for numeric columns and an empty string for text columns. Example: a ten-entry
    ''' soldermask line arrives here with intCount 8, reads Tolerance and Cost from 8 and 9, and
    ''' defaults Leadtime, the notes and Size.
    ''' </summary>
    Protected Shared Sub ExtraMaterialsArrayToRow(ByVal Array() As Object, ByRef Row As DataRow,  ByRef intCount As Integer)
		Dim intUpperBound As Integer
		intUpperBound = Array.GetUpperBound(0)
		' Any exception, such as a value a column rejects, is shown in a message box instead of
		' propagating. Fields after the failing one are left as the row already held them.
		Try
			If intCount <= intUpperBound then
				If IsNumeric(Array(intCount)) Then
					Row("Tolerance") = Array(intCount)
				Else
					Row("Tolerance") = 0
				End If
				intCount += 1
			Else
				Row("Tolerance") = 0
			End If
			If intCount <= intUpperBound then
				If IsNumeric(Array(intCount)) Then
					Row("Cost") = Array(intCount)
				Else
					Row("Cost") = 0
				End If
				intCount += 1
			Else
				Row("Cost") = 0
			End If
			If intCount <= intUpperBound then
				If IsNumeric(Array(intCount)) Then
					Row("Leadtime") = Array(intCount)
				Else
					Row("Leadtime") = 0
				End If
				intCount += 1
			Else
				Row("Leadtime") = 0
			End If
			If intCount <= intUpperBound then
				Row("Note1") = Array(intCount)
				intCount += 1
			Else
				Row("Note1") = ""
			End If
			If intCount <= intUpperBound then
				Row("Note2") = Array(intCount)
				intCount += 1
			Else
				Row("Note2") = ""
			End If
			If intCount <= intUpperBound then
				Row("Note3") = Array(intCount)
				intCount += 1
			Else
				Row("Note3") = ""
			End If
			If intCount <= intUpperBound then
				Row("Note4") = Array(intCount)
				intCount += 1
			Else
				Row("Note4") = ""
			End If
			If intCount <= intUpperBound then
				Row("Note5") = Array(intCount)
				intCount += 1
			Else
				Row("Note5") = ""
			End If
			If intCount <= intUpperBound then
				Row("Size") = Array(intCount)
				intCount += 1
			Else
				Row("Size") = ""
			End If
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
    End Sub

	''' <summary>
	''' Replaces every character equal to Delimiter with an underscore, or with a pipe when the
	''' delimiter is itself an underscore. Each character is compared with the whole Delimiter
	''' string, so only a one-character delimiter is replaced. Changed is set True on a replacement
	''' but never cleared, so the caller must reset it.
	''' </summary>
	Private Shared Function SubstituteDelimitersInText(ByVal strRow As String, ByVal Delimiter As String, ByRef Changed As Boolean) As String
		Dim c As Char
		Dim NewDelimiter As String
		If Delimiter <> "_" then
			NewDelimiter = "_"
		Else
			NewDelimiter = "|"
		End if
		Dim chars() As Char = strRow.ToCharArray
		Dim i As Integer
		For i = 0 To chars.GetUpperBound(0)
			c = chars(i)
			If c = Delimiter then
				chars(i) = CChar(NewDelimiter)
				Changed = True
			End if
		Next
		strRow = New String(chars)
		Return strRow
	End Function

	''' <summary>
	''' Appends the five common fields, each followed by Delimiter, so the type section that follows
	''' starts as a new field.
	''' </summary>
	Protected Shared Function MaterialRowToString(ByRef strBuilder As Text.StringBuilder, ByVal Row As DataRow, ByVal Delimiter As String) As Boolean
		Dim blnUnitsCorrect As Boolean

		strBuilder.Append(Row("Type")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Supplier")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("SupplierDescription")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Description")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("StockNumber")) : strBuilder.Append(Delimiter)

		Return blnUnitsCorrect

	End Function

	''' <summary>
	''' Starts at Cost rather than Tolerance, so each type's section writer must append Tolerance
	''' first to keep the read order. Size ends the line with no delimiter after it.
	''' </summary>
	Protected Shared Sub ExtraMaterialsRowToString(ByRef strBuilder As Text.StringBuilder, ByRef Row As DataRow, ByVal Delimiter As String)
		strBuilder.Append(Row("Cost")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Leadtime")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Note1")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Note2")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Note3")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Note4")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Note5")) : strBuilder.Append(Delimiter)
		strBuilder.Append(Row("Size"))
	End Sub

	''' <summary>
	''' Returns True when Delimiter occurs anywhere in Test. Otherwise the function reaches its end
	''' and returns the Boolean default, False.
	''' </summary>
	Private Shared Function CheckIfDelimiterPresent(ByVal Test As String, ByVal Delimiter As String) As Boolean
		If Test.IndexOf(Delimiter) > -1 then Return True
	End Function

	''' <summary>
	''' Checks the fourteen columns that every layout shares, stopping at the first one that
	''' contains the delimiter. Returns False when none of them contains it.
	''' </summary>
	Public Shared Function TestRowForDelimiter(ByVal TestRow As DataRow, ByVal filFiles As Constants.Files, ByVal Delimiter As String) As Boolean
		Dim Row As DataRow
		' Each cast throws if TestRow is not the typed row for filFiles. A value that is not
		' listed leaves Row as Nothing, so the first field lookup below throws.
		Select Case filFiles
			Case Constants.Files.Cores
				Row = CType(TestRow,Dataset1.CoresRow)
			Case Constants.Files.Coverlays
				Row = CType(TestRow,Dataset1.CoverlaysRow)
			Case Constants.Files.Foils
				Row = CType(TestRow,Dataset1.FoilsRow)
			Case Constants.Files.IdentInks
				Row = CType(TestRow,Dataset1.IdentsRow)
			Case Constants.Files.PeelableMasks
				Row = CType(TestRow,Dataset1.PeelablesRow)
			Case Constants.Files.PrePregs
				Row = CType(TestRow,Dataset1.PrePregRow)
			Case Constants.Files.RCCs
				Row = CType(TestRow,Dataset1.RCCRow)
			Case Constants.Files.SolderMasks
				Row = CType(TestRow,Dataset1.SolderMasksRow)
		End Select
		If CheckIfDelimiterPresent(Row("Type").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Supplier").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("SupplierDescription").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Description").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("StockNumber").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Tolerance").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Cost").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Leadtime").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Note1").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Note2").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Note3").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Note4").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Note5").ToString,Delimiter) then Return True
		If CheckIfDelimiterPresent(Row("Size").ToString,Delimiter) then Return True
	End Function
End Class

Public Class PMLIdent
	Inherits PMLMaterial
	Private Sub New()
	End Sub
	Private Class PMLIdentInk
		Public Sub New()
		End Sub
		''' <summary>
		''' Reads InkThickness at intCount, multiplied by Divider or 0 when non-numeric, then
		''' Colour, leaving intCount two further on. Neither index is bounds-checked.
		''' </summary>
		Shared Sub ArrayToRow(ByVal Array() As String, ByRef Row As DataRow,  ByRef intCount As Integer, ByVal Divider As Double)
			If IsNumeric(Array(intCount)) Then
				Row("InkThickness") = CDbl(Array(intCount)) * Divider
			Else
				Row("InkThickness") = 0
			End If
			intCount += 1
			Row("Colour") = Array(intCount)
			intCount += 1
		End Sub
		''' <summary>
		''' Writes ink thickness in global units, then Colour and Tolerance, so that Cost can follow
		''' from ExtraMaterialsRowToString.
		''' </summary>
		Shared Sub RowToString(ByRef strBuilder As Text.StringBuilder, ByVal Row As DataRow, ByVal Delimiter As String)
			Dim Divider As Double = Units.UnitDivider(MaterialsLibrary.GlobalUnits)
			Dim Mask As String = Units.UnitMask(MaterialsLibrary.GlobalUnits)
			strBuilder.Append( Format(Row("InkThickness") / Divider,Mask)) : strBuilder.Append(Delimiter)
			strBuilder.Append(Row("Colour")) : strBuilder.Append(Delimiter)
			strBuilder.Append( Format(Row("Tolerance"),"")) : strBuilder.Append(Delimiter)
		End Sub
	End Class
	''' <summary>
	''' Layout is the common fields at 0 to 4, ink thickness at 5 and colour at 6, then the optional
	''' trailing fields from index 7.
	''' </summary>
	Public Shared Function ArrayToRow (ByVal Array() As String, ByRef Row As DataRow, ByVal Divider As Double) As DataRow
		Dim Count As Integer
		PMLMaterial.MaterialArrayToRow(Array, Row)
		Count = 5
		PMLIdent.PMLIdentInk.ArrayToRow(Array,Row,Count,Divider)
		PMLMaterial.ExtraMaterialsArrayToRow(Array, Row, Count)
	End Function
	Public Shared Function RowToString(ByVal Row As DataRow, ByRef Delimiter As String) As String
		Dim strBuilder As New Text.StringBuilder
		PMLMaterial.MaterialRowToString (strBuilder,Row,Delimiter)
		PMLIdent.PMLIdentInk.RowToString (strBuilder,Row,Delimiter)
		PMLMaterial.ExtraMaterialsRowToString (strBuilder,Row,Delimiter)
		Return strBuilder.ToString
	End Function
End Class

Public Class PMLFoil
	Inherits PMLMaterial

	Private Sub New()
	End Sub

	''' <summary>
	''' The copper section is read as a core layer starting at index 5. The trailing fields follow
	''' from wherever the copper reader leaves the counter.
	''' </summary>
	Public Shared Function ArrayToRow(ByVal Array() As Object, ByRef Row As DataRow, ByVal Divider As Double) As DataRow
		Dim Count As Integer
		PMLMaterial.MaterialArrayToRow(Array, Row)
		Count = 5
		PMLCopper.ArrayToRow(Array, Row, Count, PolarDerivedMaterials.CSTCopper.CopperLayers.Core, Divider)
		PMLMaterial.ExtraMaterialsArrayToRow(Array, Row, Count)
	End Function

	Public Shared Function RowToString(ByRef Row As DataRow, ByVal Delimiter As String) As String
		Dim strBuilder As New Text.StringBuilder
		PMLMaterial.MaterialRowToString(strBuilder, Row, Delimiter)
		PMLCopper.RowToString(strBuilder, Row, PolarDerivedMaterials.CSTCopper.CopperLayers.Core, Delimiter)
		' Tolerance is appended here, between the copper section and Cost, because
		' ExtraMaterialsArrayToRow reads Tolerance first among the trailing fields.
		strBuilder.Append(Format(Row("Tolerance"), "")) : strBuilder.Append(Delimiter)
		PMLMaterial.ExtraMaterialsRowToString(strBuilder, Row, Delimiter)
		Return strBuilder.ToString
	End Function
End Class
