' Maps a coverlay record between a field array and a DataRow: the shared material fields, then the
' film's base thickness, finished thickness and dielectric constant, then the extra-material
' fields. A cursor starting at index 5 is passed through each reader, which advances it past the
' fields it read. RowToString emits the sections in the same order.
Option Explicit On

Public Class PMLCoverlay
	Inherits PMLMaterial


	Private Sub New()

	End Sub

	Public Shared Function ArrayToRow(ByVal Array() As String, ByRef Row As DataRow, ByVal Divider As Double) As DataRow
		'Define A Counter of the current count
		MaterialArrayToRow(Array, Row)

		'Set the Starting position. Remember the Classification variable
		Dim intCount As Object = 5

		PMLCoverlayFilm.ArrayToRow(Array, Row, intCount, Divider)

		ExtraMaterialsArrayToRow(Array, Row, intCount)
	End Function

	Public Shared Function RowToString(ByRef Row As DataRow, ByVal Delimiter As String) As String
		Dim strBuilder As New System.Text.StringBuilder

		MaterialRowToString(strBuilder, Row, Delimiter)
		PMLCoverlayFilm.RowToString(strBuilder, Row, Delimiter)
		ExtraMaterialsRowToString(strBuilder, Row, Delimiter)

		RowToString = strBuilder.ToString
	End Function

	Private Class PMLCoverlayFilm
		''' <summary>
		''' Each field is read at the cursor, which then advances by one whether or not the field
		''' was numeric; a non-numeric field stores 0.
		''' </summary>
		Public Shared Sub ArrayToRow(ByVal Array() As String, ByRef Row As DataRow, ByRef intCount As Integer, ByVal Divider As Double)
			If IsNumeric(Array(intCount)) Then
				Row.Item("BaseThickness") = CDbl(Array(intCount)) * Divider
			Else
				Row.Item("BaseThickness") = 0
			End If
			intCount += 1

			If IsNumeric(Array(intCount)) Then
				Row.Item("FinishedThickness") = CDbl(Array(intCount)) * Divider
			Else
				Row.Item("FinishedThickness") = 0
			End If
			intCount += 1

			' The dielectric constant has no unit and is stored without scaling.
			If IsNumeric(Array(intCount)) Then
				Row.Item("DielectricConstant") = Array(intCount)
			Else
				Row.Item("DielectricConstant") = 0
			End If
			intCount += 1
		End Sub

		Public Shared Sub RowToString(ByRef strBuilder As System.Text.StringBuilder, ByRef Row As DataRow, ByVal Delimiter As String)
			Dim Divider As Double = Miscellaneous.Units.UnitDivider(GlobalUnits)
			Dim Mask As String = Miscellaneous.Units.UnitMask(GlobalUnits)

			' Thicknesses are divided by the divider for GlobalUnits, so 15 stored with a divider
			' of 10 prints as 1.5 in that unit's mask.
			strBuilder.Append(Format(Row.Item("BaseThickness") / Divider, Mask))
			strBuilder.Append(Delimiter)
			strBuilder.Append(Format(Row.Item("FinishedThickness") / Divider, Mask))
			strBuilder.Append(Delimiter)
			strBuilder.Append(Format(Row.Item("DielectricConstant"), ""))
			strBuilder.Append(Delimiter)
			strBuilder.Append(Format(Row.Item("Tolerance"), ""))
			strBuilder.Append(Delimiter)
		End Sub
	End Class
End Class
