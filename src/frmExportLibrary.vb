' Dialog for choosing the units and the field delimiter for a library export. The constructor
' pushes the caller's units through LibraryUnits, which checks the matching unit radio button.
' Clicking OK reads the checked unit button back into mUnits. The delimiter radio buttons and the
' text box update mDelimiter as the user changes them, so the caller reads Delimiter and
' LibraryUnits after the dialog closes.
Imports Miscellaneous

Public Class frmExportLibrary

    Private mUnits As Units.eUnits
    ''' <summary>
    ''' Stays Nothing until a delimiter button or the text box raises its change event.
    ''' </summary>
    Private mDelimiter As String

    Public Sub New(ByVal LibraryUnits As Units.eUnits)
        MyBase.New()

        Me.InitializeComponent()
        ' Assigned through the property rather than the field so the matching radio button gets
        ' checked; this must follow InitializeComponent because the setter touches the controls.
        Me.LibraryUnits = LibraryUnits
    End Sub

    Public ReadOnly Property Delimiter() As String
        Get
            Return mDelimiter
        End Get
    End Property

    Public Property LibraryUnits() As Units.eUnits
        Get
            Return mUnits
        End Get
        Set(ByVal Value As Units.eUnits)
            mUnits = Value

            ' A value outside these five cases stores the units but checks no button.
            Select Case Value
                Case Units.eUnits.Inch
                    Me.rbInches.Checked = True

                Case Units.eUnits.Metre
                    Me.rbMetres.Checked = True

                Case Units.eUnits.Micron
                    Me.rbMicrons.Checked = True

                Case Units.eUnits.Millimetre
                    Me.rbMillimetres.Checked = True

                Case Units.eUnits.Mil
                    Me.rbMils.Checked = True

            End Select
        End Set
    End Property

    '==========================================================================================
    '
    '
    '
    ' Event Handlers.
    '
    '
    '
    '==========================================================================================

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' If no unit button is checked, mUnits keeps the value it had from LibraryUnits.
        If (Me.rbInches.Checked) Then
            mUnits = Units.eUnits.Inch
        ElseIf (Me.rbMetres.Checked) Then
            mUnits = Units.eUnits.Metre
        ElseIf (Me.rbMicrons.Checked) Then
            mUnits = Units.eUnits.Micron
        ElseIf (Me.rbMillimetres.Checked) Then
            mUnits = Units.eUnits.Millimetre
        ElseIf (Me.rbMils.Checked) Then
            mUnits = Units.eUnits.Mil
        End If
    End Sub

    Private Sub Buttons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMetres.CheckedChanged, rbMillimetres.CheckedChanged, rbMicrons.CheckedChanged, rbMils.CheckedChanged, rbInches.CheckedChanged
        ' Any unit button changing state enables OK.
        Me.btnOK.Enabled = True
    End Sub

    Private Sub DelimiterButtons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbComma.CheckedChanged, rbSpace.CheckedChanged, rbTab.CheckedChanged
        If (Me.rbSpace.Checked) Then
            mDelimiter = " "
            Me.txtOther.Visible = False
        ElseIf (Me.rbTab.Checked) Then
            mDelimiter = vbTab
            Me.txtOther.Visible = False
        ElseIf (Me.rbComma.Checked) Then
            mDelimiter = ","
            Me.txtOther.Visible = False
        ElseIf (Me.rbOther.Checked) Then
            ' Only leading spaces are stripped, so "  ; " becomes "; " and its trailing space is
            ' kept.
            mDelimiter = Me.txtOther.Text.TrimStart(New [Char]() {" "c})
            Me.txtOther.Visible = True
        End If
    End Sub

    Private Sub txtOther_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOther.TextChanged
        Dim strPartial As String

        ' Uses the same trimming as the delimiter handler so typed text updates the delimiter
        ' immediately.
        strPartial = Me.txtOther.Text.TrimStart(New [Char]() {" "c})
        mDelimiter = strPartial
    End Sub

End Class
