Imports PolarFormControl

Public Class frmGetDefaultTolerance

    Public Sub New(ByVal Material As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.lblMaterial.Text = Material
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Zero or negative keeps the dialog open; the box starts at 0, so input is required.
        If Me.nbxTolerance.Number > 0 Then
            Me.Close()
        End If
    End Sub
End Class
