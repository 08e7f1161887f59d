' Converts a materials library file by multiplying its thickness values by a factor that depends
' on the unit the user picks. The constructor loads the existing file into one library and creates
' an empty second one. Picking a unit radio button sets the shared factor and enables Apply. Apply
' copies every row of eight material tables into the new library, rescaling the thickness-related
' columns on the way, then adds a file row carrying the new library's version. The original file
' is renamed with a ".3v0" suffix before the converted library is saved under the old name.
Imports System.IO
Imports Polar.Materials

Partial Public Class frmLibrary

    ''' <summary>
    ''' Load failures don't escape the constructor: GoodResult and ErrorMessage report them through
    ''' the ByRef arguments, so the caller must check GoodResult before showing the form.
    ''' ErrorMessage is left untouched when loading succeeds.
    ''' </summary>
    Public Sub New(ByVal Filename As String, ByRef GoodResult As Boolean, ByRef ErrorMessage As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mstrFilename = Filename

        Try
            ' Set to True first so that only an exception from the creation or loading below can
            ' turn it False.
            GoodResult = True
            moldLib = New MaterialsLibrary
            mnewLib = New MaterialsLibrary

            moldLib.LoadLibrary(Filename, False)
        Catch ex As Exception
            GoodResult = False
            ErrorMessage = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' moldLib holds the file as read, and mnewLib starts empty and receives the converted rows.
    ''' </summary>
    Private moldLib As MaterialsLibrary
    Private mnewLib As MaterialsLibrary
    ''' <summary>
    ''' Every rescaled column is multiplied by this factor. It stays 0 until one of the unit radio
    ''' buttons runs its CheckedChanged handler.
    ''' </summary>
    Private mUnitsDivider As Double
    Private mstrFilename As String
    Private mResult As DialogResult

    ''' <summary>
    ''' Copies each foil row column by column into a fresh row for the new library, then overwrites
    ''' CuThickness with the scaled value. The other Convert methods follow the same pattern and
    ''' differ only in their table and the columns they scale.
    ''' </summary>
    Private Sub ConvertFoils()

        Dim oldrow As Dataset1.FoilsRow
        Dim newrow As Dataset1.FoilsRow

        For Each oldrow In moldLib.Foils
            Dim intDataColumn As Integer
            newrow = mnewLib.Foils.NewFoilsRow
            ' GetUpperBound(0) is the last column index, so this copies every column, including
            ' the ones rescaled just afterwards.
            For intDataColumn = 0 To oldrow.ItemArray.GetUpperBound(0)
                newrow(intDataColumn) = oldrow(intDataColumn)
            Next
            ' The product is rounded to two decimals as text before it is assigned. For example,
            ' 1.234 with a factor of 2 gives 2.468, which is stored as "2.47".
            newrow.CuThickness = (oldrow.CuThickness * mUnitsDivider).ToString("#.00")

            mnewLib.Foils.AddFoilsRow(newrow)
        Next

    End Sub

    Private Sub ConvertCores()

        Dim oldrow As Dataset1.CoresRow
        Dim newrow As Dataset1.CoresRow

        For Each oldrow In moldLib.Cores
            Dim intDataColumn As Integer
            newrow = mnewLib.Cores.NewCoresRow
            For intDataColumn = 0 To oldrow.ItemArray.GetUpperBound(0)
                newrow(intDataColumn) = oldrow(intDataColumn)
            Next
            ' Cores scale four thickness columns, and every other column keeps its copied value.
            newrow.FinishedThickness = (oldrow.FinishedThickness * mUnitsDivider).ToString("#.00")
            newrow.BaseThickness = (oldrow.BaseThickness * mUnitsDivider).ToString("#.00")
            newrow.LowerCuThickness = (oldrow.LowerCuThickness * mUnitsDivider).ToString("#.00")
            newrow.UpperCuThickness = (oldrow.UpperCuThickness * mUnitsDivider).ToString("#.00")

            mnewLib.Cores.AddCoresRow(newrow)
        Next

    End Sub

    Private Sub ConvertCoverlays()

        Dim oldrow As Dataset1.CoverlaysRow
        Dim newrow As Dataset1.CoverlaysRow

        For Each oldrow In moldLib.Coverlays
            Dim intDataColumn As Integer
            newrow = mnewLib.Coverlays.NewCoverlaysRow
            For intDataColumn = 0 To oldrow.ItemArray.GetUpperBound(0)
                newrow(intDataColumn) = oldrow(intDataColumn)
            Next
            newrow.FinishedThickness = (oldrow.FinishedThickness * mUnitsDivider).ToString("#.00")
            newrow.BaseThickness = (oldrow.BaseThickness * mUnitsDivider).ToString("#.00")

            mnewLib.Coverlays.AddCoverlaysRow(newrow)
        Next

    End Sub

    Private Sub ConvertPrepregs()

        Dim oldrow As Dataset1.PrePregRow
        Dim newrow As Dataset1.PrePregRow

        For Each oldrow In moldLib.PrePreg
            Dim intDataColumn As Integer
            newrow = mnewLib.PrePreg.NewPrePregRow
            For intDataColumn = 0 To oldrow.ItemArray.GetUpperBound(0)
                newrow(intDataColumn) = oldrow(intDataColumn)
            Next
            newrow.FinishedThickness = (oldrow.FinishedThickness * mUnitsDivider).ToString("#.00")
            newrow.BaseThickness = (oldrow.BaseThickness * mUnitsDivider).ToString("#.00")
            ' ExcessResin is scaled with the same factor as the thickness columns.
            newrow.ExcessResin = (oldrow.ExcessResin * mUnitsDivider).ToString("#.00")

            mnewLib.PrePreg.AddPrePregRow(newrow)
        Next

    End Sub

    Private Sub ConvertIdents()

        Dim oldrow As Dataset1.IdentsRow
        Dim newrow As Dataset1.IdentsRow

        For Each oldrow In moldLib.Idents
            Dim intDataColumn As Integer
            newrow = mnewLib.Idents.NewIdentsRow
            For intDataColumn = 0 To oldrow.ItemArray.GetUpperBound(0)
                newrow(intDataColumn) = oldrow(intDataColumn)
            Next
            newrow.InkThickness = (oldrow.InkThickness * mUnitsDivider).ToString("#.00")

            mnewLib.Idents.AddIdentsRow(newrow)
        Next

    End Sub

    Private Sub ConvertPeelables()

        Dim oldrow As Dataset1.PeelablesRow
        Dim newrow As Dataset1.PeelablesRow

        For Each oldrow In moldLib.Peelables
            Dim intDataColumn As Integer
            newrow = mnewLib.Peelables.NewPeelablesRow
            For intDataColumn = 0 To oldrow.ItemArray.GetUpperBound(0)
                newrow(intDataColumn) = oldrow(intDataColumn)
            Next
            newrow.InkThickness = (oldrow.InkThickness * mUnitsDivider).ToString("#.00")

            mnewLib.Peelables.AddPeelablesRow(newrow)
        Next

    End Sub

    Private Sub ConvertRCCs()

        Dim oldrow As Dataset1.RCCRow
        Dim newrow As Dataset1.RCCRow

        For Each oldrow In moldLib.RCC
            Dim intDataColumn As Integer
            newrow = mnewLib.RCC.NewRCCRow
            For intDataColumn = 0 To oldrow.ItemArray.GetUpperBound(0)
                newrow(intDataColumn) = oldrow(intDataColumn)
            Next
            ' RCC rows scale four columns: copper, finished and base thickness, and excess resin.
            newrow.CuThickness = (oldrow.CuThickness * mUnitsDivider).ToString("#.00")
            newrow.FinishedThickness = (oldrow.FinishedThickness * mUnitsDivider).ToString("#.00")
            newrow.BaseThickness = (oldrow.BaseThickness * mUnitsDivider).ToString("#.00")
            newrow.ExcessResin = (oldrow.ExcessResin * mUnitsDivider).ToString("#.00")

            mnewLib.RCC.AddRCCRow(newrow)
        Next

    End Sub

    Private Sub ConvertSoldermasks()

        Dim oldrow As Dataset1.SolderMasksRow
        Dim newrow As Dataset1.SolderMasksRow

        For Each oldrow In moldLib.SolderMasks
            Dim intDataColumn As Integer
            newrow = mnewLib.SolderMasks.NewSolderMasksRow
            For intDataColumn = 0 To oldrow.ItemArray.GetUpperBound(0)
                newrow(intDataColumn) = oldrow(intDataColumn)
            Next
            ' Only MaskThickness changes for solder masks.
            newrow.MaskThickness = (oldrow.MaskThickness * mUnitsDivider).ToString("#.00")

            mnewLib.SolderMasks.AddSolderMasksRow(newrow)
        Next

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' All tables are converted before the file row is added and before anything is written.
        ' The order of these calls doesn't matter because each one reads and fills only its own
        ' table.
        ConvertCores()
        ConvertCoverlays()
        ConvertFoils()
        ConvertIdents()
        ConvertPeelables()
        ConvertPrepregs()
        ConvertRCCs()
        ConvertSoldermasks()

        Dim frow As Dataset1.FileRow
        ' The new library gets one file row, stamped with mnewLib's own Version rather than
        ' anything read from the old file.
        frow = mnewLib.File.NewFileRow
        frow.Version = mnewLib.Version
        mnewLib.File.AddFileRow(frow)

        ' Renaming first keeps the original contents under the name plus ".3v0" and frees the name
        ' for SaveLibrary. If a file with the backup name already exists, Rename raises an error
        ' and nothing is saved.
        Rename(mstrFilename, mstrFilename & ".3v0")
        mnewLib.SaveLibrary(mstrFilename)
        Me.Close()
    End Sub

    Private Sub rbmms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbmms.CheckedChanged

        ' Each radio handler replaces the factor, so the unit checked last is the one used, and
        ' Apply becomes enabled once a unit is chosen.
        mUnitsDivider = Miscellaneous.Units.UnitDivider(Miscellaneous.Units.eUnits.Millimetre)
        Me.btnApply.Enabled = True

    End Sub

    Private Sub rbMils_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMils.CheckedChanged

        mUnitsDivider = Miscellaneous.Units.UnitDivider(Miscellaneous.Units.eUnits.Mil)
        Me.btnApply.Enabled = True

    End Sub

    ''' <summary>
    ''' Closes without converting, so the file on disk stays as it was.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
