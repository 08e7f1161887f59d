' Stand-in for the maker's PolarFormControl library, which can't be had: a text box that holds a
' number. With units enabled it shows Number divided by the unit divider, formatted with the
' mask, and reads typed text back multiplied by the divider, so Number keeps the stored value.
Imports Miscellaneous

Namespace PolarFormControl

    Public Class ctlNumericTextBox
        Inherits TextBox

        Private Shared sGlobalUnits As Units.eUnits
        Private mdblNumber As Double
        Private mstrMask As String = ""
        Private mblnUnits As Boolean
        Private mdblDivider As Double = 1
        Private mblnShowing As Boolean

        ''' <summary>
        ''' Raised when Number changes, so a binding on Number writes the value back.
        ''' </summary>
        Public Event NumberChanged As EventHandler

        Public Shared Property GlobalUnits() As Units.eUnits
            Get
                Return sGlobalUnits
            End Get
            Set(ByVal Value As Units.eUnits)
                sGlobalUnits = Value
            End Set
        End Property

        Public WriteOnly Property Mask() As String
            Set(ByVal Value As String)
                mstrMask = Value
                ShowNumber()
            End Set
        End Property

        Public Property Number() As Double
            Get
                Return mdblNumber
            End Get
            Set(ByVal Value As Double)
                mdblNumber = Value
                ShowNumber()
                RaiseEvent NumberChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub EnableUnits()
            mblnUnits = True
            ShowNumber()
        End Sub

        Public Sub SetLocalUnits(ByVal LocalUnits As Units.eUnits, ByVal Divider As Double, ByVal Mask As String)
            mdblDivider = Divider
            mstrMask = Mask
            ShowNumber()
        End Sub

        Private ReadOnly Property Divider() As Double
            Get
                If mblnUnits Then Return mdblDivider
                Return 1
            End Get
        End Property

        Private Sub ShowNumber()
            mblnShowing = True
            Text = Format(mdblNumber / Divider, mstrMask)
            mblnShowing = False
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not mblnShowing AndAlso IsNumeric(Text) Then
                mdblNumber = CDbl(Text) * Divider
                RaiseEvent NumberChanged(Me, EventArgs.Empty)
            End If
        End Sub

    End Class

End Namespace
