' Moves the dielectric fields of a material between a field array and a DataRow, starting at a
' cursor shared with the calling reader. Base thickness, finished thickness and dielectric
' constant are read unconditionally; resin content, Tg, Td, CAF resistance, Z-axis expansion and
' excess resin are read only when the array is long enough, and default to 0 otherwise.
' RowToString writes all nine of these fields plus Tolerance, in the same order.
Option Explicit On

Public Class PMLDielectricPrepreg
    Public Shared Sub ArrayToRow(ByVal Array() As Object, ByRef Row As DataRow, ByRef intCount As Integer, ByVal Divider As Double)
        ' Optional fields are read only while the cursor is strictly below this upper bound, so
        ' the array's last element is never consumed here. With an upper bound of 10 and the
        ' cursor at 7 after the dielectric constant, indexes 7 to 9 fill resin content, Tg and Td,
        ' and the remaining three columns get 0.
        Dim UpperCounter As Integer = Array.GetUpperBound(0)

        ' An array too short for the three leading fields raises IndexOutOfRangeException at the
        ' first missing index; reading stops there, later columns keep their previous values and
        ' the cursor stays at that index.
        Try
            ' Thicknesses are scaled by Divider; a non-numeric field stores 0, but the cursor
            ' still advances.
            If IsNumeric(Array(intCount)) Then
                Row.Item("BaseThickness") = Array(intCount) * Divider
            Else
                Row.Item("BaseThickness") = 0
            End If
            intCount += 1

            If IsNumeric(Array(intCount)) Then
                Row.Item("FinishedThickness") = Array(intCount) * Divider
            Else
                Row.Item("FinishedThickness") = 0
            End If
            intCount += 1

            If IsNumeric(Array(intCount)) Then
                Row.Item("DielectricConstant") = Array(intCount)
            Else
                Row.Item("DielectricConstant") = 0
            End If

            intCount += 1
            ' Added to cope with Resin Content
            If intCount < UpperCounter Then
                If IsNumeric(Array(intCount)) Then
                    Row.Item("ResinContent") = Array(intCount)
                Else
                    Row.Item("ResinContent") = 0
                End If
                intCount += 1
            Else
                ' A missing optional field sets 0 without moving the cursor, so every later
                ' optional field also defaults to 0.
                Row.Item("ResinContent") = 0
            End If

            If intCount < Array.GetUpperBound(0) Then
                If IsNumeric(Array(intCount)) Then
                    Row.Item("Tg") = Array(intCount)
                Else
                    Row.Item("Tg") = 0
                End If
                intCount += 1
            Else
                Row.Item("Tg") = 0
            End If

            If intCount < UpperCounter Then
                If IsNumeric(Array(intCount)) Then
                    Row.Item("Td") = Array(intCount)
                Else
                    Row.Item("Td") = 0
                End If
                intCount += 1
            Else
                Row.Item("Td") = 0
            End If

            If intCount < UpperCounter Then
                If IsNumeric(Array(intCount)) Then
                    Row.Item("CAFResistance") = Array(intCount)
                Else
                    Row.Item("CAFResistance") = 0
                End If
                intCount += 1
            Else
                Row.Item("CAFResistance") = 0
            End If
            If intCount < UpperCounter Then

                If IsNumeric(Array(intCount)) Then
                    Row.Item("ZAxisExpansion") = Array(intCount)
                Else
                    Row.Item("ZAxisExpansion") = 0
                End If
                intCount += 1
            Else
                Row.Item("ZAxisExpansion") = 0
            End If

            ' New to Deal with Excess Resing (Interplane thick)
            If intCount < UpperCounter Then
                If IsNumeric(Array(intCount)) Then
                    Row.Item("ExcessResin") = Array(intCount)
                Else
                    Row.Item("ExcessResin") = 0
                End If
                intCount += 1
            Else
                Row.Item("ExcessResin") = 0
            End If

        Catch ex As System.IndexOutOfRangeException
            ' Do nothing.
        End Try

    End Sub

    Public Shared Function RowToString(ByRef strBuilder As System.Text.StringBuilder, ByVal Row As DataRow, ByVal Delimiter As String) As Boolean
        Dim Divider As Double = Miscellaneous.Units.UnitDivider(GlobalUnits)
        Dim Mask As String = Miscellaneous.Units.UnitMask(GlobalUnits)

        ' Thicknesses are converted back with the divider and mask for GlobalUnits; the other
        ' values are formatted with an empty mask.
        strBuilder.Append(Format(Row.Item("BaseThickness") / Divider, Mask))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("FinishedThickness") / Divider, Mask))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("DielectricConstant"), ""))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("ResinContent"), ""))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("Tg"), ""))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("Td"), ""))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("CAFResistance"), ""))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("ZAxisExpansion"), ""))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("ExcessResin"), ""))
        strBuilder.Append(Delimiter)
        strBuilder.Append(Format(Row.Item("Tolerance"), ""))
        strBuilder.Append(Delimiter)
    End Function
End Class
