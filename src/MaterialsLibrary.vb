Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms
Imports Miscellaneous
Imports Miscellaneous.Units

''' <summary>
''' This is the typed dataset that holds every material table. It adds file loading and saving,
''' filling in missing values, and display copies scaled to the global units.
''' </summary>
<Serializable()> _
Public Class MaterialsLibrary
	Inherits Dataset1
	'************************************************************************************
	' Class name:	MaterialsLibrary()
	'
	' Description:	Global class for all materials and the needed methods to maintain it
	'
	' Inherits:		Dataset1
	'
	' Date: 25/5/2002
	'
	'************************************************************************************

#Region "Variables"
	''' <summary>
	''' This value is written into the File row on save. On load only the presence of a version is
	''' checked, not its value.
	''' </summary>
	Private strVersion As String = "3.00"
	Private _strMaterialsLibraryFilename As String
	''' <summary>
	''' These are the tolerances the user gave for each material type. Each is valid only once the
	''' matching flag below is True.
	''' </summary>
	Private mdefaultPPTolerance, mdefaultSMTolerance, mdefaultCoreTolerance, mdefaultFoilTolerance, _
			mdefaultRCCTolerance, mdefaultCoverlayTolerance As Double
	''' <summary>
	''' Each flag is set True after the first tolerance prompt for its material type, and then
	''' suppresses further prompts.
	''' </summary>
	Private mblnPrepregTolerance, mblnSMTolerance, mblnCoreTolerance, mblnFoilTolerance, _
		mblnRCCTolerance, mblnCoverlayTolerance As Boolean
	Private Shared sGlobalUnits As Units.eUnits

	''' <summary>
	''' The current divider and format mask are kept here, set through EventUnitsChangedHandler. The
	''' Unit* properties depend on both.
	''' </summary>
	Private mdblUnitsDivider As Double
	Private mstrMask As String

	<NonSerialized()> Private Shared myResources As System.Reflection.Assembly
	<NonSerialized()> Private Shared locrmManager As System.Resources.ResourceManager
	<NonSerialized()> Private Shared locrmForm As System.Resources.ResourceManager

	Friend Shared Event EventUnitsChanged(ByVal NewUnits As Units.eUnits, ByVal Divider As Double)
#End Region

#Region "Public Properties"
	Public ReadOnly Property Version() As String
		Get
			Return strVersion
		End Get
	End Property

	Public Shared Property GlobalUnits() As Units.eUnits
		Get
			Return sGlobalUnits
		End Get
		Set(ByVal Value As Units.eUnits)
			sGlobalUnits = Value
			' Every instance built by New handles this shared event. Setting the units therefore
			' updates the divider and mask of all instances, and Unit* tables built afterwards use
			' the new units. Tables returned earlier keep their old values.
			RaiseEvent EventUnitsChanged(Value, Units.UnitDivider(sGlobalUnits))
		End Set
	End Property

	'************************************************************************************
	' Property name:	UnitFoils() As Dataset1.FoilsDataTable
	'
	' Description:	Returns a datatable of foils with the table values displayed in
	'				the proper units mode for the current GlobalUnits
	'
	' Inputs:		None
	'
	' Returns:		Dataset1.FoilsDataTable()
	'
	' Date: 05/04/2002
	'
	'************************************************************************************
	Public ReadOnly Property UnitFoils() As Dataset1.FoilsDataTable
		Get
			' The result is a separate table, so edits made to it do not reach the library.
			Dim origrow, newrow As Dataset1.FoilsRow
			Dim newfoils As New Dataset1.FoilsDataTable()
			For i As Integer = 0 To Foils.Rows.Count - 1
				origrow = CType(Foils.Rows(i), Dataset1.FoilsRow)
				newrow = newfoils.NewFoilsRow()
				' Copying by ordinal is valid only because the source and target are the same
				' typed table, so their columns are in the same order.
				For j As Integer = 0 To newrow.ItemArray.GetLength(0) - 1
					newrow(j) = origrow(j)
				Next
				' The thickness is divided by the current divider and rounded by passing it
				' through the format mask and back to a Double. For example, with a divider of
				' 25.4 and a mask of "0.00", 35 becomes 1.378 and then 1.38. The library's own
				' Foils table is left unchanged.
				newrow.CuThickness = CDbl(Format(newrow.CuThickness / mdblUnitsDivider, mstrMask))
				newfoils.AddFoilsRow(newrow)
			Next
			Return newfoils
		End Get
	End Property


	'************************************************************************************
	' Property name:	UnitCores() As Dataset1.CoresDataTable
	'
	' Description:	Returns a datatable of Cores with the table values displayed in
	'				the proper units mode for the current GlobalUnits
	'
	' Inputs:		None
	'
	' Returns:		Dataset1.CoresDataTable()
	'
	' Date: 05/04/2002
	'
	'************************************************************************************
	Public ReadOnly Property UnitCores() As Dataset1.CoresDataTable
		Get
			Dim origrow, newrow As Dataset1.CoresRow
			Dim newcores As New Dataset1.CoresDataTable()
			For i As Integer = 0 To Cores.Rows.Count - 1
				origrow = CType(Cores.Rows(i), Dataset1.CoresRow)
				newrow = newcores.NewCoresRow()
				For j As Integer = 0 To newrow.ItemArray.GetLength(0) - 1
					newrow(j) = origrow(j)
				Next
				newrow.UpperCuThickness = CDbl(Format(newrow.UpperCuThickness / mdblUnitsDivider, mstrMask))
				newrow.LowerCuThickness = CDbl(Format(newrow.LowerCuThickness / mdblUnitsDivider, mstrMask))
				newrow.BaseThickness = CDbl(Format(newrow.BaseThickness / mdblUnitsDivider, mstrMask))
				newrow.FinishedThickness = CDbl(Format(newrow.FinishedThickness / mdblUnitsDivider, mstrMask))
				newcores.AddCoresRow(newrow)
			Next
			Return newcores
		End Get
	End Property

	'************************************************************************************
	' Property name:	UnitPrepregs() As Dataset1.PrePregDataTable
	'
	' Description:	Returns a datatable of prepregs with the table values displayed in
	'				the proper units mode for the current GlobalUnits
	'
	' Inputs:		None
	'
	' Returns:		Dataset1.PrePregDataTable()
	'
	' Date: 05/04/2002
	'
	'************************************************************************************
	Public ReadOnly Property UnitPrepregs() As Dataset1.PrePregDataTable
		Get
			Dim origrow, newrow As Dataset1.PrePregRow
			Dim newprepregs As New Dataset1.PrePregDataTable()
			For i As Integer = 0 To PrePreg.Rows.Count - 1
				origrow = CType(PrePreg.Rows(i), Dataset1.PrePregRow)
				newrow = newprepregs.NewPrePregRow()
				For j As Integer = 0 To newrow.ItemArray.GetLength(0) - 1
					newrow(j) = origrow(j)
				Next
				newrow.BaseThickness = CDbl(Format(newrow.BaseThickness / mdblUnitsDivider, mstrMask))
				newrow.FinishedThickness = CDbl(Format(newrow.FinishedThickness / mdblUnitsDivider, mstrMask))
				newprepregs.AddPrePregRow(newrow)
			Next
			Return newprepregs
		End Get
	End Property

	'************************************************************************************
	' Property name:	UnitCoverlays() As Dataset1.CoverlaysDataTable
	'
	' Description:	Returns a datatable of Coverlays with the table values displayed in
	'				the proper units mode for the current GlobalUnits
	'
	' Inputs:		None
	'
	' Returns:		Dataset1.CoverlaysDataTable()
	'
	' Date: 05/04/2002
	'
	'************************************************************************************
	Public ReadOnly Property UnitCoverlays() As Dataset1.CoverlaysDataTable
		Get
			Dim origrow, newrow As Dataset1.CoverlaysRow
			Dim newcoverlay As New Dataset1.CoverlaysDataTable()
			For i As Integer = 0 To Coverlays.Rows.Count - 1
				origrow = CType(Coverlays.Rows(i), Dataset1.CoverlaysRow)
				newrow = newcoverlay.NewCoverlaysRow()
				For j As Integer = 0 To newrow.ItemArray.GetLength(0) - 1
					newrow(j) = origrow(j)
				Next
				newrow.BaseThickness = CDbl(Format(newrow.BaseThickness / mdblUnitsDivider, mstrMask))
				newrow.FinishedThickness = CDbl(Format(newrow.FinishedThickness / mdblUnitsDivider, mstrMask))
				newcoverlay.AddCoverlaysRow(newrow)
			Next
			Return newcoverlay
		End Get
	End Property

#Region "Idents"
	'************************************************************************************
	'Property Name: UnitIdents() As Dataset1.IdentsDataTable
	'
	'Description:	Returns a datatable of Idents with the table values displayed in
	'				the proper units mode for the current GlobalUnits
	'
	'Inputs:		None
	'
	'Returns:		Dataset1.IdentsDataTable()
	'
	'***********************************************************************************
	Public ReadOnly Property UnitIdents() As Dataset1.IdentsDataTable
		Get
			Dim origrow, newrow As Dataset1.IdentsRow
			Dim newidents As New Dataset1.IdentsDataTable()
			For i As Integer = 0 To Idents.Rows.Count - 1
				origrow = CType(Idents.Rows(i), Dataset1.IdentsRow)
				newrow = newidents.NewIdentsRow()
				For j As Integer = 0 To newrow.ItemArray.GetLength(0) - 1
					newrow(j) = origrow(j)
				Next
				newrow.InkThickness = CDbl(Format(newrow.InkThickness / mdblUnitsDivider, mstrMask))
				newidents.AddIdentsRow(newrow)
			Next
			Return newidents
		End Get
	End Property
#End Region

#Region "Peelables"
	'************************************************************************************
	'Property Name: UnitPeelables() As Dataset1.PeelablesDataTable
	'
	'Description: Returns a datatable of Peelables with the table values displayed in
	'             the proper units mode for the current GlobalUnits
	'
	'Inputs:   None
	'
	'Returns: Dataset1.PeelablesDataTable
	'
	'Date: 05/04/2002
	'
	'************************************************************************************
	Public ReadOnly Property UnitPeelables() As Dataset1.PeelablesDataTable
		Get
			Dim origrow, newrow As Dataset1.PeelablesRow
			Dim newPeelables As New Dataset1.PeelablesDataTable()
			For i As Integer = 0 To Peelables.Rows.Count - 1
				origrow = CType(Peelables.Rows(i), Dataset1.PeelablesRow)
				newrow = newPeelables.NewPeelablesRow()
				For j As Integer = 0 To newrow.ItemArray.GetLength(0) - 1
					newrow(j) = origrow(j)
				Next
				newrow.InkThickness = CDbl(Format(newrow.InkThickness / mdblUnitsDivider, mstrMask))
				newPeelables.AddPeelablesRow(newrow)
			Next
			Return newPeelables
		End Get
	End Property
#End Region

#Region "RCC"
	'************************************************************************************
	' Property name:	UnitRCCs() As Dataset1.RCCDataTable
	'
	' Description:	Returns a datatable of RCC with the table values displayed in
	'				the proper units mode for the current GlobalUnits
	'
	' Inputs:		None
	'
	' Returns:		Dataset1.RCCDataTable()
	'
	' Date: 05/04/2002
	'
	'************************************************************************************
	Public ReadOnly Property UnitRCCs() As Dataset1.RCCDataTable
		Get
			Dim origrow, newrow As Dataset1.RCCRow
			Dim newrcc As New Dataset1.RCCDataTable()
			For i As Integer = 0 To RCC.Rows.Count - 1
				origrow = CType(RCC.Rows(i), Dataset1.RCCRow)
				newrow = newrcc.NewRCCRow()
				For j As Integer = 0 To newrow.ItemArray.GetLength(0) - 1
					newrow(j) = origrow(j)
				Next
				newrow.CuThickness = CDbl(Format(newrow.CuThickness / mdblUnitsDivider, mstrMask))
				newrow.BaseThickness = CDbl(Format(newrow.BaseThickness / mdblUnitsDivider, mstrMask))
				newrow.FinishedThickness = CDbl(Format(newrow.FinishedThickness / mdblUnitsDivider, mstrMask))
				newrcc.AddRCCRow(newrow)
			Next
			Return newrcc
		End Get
	End Property
#End Region

	Public ReadOnly Property UnitSolderMasks() As Dataset1.SolderMasksDataTable
		Get
			Dim origrow, newrow As Dataset1.SolderMasksRow
			Dim newsoldermasks As New Dataset1.SolderMasksDataTable()

			For i As Integer = 0 To SolderMasks.Rows.Count - 1
				origrow = CType(SolderMasks.Rows(i), Dataset1.SolderMasksRow)
				newrow = newsoldermasks.NewSolderMasksRow()
				For j As Integer = 0 To newrow.ItemArray.GetLength(0) - 1
					newrow(j) = origrow(j)
				Next
				newrow.MaskThickness = CDbl(Format(newrow.MaskThickness / mdblUnitsDivider, mstrMask))
				newsoldermasks.AddSolderMasksRow(newrow)
			Next
			Return newsoldermasks
		End Get
	End Property
#End Region

#Region "Public Methods"
	Public Property MaterialsLibraryFilename() As String
		Get
			Return _strMaterialsLibraryFilename
		End Get
		Set(ByVal Value As String)
			_strMaterialsLibraryFilename = Value
		End Set
	End Property

	'****************************************************************************************
	' Method name:	QuerySaveChangedMaterialsLibrary() As Boolean
	'
	' Description:	Asks the user whether the changed library should be saved
	'				Yes leads to a save of the materials library
	'
	' Inputs:	None:
	'
	' Return:	Boolean: False if the user selects Cancel, or when the file could not be written
	'
	' Date:		19/6/2002
	'
	'****************************************************************************************
	Public Function QuerySaveChangedMaterialsLibrary() As Boolean
		' Yes saves through the dialog, and No leaves the library unsaved. Both return True, even
		' when the save dialog is then dismissed; Cancel, or a file that could not be written,
		' returns False.
		Select Case _
			MsgBox(locrmManager.GetString("MaterialsLibraryMayHaveChanged"), MsgBoxStyle.Question Or _
			 MsgBoxStyle.YesNoCancel)
			Case MsgBoxResult.Cancel
				Return False
			Case MsgBoxResult.Yes
				Return SaveLibrary_WithDialog()
		End Select
		Return True
	End Function

	'************************************************************************************
	' Method name:	SaveLibrary_WithDialog()
	'
	' Description:	This method forces a save file dialog and then calls SaveLibrary
	'
	' Inputs:		None
	'
	' Returns:		Boolean: False when the chosen file could not be written; a dismissed
	'				dialog writes nothing and returns True
	'
	' Date: 3/12/2002
	'************************************************************************************
	Public Function SaveLibrary_WithDialog() As Boolean
		Dim srSaveFileDialog As New SaveFileDialog()
		Dim drDialogStatus As DialogResult

		srSaveFileDialog.Filter = "Library files (*.mlbx)|*.mlbx"
		srSaveFileDialog.RestoreDirectory = True
		srSaveFileDialog.Title = "Save Library File"
		srSaveFileDialog.AddExtension = True
		srSaveFileDialog.DefaultExt = "mlbx"
		' The dialog opens with the current library filename already filled in.
		srSaveFileDialog.FileName = _strMaterialsLibraryFilename

		drDialogStatus = srSaveFileDialog.ShowDialog()
		If drDialogStatus = DialogResult.OK Then
			' The stored filename changes only when the user confirms the dialog.
			_strMaterialsLibraryFilename = srSaveFileDialog.FileName
			Return SaveLibrary(_strMaterialsLibraryFilename)
		End If
		Return True
	End Function

	'************************************************************************************
	' Method name:	SaveLibrary()
	'
	' Description:	This method saves the current Materials Library's data to disk.
	'
	' Inputs:		String: Filename
	'
	' Returns:		Boolean: False when the file could not be written
	'
	' Date: 08/11/2001
	'************************************************************************************
	Public Function SaveLibrary(ByVal strFileName As String) As Boolean
		Dim dtblData As System.Data.DataTable
		Dim drwData As System.Data.DataRow
		Dim coldata As System.Data.DataColumn

		Try
			' Only String and Double columns have their DBNull replaced, with "" or 0. Columns of
			' other types, such as Boolean, are left null. An exception here is shown to the user,
			' and the write below still goes ahead.
			For Each dtblData In Tables
				dtblData.BeginInit()
				For Each drwData In dtblData.Rows
					For Each coldata In dtblData.Columns
						If drwData.Item(coldata.Ordinal).GetType Is Type.GetType("System.DBNull") Then
							' if data is dbnull replace it with either an empty string or 0
							' to prevent DBNULL from being serialized
							If coldata.DataType Is Type.GetType("System.String") Then
								drwData.Item(coldata.Ordinal) = ""
							ElseIf coldata.DataType Is Type.GetType("System.Double") Then
								drwData.Item(coldata.Ordinal) = 0
							End If
						End If
					Next
				Next
				' AcceptChanges marks every row unchanged, so after a save no row reports Added or
				' Modified and GetChanges returns nothing.
				dtblData.AcceptChanges()
			Next
		Catch e As Exception
			MsgBox(e.Message)
		End Try

		' The version is always stamped, in a File row made here when the library has none, so
		' the next LoadLibrary with CheckVersion does not treat the saved file as an old one.
		If File.Rows.Count = 0 Then File.AddFileRow(File.NewFileRow)
		If File.Rows.Count > 0 Then
			File.Rows(0).Item("Version") = strVersion
		End If

		Try

			' A write failure is reported to the user and returned as False, so the caller does
			' not go on as if the library were saved.
			WriteXml(strFileName)

		Catch e As Exception
			MsgBox(locrmManager.GetString("FailedWriteFile") & vbCrLf & e.Message)
			Return False
		End Try
		Return True
	End Function 'SaveLibrary

	'************************************************************************************
	' Method name: LoadLibrary_WithDialog
	'
	' Description: This method forces a file dialog box for opening a material
	'              library. The available files one can select are filtered to .mlbx files
	'
	' Inputs:		None
	'
	' Returns:		None
	'
	' Date: 22/1/2002
	'************************************************************************************
	Public Sub LoadLibrary_WithDialog()
		Dim OpenFileDlg As New OpenFileDialog()
		Dim drDialogResult As DialogResult

		OpenFileDlg.Filter = "Library files (*.mlbx)|*.mlbx"
		OpenFileDlg.RestoreDirectory = True
		OpenFileDlg.Title = "Open Library File"
		OpenFileDlg.AddExtension = True

		drDialogResult = OpenFileDlg.ShowDialog

		If drDialogResult = DialogResult.OK Then
			_strMaterialsLibraryFilename = OpenFileDlg.FileName
			' Passing True runs the version check and ID numbering. The current tables are not
			' cleared first, so the file's rows are added to them.
			LoadLibrary(_strMaterialsLibraryFilename, True)
		End If
	End Sub 'LoadLibrary_WithDialog


	Private Sub UpdateFiles(ByVal dsData As System.Data.DataSet)

	End Sub

	''' <summary>
	''' Renumbers the "ID" column as 1 to n in the current row order, overwriting any stored IDs. An
	''' empty table is left as it is.
	''' </summary>
	Friend Shared Sub AddIDValues(ByVal FileTable As DataTable)
		For i As Integer = 1 To FileTable.Rows.Count
			FileTable.Rows(i - 1)("ID") = i
		Next
	End Sub

	''' <summary>
	''' The "ID" for a row added to the table: one more than the highest ID it holds, deleted rows
	''' included, so an ID that is still in use after earlier deletions is not given out again.
	''' </summary>
	Friend Shared Function NextIDValue(ByVal FileTable As DataTable) As Integer
		Dim NextID As Integer = 1
		For Each FileRow As DataRow In FileTable.Rows
			Dim RowVersion As DataRowVersion = DataRowVersion.Default
			If FileRow.RowState = DataRowState.Deleted Then RowVersion = DataRowVersion.Original
			If IsNumeric(FileRow("ID", RowVersion)) Then NextID = Math.Max(NextID, CInt(FileRow("ID", RowVersion)) + 1)
		Next
		Return NextID
	End Function

	'************************************************************************************
	' Method name:	LoadLibrary()
	'
	' Description:	This method loads the materials library from disk.
	'               Files without version data are converted and read again.
	'
	' Inputs:		String: Filename of mlbx to load
	'               Boolean: CheckVersion
	'
	' Returns:		Boolean
	'
	' Date: 9/9/2002
	'************************************************************************************
	Public Overloads Function LoadLibrary(ByVal strFileName As String, ByVal CheckVersion As Boolean) As Boolean
		Dim ErrDataSet As Data.DataSet
		Dim FileRow As Dataset1.FileRow
		Dim ConstraintExcept As Data.ConstraintException
		Dim NoVersionDat As Boolean

		Try
			' ReadXml adds the file's rows to whatever the tables already hold; it does not clear
			' them first. The RemoveNulls calls must follow the read because they fill in values
			' that the file may lack.
			ReadXml(strFileName)
			' remove the nulls from all tables after reading the xml in a try/catch block
			' so the file can still be read
			RemoveNullsFromPrepreg()
			RemoveNullsFromCores()
			RemoveNullsFromFoils()
			RemoveNullsFromSolderMasks()
			RemoveNullsFromCoverlays()
			RemoveNullsFromPeelables()
			RemoveNullsFromIdents()
			RemoveNullsFromRCCs()

		Catch ConstraintExcept
			ErrDataSet = New Data.DataSet
			ReadXml(strFileName, XmlReadMode.DiffGram)
			RemoveNullsFromPrepreg()
			RemoveNullsFromCores()
			RemoveNullsFromFoils()
			RemoveNullsFromSolderMasks()
			RemoveNullsFromCoverlays()
			RemoveNullsFromPeelables()
			RemoveNullsFromIdents()
			RemoveNullsFromRCCs()
		Catch ex As Exception
			MsgBox(ex.ToString())
			Return False
		End Try

		If CheckVersion Then
			If File.Rows.Count > 0 Then
				FileRow = CType(File.Rows(0), Dataset1.FileRow)
				If FileRow.IsNull("Version") Then
					NoVersionDat = True
				End If
			Else
				NoVersionDat = True
			End If

			If NoVersionDat Then
				Try
					Dim LibConverter As New Converter()
					' The converter works on the file on disk. If it fails, the partly loaded data
					' is cleared and False is returned.
					If Not LibConverter.ConvertLibrary(strFileName) Then
						Clear()
						Return False
					End If
					' The tables are cleared before the converted file is read, because ReadXml
					' would otherwise add its rows to the unconverted ones.
					Clear()
					If Not LoadLibrary(strFileName, False) Then Return False
				Catch ex As Exception
					MsgBox(ex.Message, MsgBoxStyle.Critical, "JalsaTix")
					Return False
				End Try
			End If

			' Constants.Files values are used directly as indexes into Tables. The range from
			' Foils to Coverlays must therefore match the order of tables in Dataset1, and each
			' table in it needs an "ID" column.
			For FileIndex As Constants.Files = Constants.Files.Foils To Constants.Files.Coverlays
				AddIDValues(Tables(FileIndex))
			Next
		End If
		Return True
	End Function
#End Region

	''' <summary>
	''' Reads "ConvertResult.txt" from the current working directory. The first line must parse as a
	''' Boolean for CBool, and the second line is returned as the message. The file is deleted
	''' afterwards.
	''' </summary>
	Private Function ReadMessage(ByRef Message As String) As Boolean
		Dim fs As FileStream = New FileStream("ConvertResult.txt", FileMode.Open)
		Dim sr As StreamReader = New StreamReader(fs)
		Dim strResult As String = sr.ReadLine

		ReadMessage = CBool(strResult)

		Message = sr.ReadLine()

		fs.Close()
		System.IO.File.Delete("ConvertResult.txt")
	End Function

#Region "Private Methods"
	Private Sub RemoveNullsFromPrepreg()
		Dim PPRow As PrePregRow
		Dim ArgForm As frmGetDefaultTolerance
		For Each PPRow In PrePreg
			If PPRow.IsCostNull Then
				PPRow.Cost = 0
			End If
			If PPRow.IsOuterNull Then
				' A prepreg with no Outer value is treated as outer.
				PPRow.Outer = True
			End If
			' A zero tolerance counts as missing, the same as a null. The first such prepreg row
			' prompts the user once. That answer fills every later prepreg row in this load and in
			' any later load by this instance, because the flag is never reset here.
			If PPRow.IsToleranceNull OrElse PPRow.Tolerance = 0 Then
				If mblnPrepregTolerance Then
					PPRow.Tolerance = mdefaultPPTolerance
				Else
					ArgForm = New frmGetDefaultTolerance(locrmForm.GetString("Prepregs"))
					ArgForm.ShowDialog()
					mdefaultPPTolerance = ArgForm.nbxTolerance.Number
					PPRow.Tolerance = mdefaultPPTolerance
					mblnPrepregTolerance = True
				End If
			End If
			If PPRow.IsLeadTimeNull Then
				PPRow.LeadTime = 0
			End If
			If PPRow.IsUseInAutoStackNull Then
				PPRow.UseInAutoStack = False
			End If
			If PPRow.IsSizeNull Then
				' A missing size is stored as "*".
				PPRow.Size = "*"
			End If
			If PPRow.IsNote1Null Then
				PPRow.Note1 = ""
			End If
			If PPRow.IsNote2Null Then
				PPRow.Note2 = ""
			End If
			If PPRow.IsNote3Null Then
				PPRow.Note3 = ""
			End If
			If PPRow.IsNote4Null Then
				PPRow.Note4 = ""
			End If
			If PPRow.IsNote5Null Then
				PPRow.Note5 = ""
			End If
		Next
	End Sub

	Private Sub RemoveNullsFromCores()
		Dim CoreRow As CoresRow
		Dim ArgForm As frmGetDefaultTolerance
		For Each CoreRow In Cores
			If CoreRow.IsCostNull Then
				CoreRow.Cost = 0
			End If
			If CoreRow.IsToleranceNull OrElse CoreRow.Tolerance = 0 Then
				If mblnCoreTolerance Then
					CoreRow.Tolerance = mdefaultCoreTolerance
				Else
					ArgForm = New frmGetDefaultTolerance(locrmForm.GetString("Cores"))
					ArgForm.ShowDialog()
					mdefaultCoreTolerance = ArgForm.nbxTolerance.Number
					CoreRow.Tolerance = mdefaultCoreTolerance
					mblnCoreTolerance = True
				End If
			End If
			If CoreRow.IsLeadTimeNull Then
				CoreRow.LeadTime = 0
			End If
			If CoreRow.IsUseInAutoStackNull Then
				CoreRow.UseInAutoStack = False
			End If
			If CoreRow.IsPlanesBothSidesNull Then
				CoreRow.PlanesBothSides = False
			End If
			If CoreRow.IsSizeNull Then
				CoreRow.Size = "*"
			End If
			If CoreRow.IsNote1Null Then
				CoreRow.Note1 = ""
			End If
			If CoreRow.IsNote2Null Then
				CoreRow.Note2 = ""
			End If
			If CoreRow.IsNote3Null Then
				CoreRow.Note3 = ""
			End If
			If CoreRow.IsNote4Null Then
				CoreRow.Note4 = ""
			End If
			If CoreRow.IsNote5Null Then
				CoreRow.Note5 = ""
			End If
		Next
	End Sub

	Private Sub RemoveNullsFromFoils()
		Dim FoilRow As FoilsRow
		Dim ArgForm As frmGetDefaultTolerance
		For Each FoilRow In Foils
			If FoilRow.IsCostNull Then
				FoilRow.Cost = 0
			End If
			If FoilRow.IsToleranceNull OrElse FoilRow.Tolerance = 0 Then
				If mblnFoilTolerance Then
					FoilRow.Tolerance = mdefaultFoilTolerance
				Else
					ArgForm = New frmGetDefaultTolerance(locrmForm.GetString("Foils"))
					ArgForm.ShowDialog()
					mdefaultFoilTolerance = ArgForm.nbxTolerance.Number
					FoilRow.Tolerance = mdefaultFoilTolerance
					mblnFoilTolerance = True
				End If
			End If
			If FoilRow.IsLeadTimeNull Then
				FoilRow.LeadTime = 0
			End If
			If FoilRow.IsUseInAutoStackNull Then
				FoilRow.UseInAutoStack = False
			End If

			If FoilRow.IsSizeNull Then
				FoilRow.Size = "*"
			End If
			If FoilRow.IsNote1Null Then
				FoilRow.Note1 = ""
			End If
			If FoilRow.IsNote2Null Then
				FoilRow.Note2 = ""
			End If
			If FoilRow.IsNote3Null Then
				FoilRow.Note3 = ""
			End If
			If FoilRow.IsNote4Null Then
				FoilRow.Note4 = ""
			End If
			If FoilRow.IsNote5Null Then
				FoilRow.Note5 = ""
			End If
		Next
	End Sub

	Private Sub RemoveNullsFromSolderMasks()
		Dim MaskRow As SolderMasksRow
		Dim ArgForm As frmGetDefaultTolerance
		For Each MaskRow In SolderMasks
			If MaskRow.IsCostNull Then
				MaskRow.Cost = 0
			End If
			If MaskRow.IsToleranceNull OrElse MaskRow.Tolerance = 0 Then
				If mblnSMTolerance Then
					MaskRow.Tolerance = mdefaultSMTolerance
				Else
					ArgForm = New frmGetDefaultTolerance(locrmForm.GetString("Soldermasks"))
					ArgForm.ShowDialog()
					mdefaultSMTolerance = ArgForm.nbxTolerance.Number
					MaskRow.Tolerance = mdefaultSMTolerance
					mblnSMTolerance = True
				End If
			End If
			If MaskRow.IsLeadTimeNull Then
				MaskRow.LeadTime = 0
			End If

			If MaskRow.IsSizeNull Then
				MaskRow.Size = "*"
			End If
			If MaskRow.IsNote1Null Then
				MaskRow.Note1 = ""
			End If
			If MaskRow.IsNote2Null Then
				MaskRow.Note2 = ""
			End If
			If MaskRow.IsNote3Null Then
				MaskRow.Note3 = ""
			End If
			If MaskRow.IsNote4Null Then
				MaskRow.Note4 = ""
			End If
			If MaskRow.IsNote5Null Then
				MaskRow.Note5 = ""
			End If
		Next
	End Sub

	Private Sub RemoveNullsFromCoverlays()
		Dim CLRow As CoverlaysRow
		Dim ArgForm As frmGetDefaultTolerance
		For Each CLRow In Coverlays
			If CLRow.IsCostNull Then
				CLRow.Cost = 0
			End If
			If CLRow.IsToleranceNull OrElse CLRow.Tolerance = 0 Then
				If mblnCoverlayTolerance Then
					CLRow.Tolerance = mdefaultCoverlayTolerance
				Else
					ArgForm = New frmGetDefaultTolerance(locrmForm.GetString("Coverlays"))
					ArgForm.ShowDialog()
					mdefaultCoverlayTolerance = ArgForm.nbxTolerance.Number
					CLRow.Tolerance = mdefaultCoverlayTolerance
					mblnCoverlayTolerance = True
				End If
			End If
			If CLRow.IsLeadTimeNull Then
				CLRow.LeadTime = 0
			End If
			If CLRow.IsSizeNull Then
				CLRow.Size = "*"
			End If
			If CLRow.IsNote1Null Then
				CLRow.Note1 = ""
			End If
			If CLRow.IsNote2Null Then
				CLRow.Note2 = ""
			End If
			If CLRow.IsNote3Null Then
				CLRow.Note3 = ""
			End If
			If CLRow.IsNote4Null Then
				CLRow.Note4 = ""
			End If
			If CLRow.IsNote5Null Then
				CLRow.Note5 = ""
			End If
		Next
	End Sub

	Private Sub RemoveNullsFromPeelables()
		Dim PeelRow As PeelablesRow
		For Each PeelRow In Peelables
			If PeelRow.IsCostNull Then
				PeelRow.Cost = 0
			End If
			' Peelables and idents never prompt for a tolerance. A null becomes 0 and stays 0.
			If PeelRow.IsToleranceNull Then
				PeelRow.Tolerance = 0
			End If
			If PeelRow.IsLeadTimeNull Then
				PeelRow.LeadTime = 0
			End If
			If PeelRow.IsSizeNull Then
				PeelRow.Size = "*"
			End If
			If PeelRow.IsNote1Null Then
				PeelRow.Note1 = ""
			End If
			If PeelRow.IsNote2Null Then
				PeelRow.Note2 = ""
			End If
			If PeelRow.IsNote3Null Then
				PeelRow.Note3 = ""
			End If
			If PeelRow.IsNote4Null Then
				PeelRow.Note4 = ""
			End If
			If PeelRow.IsNote5Null Then
				PeelRow.Note5 = ""
			End If
		Next
	End Sub

	Private Sub RemoveNullsFromIdents()
		Dim identRow As IdentsRow
		For Each identRow In Idents
			If identRow.IsCostNull Then
				identRow.Cost = 0
			End If
			If identRow.IsToleranceNull Then
				identRow.Tolerance = 0
			End If
			If identRow.IsLeadTimeNull Then
				identRow.LeadTime = 0
			End If
			If identRow.IsSizeNull Then
				identRow.Size = "*"
			End If
			If identRow.IsNote1Null Then
				identRow.Note1 = ""
			End If
			If identRow.IsNote2Null Then
				identRow.Note2 = ""
			End If
			If identRow.IsNote3Null Then
				identRow.Note3 = ""
			End If
			If identRow.IsNote4Null Then
				identRow.Note4 = ""
			End If
			If identRow.IsNote5Null Then
				identRow.Note5 = ""
			End If
		Next
	End Sub

	Private Sub RemoveNullsFromRCCs()
		Dim RCCDataRow As RCCRow
		Dim ArgForm As frmGetDefaultTolerance
		For Each RCCDataRow In RCC
			If RCCDataRow.IsCostNull Then
				RCCDataRow.Cost = 0
			End If
			If RCCDataRow.IsToleranceNull OrElse RCCDataRow.Tolerance = 0 Then
				If mblnRCCTolerance Then
					RCCDataRow.Tolerance = mdefaultRCCTolerance
				Else
					ArgForm = New frmGetDefaultTolerance(locrmForm.GetString("RCCs"))
					ArgForm.ShowDialog()
					mdefaultRCCTolerance = ArgForm.nbxTolerance.Number
					RCCDataRow.Tolerance = mdefaultRCCTolerance
					mblnRCCTolerance = True
				End If
			End If
			If RCCDataRow.IsLeadTimeNull Then
				RCCDataRow.LeadTime = 0
			End If
			If RCCDataRow.IsSizeNull Then
				RCCDataRow.Size = "*"
			End If
			If RCCDataRow.IsNote1Null Then
				RCCDataRow.Note1 = ""
			End If
			If RCCDataRow.IsNote2Null Then
				RCCDataRow.Note2 = ""
			End If
			If RCCDataRow.IsNote3Null Then
				RCCDataRow.Note3 = ""
			End If
			If RCCDataRow.IsNote4Null Then
				RCCDataRow.Note4 = ""
			End If
			If RCCDataRow.IsNote5Null Then
				RCCDataRow.Note5 = ""
			End If
		Next
	End Sub
#End Region

#Region "ProjectAccess"
	'************************************************************************************
	' Method name:	ClearMaterialsLibrary()
	'
	' Description:	Clears the materials library's data
	'
	' Inputs		Boolean: pblnClearFilename
	'
	' Return:		None
	'
	'************************************************************************************
	Public Sub ClearMaterialsLibrary(ByVal pblnClearFilename As Boolean)

		' Clear removes all rows but keeps the remembered default tolerances and their flags.
		Clear()

		If pblnClearFilename Then
			' When asked to, the filename resets to Untitled.mlbx in the application's startup
			' folder.
			_strMaterialsLibraryFilename = Application.StartupPath & "\Untitled.mlbx"
		End If

	End Sub

	''' <summary>
	''' This copies objOriginal, not Me. It serializes the object to memory and reads it back as a
	''' new instance.
	''' </summary>
	Public Function Copy(ByVal objOriginal As MaterialsLibrary) As MaterialsLibrary
		' PURPOSE: Creates a copy of a passed object
		'
		Dim strmTemp As New MemoryStream
		Dim mlCopy As MaterialsLibrary
		Dim binfTemp As New BinaryFormatter
		With binfTemp
			.Context = New StreamingContext(StreamingContextStates.Clone)
		End With

		binfTemp.Serialize(strmTemp, objOriginal)
		' The stream must be rewound before deserializing, or Deserialize would start reading at
		' the end of the data.
		strmTemp.Position = 0
		mlCopy = CType(binfTemp.Deserialize(strmTemp), MaterialsLibrary)
		strmTemp.Close()

		Return mlCopy
	End Function

#End Region

#Region "Other methods"

	''' <summary>
	''' This overload adds the styles to the caller's list and has no check-box case for Boolean
	''' columns.
	''' </summary>
	Public Sub MakeMaterialColumnStyles(ByRef OutputColumnStyles As ArrayList, ByVal aColumnCollection As DataColumnCollection, ByVal ColumnOrder As ArrayList)
		Dim datacolumn As DataColumn
		Dim datagridcolumnstyle As DataGridColumnStyle
		For Each varColumn As String In ColumnOrder
			Select Case varColumn
				Case "Supplier"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 100
					datagridcolumnstyle.HeaderText = locrmForm.GetString("Supplier")
				Case "SupplierDescription"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 200
					datagridcolumnstyle.HeaderText = locrmForm.GetString("SupplierDescription")
				Case "Type"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 100
					datagridcolumnstyle.HeaderText = locrmForm.GetString("Type")
				Case "Description"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 200
					datagridcolumnstyle.HeaderText = locrmForm.GetString("Description")
				Case "Colour"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 100
					datagridcolumnstyle.HeaderText = locrmForm.GetString("Colour")
				Case "StockNumber"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 100
					datagridcolumnstyle.HeaderText = locrmForm.GetString("StockNumber")
				Case Else
					datagridcolumnstyle = New DataGridTextBoxColumn()
					' Every name in ColumnOrder other than the six fixed names must be a column in
					' aColumnCollection. Columns that are neither Double nor String keep the
					' default width.
					datacolumn = aColumnCollection(varColumn)

					If datacolumn.DataType Is GetType(Double) Then
						datagridcolumnstyle.Width = 125
					ElseIf datacolumn.DataType Is GetType(String) Then
						datagridcolumnstyle.Width = 100
					End If

					datagridcolumnstyle.MappingName = datacolumn.ColumnName
					datagridcolumnstyle.HeaderText = locrmForm.GetString(datagridcolumnstyle.MappingName)
			End Select
			OutputColumnStyles.Add(datagridcolumnstyle)
		Next
	End Sub

	Public Function MakeMaterialColumnStyles(ByVal strFileName As String, ByVal aColumnCollection As DataColumnCollection, _
				ByVal ColumnOrder As ArrayList, ByVal blnAllowSort As Boolean) As DataGridTableStyle
		Dim datacolumn As DataColumn
		Dim datagridcolumnstyle As DataGridColumnStyle
		Dim datagridtablestyle As DataGridTableStyle = New DataGridTableStyle()
		datagridtablestyle.MappingName = strFileName

		For Each varColumn As String In ColumnOrder
			Select Case varColumn
				Case "Supplier"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 100
					datagridcolumnstyle.HeaderText = locrmForm.GetString("Supplier")
				Case "SupplierDescription"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 200
					datagridcolumnstyle.HeaderText = locrmForm.GetString("SupplierDescription")
				Case "Type"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 100
					datagridcolumnstyle.HeaderText = locrmForm.GetString("Type")
				Case "Description"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 200
					datagridcolumnstyle.HeaderText = locrmForm.GetString("Description")
				Case "Colour"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 100
					' The header for "Colour" comes from the "txtColor" resource here, while the
					' other overload uses "Colour".
					datagridcolumnstyle.HeaderText = locrmForm.GetString("txtColor")
				Case "StockNumber"
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datagridcolumnstyle.MappingName = varColumn
					datagridcolumnstyle.Width = 100
					datagridcolumnstyle.HeaderText = locrmForm.GetString("StockNumber")
				Case Else
					datagridcolumnstyle = New DataGridTextBoxColumn()
					datacolumn = aColumnCollection(varColumn)
					If datacolumn.DataType Is GetType(Double) Then
						datagridcolumnstyle.Width = 125
					ElseIf datacolumn.DataType Is GetType(String) Then
						datagridcolumnstyle.Width = 100
					ElseIf datacolumn.DataType Is GetType(Boolean) Then
						' A Boolean column gets a check-box style in place of the text box. This
						' must happen before MappingName and HeaderText are set, because it
						' replaces the style object.
						datagridcolumnstyle = New DataGridBoolColumn
						datagridcolumnstyle.Width = 100
					End If
					datagridcolumnstyle.MappingName = datacolumn.ColumnName
					datagridcolumnstyle.HeaderText = locrmForm.GetString(datacolumn.ColumnName)
			End Select
			datagridtablestyle.GridColumnStyles.Add(datagridcolumnstyle)
		Next
		' Sorting is set on the table style as a whole, after all its column styles have been
		' added.
		datagridtablestyle.AllowSorting = blnAllowSort
		Return datagridtablestyle
	End Function

	''' <summary>
	''' Gives the localized names in the table's column order, so the index of each entry matches
	''' MakeColumnInternalNameArray.
	''' </summary>
	Public Function MakeColumnLocalNameArray(ByVal File As Constants.Files) As ArrayList
		Dim ColumnNames As New ArrayList
		Dim DataColumns As DataColumnCollection = Tables(File).Columns
		Dim DataColumn As DataColumn
		For Each DataColumn In DataColumns
			ColumnNames.Add(locrmForm.GetString(DataColumn.ColumnName))
		Next DataColumn
		Return ColumnNames
	End Function

	Public Function MakeColumnInternalNameArray(ByVal File As Constants.Files) As ArrayList
		Dim ColumnNames As New ArrayList
		Dim DataColumns As DataColumnCollection = Tables(File).Columns
		Dim DataColumn As DataColumn
		For Each DataColumn In DataColumns
			ColumnNames.Add(DataColumn.ColumnName)
		Next DataColumn
		Return ColumnNames
	End Function

	''' <summary>
	''' Must be called before any member that shows a message, prompts for a tolerance or builds
	''' column headers, since those use locrmManager and locrmForm.
	''' </summary>
	Public Shared Sub SetResourceManagers()
		' Loads the assembly named "ResourceFiles" that holds both resource sets.
		myResources = System.Reflection.Assembly.Load("ResourceFiles")
		locrmManager = New System.Resources.ResourceManager("ResourceFiles.MessageBoxEntries", myResources)
		locrmForm = New System.Resources.ResourceManager("ResourceFiles.FormText", myResources)
	End Sub

	Public Sub New()
		MyBase.New()
		' The handler is attached to a shared event and removed in Dispose, so each
		' instance stays subscribed until it is disposed.
		AddHandler EventUnitsChanged, AddressOf EventUnitsChangedHandler
		' This sets the divider and mask from the current global units so the Unit* properties
		' work before any units change.
		EventUnitsChangedHandler(sGlobalUnits, Units.UnitDivider(sGlobalUnits))
	End Sub

	''' <summary>
	''' Deserialization, and so Copy, builds the copy through this constructor.
	''' </summary>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
		AddHandler EventUnitsChanged, AddressOf EventUnitsChangedHandler
		EventUnitsChangedHandler(sGlobalUnits, Units.UnitDivider(sGlobalUnits))
	End Sub

	Private Sub EventUnitsChangedHandler(ByVal NewUnits As Units.eUnits, ByVal NewDivider As Double)
		mdblUnitsDivider = NewDivider
		mstrMask = UnitMask(NewUnits)
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			RemoveHandler EventUnitsChanged, AddressOf EventUnitsChangedHandler
		End If
		MyBase.Dispose(disposing)
	End Sub

#End Region

End Class 'MaterialsLibrary
