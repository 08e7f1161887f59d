' Stand-in for the maker's Miscellaneous library, which can't be had: the length units that the
' materials library displays. Thicknesses are stored in microns; a unit's divider turns microns
' into that unit and its mask formats the result.
Namespace Miscellaneous

    Public Class Units

        Public Enum eUnits
            Micron = 0
            Mil = 1
            Millimetre = 2
            Inch = 3
            Metre = 4
        End Enum

        Public Shared Function UnitDivider(ByVal Unit As eUnits) As Double
            Select Case Unit
                Case eUnits.Mil
                    Return 25.4
                Case eUnits.Millimetre
                    Return 1000
                Case eUnits.Inch
                    Return 25400
                Case eUnits.Metre
                    Return 1000000
                Case Else
                    Return 1
            End Select
        End Function

        Public Shared Function UnitMask(ByVal Unit As eUnits) As String
            Select Case Unit
                Case eUnits.Mil
                    Return "0.00"
                Case eUnits.Millimetre
                    Return "0.000"
                Case eUnits.Inch
                    Return "0.00000"
                Case eUnits.Metre
                    Return "0.000000"
                Case Else
                    Return "0.0"
            End Select
        End Function

    End Class

End Namespace
