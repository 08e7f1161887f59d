' Offers the user two copper values and reports which was picked. The caller sets UpperCopper and
' LowerCopper before the form loads, Load lists them, and each selection change updates SetUpper.
Partial Public Class frmChooseCopper

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private dblUpperCopper As Double
    Private dblLowerCopper As Double
    Private blnSetUpper As Boolean

    Public WriteOnly Property UpperCopper() As Double
        Set(ByVal Value As Double)
            dblUpperCopper = Value
        End Set
    End Property

    Public WriteOnly Property LowerCopper() As Double
        Set(ByVal Value As Double)
            dblLowerCopper = Value
        End Set
    End Property

    Public ReadOnly Property SetUpper() As Boolean
        Get
            SetUpper = blnSetUpper
        End Get
    End Property

    Private Sub lstCopper_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCopper.SelectedIndexChanged
        ' Index 0 is the upper value. Cleared selection (-1) also yields False, the same as
        ' choosing lower.
        blnSetUpper = (lstCopper.SelectedIndex = 0)
    End Sub

    Private Sub frmChooseCopper_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Upper must be added first so it sits at index 0, which the selection handler relies on.
        lstCopper.Items.Add(dblUpperCopper)
        lstCopper.Items.Add(dblLowerCopper)
    End Sub
End Class
