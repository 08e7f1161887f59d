' Maps a core material record between a field array and a DataRow by chaining section handlers in
' one fixed order: the shared material fields, upper copper, lower copper, the dielectric fields,
' then the extra-material fields. ArrayToRow and RowToString follow the same order, so each column
' maps to the same field position both ways.
Option Explicit On

Imports PolarDerivedMaterials

Public Class PMLCore
	Inherits PMLMaterial

       Private Sub New()

       End Sub

       Public Shared Function ArrayToRow(ByVal Array() As Object, ByRef Row As DataRow, ByVal Divider As Double) As DataRow
           'Define A Counter of the current count
           MaterialArrayToRow(Array, Row)

           'Set the Starting position
           Dim intCount As Object = 5


           PMLCopper.ArrayToRow(Array, Row, intCount, CSTCopper.CopperLayers.Upper, Divider)
           PMLCopper.ArrayToRow(Array, Row, intCount, CSTCopper.CopperLayers.Lower, Divider)
           PMLDielectricPrepreg.ArrayToRow(Array, Row, intCount, Divider)
           ExtraMaterialsArrayToRow(Array, Row, intCount)

       End Function

       Public Shared Function RowToString(ByVal Row As DataRow, ByVal Delimiter As String) As String
           Dim strBuilder As New System.Text.StringBuilder

           MaterialRowToString(strBuilder, Row, Delimiter)
           PMLCopper.RowToString(strBuilder, Row, CSTCopper.CopperLayers.Upper, Delimiter)
           PMLCopper.RowToString(strBuilder, Row, CSTCopper.CopperLayers.Lower, Delimiter)
           PMLDielectricPrepreg.RowToString(strBuilder, Row, Delimiter)
           ExtraMaterialsRowToString(strBuilder, Row, Delimiter)

           RowToString = strBuilder.ToString
       End Function
   End Class
