''' <summary>
''' Converts a library saved without a version: frmLibrary asks for the units its thicknesses were
''' stored in and writes the converted library under the same name.
''' </summary>
Public Class Converter

    ''' <summary>
    ''' Returns True when the user applied the conversion, False when the file could not be read
    ''' or the user cancelled.
    ''' </summary>
    Public Function ConvertLibrary(ByVal strFileName As String) As Boolean
        Dim blnGoodResult As Boolean
        Dim strErrorMessage As String = ""
        Dim frmConvert As New frmLibrary(strFileName, blnGoodResult, strErrorMessage)
        If Not blnGoodResult Then
            MsgBox(strErrorMessage, MsgBoxStyle.Critical)
            Return False
        End If
        Return frmConvert.ShowDialog() = DialogResult.OK
    End Function

End Class
