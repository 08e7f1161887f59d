' Stand-in for the maker's PolarFormControl library, which can't be had: picks items from a list
' and orders them. The left list holds the items of OriginalArrayList that are not chosen, the
' right list the chosen items in their order. Accept writes the chosen order into NewArrayList.
Namespace PolarFormControl

    Public Class ObjectSelector
        Inherits UserControl

        Private mNewArrayList As ArrayList
        Private mOriginalArrayList As ArrayList
        Private WithEvents lstAvailable As New ListBox
        Private WithEvents lstChosen As New ListBox
        Private WithEvents btnAdd As New Button
        Private WithEvents btnRemove As New Button
        Private WithEvents btnUp As New Button
        Private WithEvents btnDown As New Button

        Public Sub New()
            Dim buttons As New FlowLayoutPanel
            buttons.Dock = DockStyle.Fill
            buttons.FlowDirection = FlowDirection.TopDown
            btnAdd.Text = ">"
            btnRemove.Text = "<"
            btnUp.Text = "Up"
            btnDown.Text = "Down"
            buttons.Controls.AddRange(New Control() {btnAdd, btnRemove, btnUp, btnDown})
            lstAvailable.Dock = DockStyle.Fill
            lstChosen.Dock = DockStyle.Fill
            Dim layout As New TableLayoutPanel
            layout.Dock = DockStyle.Fill
            layout.ColumnCount = 3
            layout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            layout.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 90))
            layout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            layout.Controls.Add(lstAvailable, 0, 0)
            layout.Controls.Add(buttons, 1, 0)
            layout.Controls.Add(lstChosen, 2, 0)
            Controls.Add(layout)
        End Sub

        Public WriteOnly Property SelectionMode() As SelectionMode
            Set(ByVal Value As SelectionMode)
                lstAvailable.SelectionMode = Value
                lstChosen.SelectionMode = Value
            End Set
        End Property

        ''' <summary>
        ''' The chosen items, in order. Accept writes into this same list.
        ''' </summary>
        Public WriteOnly Property NewArrayList() As ArrayList
            Set(ByVal Value As ArrayList)
                mNewArrayList = Value
                FillLists()
            End Set
        End Property

        ''' <summary>
        ''' Every item that can be chosen.
        ''' </summary>
        Public WriteOnly Property OriginalArrayList() As ArrayList
            Set(ByVal Value As ArrayList)
                mOriginalArrayList = Value
                FillLists()
            End Set
        End Property

        Public Sub Accept()
            If mNewArrayList Is Nothing Then Return
            mNewArrayList.Clear()
            For Each item As Object In lstChosen.Items
                mNewArrayList.Add(item)
            Next
        End Sub

        Private Sub FillLists()
            lstChosen.Items.Clear()
            lstAvailable.Items.Clear()
            If mNewArrayList IsNot Nothing Then
                For Each item As Object In mNewArrayList
                    lstChosen.Items.Add(item)
                Next
            End If
            If mOriginalArrayList IsNot Nothing Then
                For Each item As Object In mOriginalArrayList
                    If Not lstChosen.Items.Contains(item) Then lstAvailable.Items.Add(item)
                Next
            End If
        End Sub

        Private Shared Sub MoveItems(ByVal Source As ListBox, ByVal Target As ListBox)
            Dim items As New ArrayList(Source.SelectedItems)
            For Each item As Object In items
                Source.Items.Remove(item)
                Target.Items.Add(item)
            Next
        End Sub

        Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
            MoveItems(lstAvailable, lstChosen)
        End Sub

        Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
            MoveItems(lstChosen, lstAvailable)
        End Sub

        Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp.Click, btnDown.Click
            Dim intStep As Integer = CInt(IIf(sender Is btnUp, -1, 1))
            Dim intIndex As Integer = lstChosen.SelectedIndex
            If intIndex < 0 OrElse intIndex + intStep < 0 OrElse intIndex + intStep >= lstChosen.Items.Count Then Return
            Dim item As Object = lstChosen.Items(intIndex)
            lstChosen.Items.RemoveAt(intIndex)
            lstChosen.Items.Insert(intIndex + intStep, item)
            lstChosen.ClearSelected()
            lstChosen.SelectedIndex = intIndex + intStep
        End Sub

    End Class

End Namespace
