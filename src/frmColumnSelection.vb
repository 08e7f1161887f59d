' Hosts the osSelection control, switched to multi-simple selection, so that several entries can
' be picked at once. The caller passes the original and new lists through two write-only
' properties, which cast them to ArrayList and hand them to the control. Any other type throws
' InvalidCastException. OK defers to osSelection.Accept, and Cancel just closes the form.
Partial Public Class frmColumnSelection

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        Me.osSelection.SelectionMode = SelectionMode.MultiSimple

    End Sub

#Region "Class Property Procedures"
    Public WriteOnly Property NewArrayList() As Object
        Set(ByVal Value As Object)
            Me.osSelection.NewArrayList = CType(Value, ArrayList)
        End Set
    End Property
    Public WriteOnly Property OriginalArrayList() As Object
        Set(ByVal Value As Object)
            Me.osSelection.OriginalArrayList = CType(Value, ArrayList)
        End Set
    End Property
#End Region


#Region "Misc Methods"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.osSelection.Accept()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region


End Class
