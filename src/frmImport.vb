' Imports a delimited text file into a materials library and then saves that library. Apply turns
' the chosen units into a divider, checks the delimiter and calls ImportLibraryFile.
' ImportLibraryFile attaches a new CLibImport to the shared MaterialsLibrary and opens a file
' through a dialog. After Apply runs, Done saves the library through a dialog. SetResourceManagers
' must run before any failed import, or the failure message reads from a Nothing resource manager.
Imports Miscellaneous
Imports PolarFormControl
Imports System.Reflection
Imports System.Resources

Partial Public Class frmImport

  Private mvarstrDelimiter As String
  Private mvarblnReady As Boolean
  Private mvarcmlFileType As Constants.Files
  Private mvarblnAppend As Boolean
  ''' <summary>
  ''' Replaced by a new instance on every import, so it holds only the most recent file's settings
  ''' and name.
  ''' </summary>
  Private mvarCImportObj As New CLibImport
  Private mvarblnOpenNewLibrary As Boolean
  Private mvarstrLibraryFileName As String
  ''' <summary>
  ''' The library that each import writes into. It is replaced when the caller sets
  ''' MaterialsLibrary; otherwise a new empty one is used.
  ''' </summary>
  Private mvarCMaterialsLib As New MaterialsLibrary
  Private mUnits As Units.eUnits
  ''' <summary>
  ''' Passed to the import so that file values are scaled by the selected unit.
  ''' </summary>
  Private mdblUnitsDivider As Double
  'Declare the resource assembly and resource manager
  Shared myMessageResources As System.Reflection.Assembly
  Shared rmMessageBoxText As ResourceManager

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call
    cbxComma.Checked = True
    cbxTab.Checked = False
    cbxOther.Checked = False
    txtOther.Visible = False
  End Sub

  ''' <summary>
  ''' The setter only syncs the radio buttons. Apply reads the buttons back, so they decide the
  ''' units that are actually used. A value outside the five cases leaves the buttons unchanged.
  ''' </summary>
  Property LibraryUnits() As Units.eUnits
    Get
      Return mUnits
    End Get
    Set(ByVal Value As Units.eUnits)
      mUnits = Value
      Select Case Value
        Case Units.eUnits.Inch
          rbInches.Checked = True
        Case Units.eUnits.Metre
          rbMetres.Checked = True
        Case Units.eUnits.Micron
          rbMicrons.Checked = True
        Case Units.eUnits.Millimetre
          rbMillimetres.Checked = True
        Case Units.eUnits.Mil
          rbMils.Checked = True
      End Select
    End Set
  End Property

  WriteOnly Property MaterialsLibrary() As MaterialsLibrary
    Set(ByVal Value As MaterialsLibrary)
      mvarCMaterialsLib = Value
    End Set
  End Property

  ReadOnly Property LibraryFileName() As String
    Get
      Return mvarstrLibraryFileName
    End Get
  End Property

  ''' <summary>
  ''' Checking Tab or Comma clears the other two boxes. Checking Other clears neither, so Comma can
  ''' stay checked beside it.
  ''' </summary>
  Private Sub cbxTab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTab.CheckedChanged
    If cbxTab.Checked Then
      cbxComma.Checked = False
      cbxOther.Checked = False
      txtOther.Visible = False
    End If
  End Sub

  Private Sub cbxComma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxComma.CheckedChanged
    If cbxComma.Checked Then
      cbxTab.Checked = False
      cbxOther.Checked = False
      txtOther.Visible = False
    End If
  End Sub

  Private Sub cbxOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxOther.CheckedChanged
    If cbxOther.Checked Then
      txtOther.Visible = True
    Else
      txtOther.Visible = False
    End If
  End Sub

  Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
    'Set the base Units
    If rbInches.Checked Then
      mUnits = Units.eUnits.Inch
    ElseIf rbMetres.Checked Then
      mUnits = Units.eUnits.Metre
    ElseIf rbMicrons.Checked Then
      mUnits = Units.eUnits.Micron
    ElseIf rbMillimetres.Checked Then
      mUnits = Units.eUnits.Millimetre
    ElseIf rbMils.Checked Then
      mUnits = Units.eUnits.Mil
    End If
    mdblUnitsDivider = Units.UnitDivider(mUnits)

    mvarblnReady = False

    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    mvarblnAppend = cbxAppend.Checked
    ' Append keeps the existing entries; otherwise the library is cleared before this import.
    If mvarblnAppend Then
      mvarblnOpenNewLibrary = False
    Else
      mvarblnOpenNewLibrary = True
    End If
    ' Tab is checked first, then Comma, then Other, so Other only applies when both others are
    ' unchecked.
    If cbxTab.Checked Then
      mvarstrDelimiter = vbTab
      mvarblnReady = True
    ElseIf cbxComma.Checked Then
      mvarstrDelimiter = ","
      mvarblnReady = True
    ElseIf cbxOther.Checked _
    AndAlso txtOther.Text.Length = 1 Then
      mvarstrDelimiter = txtOther.Text
      mvarblnReady = True
    End If
    If Not mvarblnReady Then
      System.Windows.Forms.Cursor.Current = Cursors.Default
      Exit Sub
    End If

    If Not ImportLibraryFile(mdblUnitsDivider) Then
      MsgBox(rmMessageBoxText.GetString("ImportFailed"))
      System.Windows.Forms.Cursor.Current = Cursors.Default
      Me.Close()
      System.Windows.Forms.Application.DoEvents()
    End If

    'Now allow for appending more items
    cbxAppend.Checked = True
    cbxNewLibrary.Visible = False
    btnDone.Enabled = True
    btnApply.Enabled = False
    System.Windows.Forms.Cursor.Current = Cursors.Default
  End Sub

  Private Sub lstFileType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFileType.SelectedIndexChanged
    ' The list position is cast straight to Constants.Files, so the list items must stay in the
    ' enum's order.
    mvarcmlFileType = CType(lstFileType.SelectedIndex, Constants.Files)
    btnApply.Enabled = True
  End Sub

  Private Function ImportLibraryFile(ByVal Divider As Double) As Boolean

    mvarCImportObj = New CLibImport

    If mvarblnOpenNewLibrary Then
      ' The flag is reset after clearing, so one Apply clears the library at most once.
      mvarCMaterialsLib.ClearMaterialsLibrary(True)
      mvarblnOpenNewLibrary = False
    End If

    'Connect the Materials Library to the Import Class
    mvarCImportObj.Library = mvarCMaterialsLib

    'Set the import class properties
    mvarCImportObj.FileType = mvarcmlFileType
    mvarCImportObj.Delimiter = mvarstrDelimiter

    ' The Boolean from the dialog-driven open becomes this function's result. FileName is copied
    ' whether the open succeeded or not.
    ImportLibraryFile = mvarCImportObj.OpenCSVFile_WithDialog(Divider)
    mvarstrLibraryFileName = mvarCImportObj.FileName

  End Function

  Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
    Try
      System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
      ' Library here is the materials library attached in ImportLibraryFile. Done is enabled only
      ' after Apply, so an import has already run.
      mvarCImportObj.Library.SaveLibrary_WithDialog()
    Catch exc As Exception
      MsgBox(exc.Message)
    Finally
      System.Windows.Forms.Cursor.Current = Cursors.Default
      ' The form closes whether the save succeeds or throws.
      Me.Close()
    End Try
    btnDone.Enabled = False
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.Close()
    System.Windows.Forms.Application.DoEvents()
  End Sub

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

  End Sub

  Public Shared Sub SetResourceManagers()
    'Load ResourceMessageBoxEntries
    myMessageResources = System.Reflection.Assembly.Load("ResourceFiles")
    rmMessageBoxText = New ResourceManager("ResourceFiles.MessageBoxEntries", myMessageResources)
  End Sub

End Class
