' Moves one copper thickness between a field array and a DataRow, with the column picked by the
' layer: UpperCuThickness, LowerCuThickness or CuThickness. ArrayToRow reads the field at a cursor
' shared with the caller and advances it, so it can be chained with other section readers in field
' order. RowToString writes the same column back out in the units given by GlobalUnits, followed
' by the delimiter.
Option Explicit On

Imports PolarDerivedMaterials

Public Class PMLCopper
       Private Sub New()

       End Sub

       ''' <summary>
       ''' A numeric field is scaled by Divider, so "1.5" with Divider 10 stores 15; a non-numeric
       ''' or empty field stores 0.
       ''' </summary>
       Public Shared Sub ArrayToRow(ByVal Array() As Object, ByRef Row As DataRow, ByRef intCount As Integer, ByVal Layer As CSTCopper.CopperLayers, ByVal Divider As Double)
           If IsNumeric(Array(intCount)) Then
               Select Case Layer
                   Case CSTCopper.CopperLayers.Upper
                       Row.Item("UpperCuThickness") = Array(intCount) * Divider
                   Case CSTCopper.CopperLayers.Lower
                       Row.Item("LowerCuThickness") = Array(intCount) * Divider
                   Case CSTCopper.CopperLayers.Core
                       Row.Item("CuThickness") = Array(intCount) * Divider
               End Select
           Else
               Select Case Layer
                   Case CSTCopper.CopperLayers.Upper
                       Row.Item("UpperCuThickness") = 0
                   Case CSTCopper.CopperLayers.Lower
                       Row.Item("LowerCuThickness") = 0
                   Case CSTCopper.CopperLayers.Core
                       Row.Item("CuThickness") = 0
               End Select
           End If
           ' The cursor advances even for a non-numeric field, so the next reader stays on its own
           ' field.
           intCount += 1
       End Sub


       Public Shared Function RowToString(ByRef strBuilder As System.Text.StringBuilder, ByVal Row As DataRow, ByVal Layer As CSTCopper.CopperLayers, ByVal Delimiter As String) As Boolean
           Dim Divider As Double = Miscellaneous.Units.UnitDivider(GlobalUnits)
           Dim Mask As String = Miscellaneous.Units.UnitMask(GlobalUnits)

           Select Case Layer
               Case CSTCopper.CopperLayers.Upper
                   strBuilder.Append(Format(Row.Item("UpperCuThickness") / Divider, Mask))
               Case CSTCopper.CopperLayers.Lower
                   strBuilder.Append(Format(Row.Item("LowerCuThickness") / Divider, Mask))
               Case CSTCopper.CopperLayers.Core
                   strBuilder.Append(Format(Row.Item("CuThickness") / Divider, Mask))
           End Select
           strBuilder.Append(Delimiter)

           Return False
       End Function

   End Class
