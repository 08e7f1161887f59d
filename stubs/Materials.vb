' Stand-in for the maker's PolarDerivedMaterials library and the stack-up model of the stack-up
' editor that hosts the materials library; neither can be had. Each material class keeps the
' default column order of its library table; the model holds only what the add/swap/browse dialog
' and the example host use.
Namespace PolarDerivedMaterials

    Public Class CST_ClassConstants
        Public Enum LAYERTYPE
            LT_SIGNAL
            LT_PLANE
            LT_POST_IN
        End Enum
    End Class

    Public Class CSTCopper
        Public Enum CopperLayers
            Upper
            Lower
            Core
        End Enum

        Public LayerType As CST_ClassConstants.LAYERTYPE = CST_ClassConstants.LAYERTYPE.LT_PLANE
        Public BaseThickness As Double
        Public CopperCoverage As Double
        Public DataFileNames As String
        Public TrackMirrored As Boolean

        Public Sub New(ByVal Thickness As Double)
            BaseThickness = Thickness
        End Sub
    End Class

    Public Class CSTDielectric
        Public Sub ResetIsolationDepth()
        End Sub
    End Class

    ''' <summary>
    ''' A layer of the stack-up, built from a row of the materials library.
    ''' </summary>
    Public MustInherit Class CSTMaterial
        Public Enum CopperLayers
            UpperCopper = 0
            LowerCopper = 1
        End Enum

        Public Description As String = ""
        Protected mCoppers() As CSTCopper = New CSTCopper() {}
        Protected mDielectrics() As CSTDielectric = New CSTDielectric() {}

        Public Overridable ReadOnly Property ClassName() As String
            Get
                Return Me.GetType.Name
            End Get
        End Property

        Public ReadOnly Property NumberOfCoppers() As Integer
            Get
                Return mCoppers.Length
            End Get
        End Property

        Public ReadOnly Property NumberOfDielectrics() As Integer
            Get
                Return mDielectrics.Length
            End Get
        End Property

        ''' <summary>
        ''' Nothing where the material has no copper in that place.
        ''' </summary>
        Public ReadOnly Property Copper(ByVal Layer As CopperLayers) As CSTCopper
            Get
                If Layer >= mCoppers.Length Then Return Nothing
                Return mCoppers(Layer)
            End Get
        End Property

        Public ReadOnly Property Dielectric(ByVal Index As Integer) As CSTDielectric
            Get
                Return mDielectrics(Index)
            End Get
        End Property

        Public Overridable Sub RowToObject(ByVal Row As DataRow)
            Description = Row("Description").ToString
        End Sub

        Protected Shared Function CopperFrom(ByVal Row As DataRow, ByVal Column As String) As CSTCopper
            If IsDBNull(Row(Column)) OrElse CDbl(Row(Column)) <= 0 Then Return Nothing
            Return New CSTCopper(CDbl(Row(Column)))
        End Function

        Public Function Copy() As CSTMaterial
            Dim material As CSTMaterial = CType(MemberwiseClone(), CSTMaterial)
            material.mCoppers = CType(mCoppers.Clone, CSTCopper())
            For i As Integer = 0 To material.mCoppers.Length - 1
                If mCoppers(i) IsNot Nothing Then
                    material.mCoppers(i) = New CSTCopper(mCoppers(i).BaseThickness)
                    material.mCoppers(i).LayerType = mCoppers(i).LayerType
                End If
            Next
            Return material
        End Function

        Public Overrides Function ToString() As String
            Dim text As String = ClassName & " " & Description
            For i As Integer = 0 To NumberOfCoppers - 1
                If mCoppers(i) Is Nothing Then
                    text &= " [no copper]"
                Else
                    text &= " [copper " & mCoppers(i).BaseThickness & " " & mCoppers(i).LayerType.ToString & "]"
                End If
            Next
            Return text
        End Function
    End Class

    Public Class CSTFoil
        Inherits CSTMaterial
        Public Shared sColumnOrderArray As New ArrayList(New String() {"Type", "Supplier", "SupplierDescription", "Description", "StockNumber", _
            "CuThickness", "Tolerance", "Cost", "LeadTime", "UseInAutoStack", "Note1", "Note2", "Note3", "Note4", "Note5", "Size"})

        Public Overrides Sub RowToObject(ByVal Row As DataRow)
            MyBase.RowToObject(Row)
            mCoppers = New CSTCopper() {CopperFrom(Row, "CuThickness")}
        End Sub
    End Class

    Public Class CSTRCC
        Inherits CSTMaterial
        Public Shared sColumnOrderArray As New ArrayList(New String() {"Type", "Supplier", "SupplierDescription", "Description", "StockNumber", _
            "CuThickness", "BaseThickness", "FinishedThickness", "DielectricConstant", "ResinContent", "Tg", "Td", "CAFResistance", _
            "ZAxisExpansion", "ExcessResin", "Tolerance", "Cost", "LeadTime", "Note1", "Note2", "Note3", "Note4", "Note5", "Size"})

        Public Overrides Sub RowToObject(ByVal Row As DataRow)
            MyBase.RowToObject(Row)
            mCoppers = New CSTCopper() {CopperFrom(Row, "CuThickness")}
            mDielectrics = New CSTDielectric() {New CSTDielectric}
        End Sub
    End Class

    Public Class CSTPrepreg
        Inherits CSTMaterial
        Public Shared sColumnOrderArray As New ArrayList(New String() {"Type", "Supplier", "SupplierDescription", "Description", "StockNumber", _
            "BaseThickness", "FinishedThickness", "DielectricConstant", "ResinContent", "Tg", "Td", "CAFResistance", "ZAxisExpansion", _
            "ExcessResin", "Outer", "Tolerance", "Cost", "LeadTime", "UseInAutoStack", "Note1", "Note2", "Note3", "Note4", "Note5", "Size"})

        Public Overrides ReadOnly Property ClassName() As String
            Get
                Return "CSTPrePreg"
            End Get
        End Property

        Public Overrides Sub RowToObject(ByVal Row As DataRow)
            MyBase.RowToObject(Row)
            mDielectrics = New CSTDielectric() {New CSTDielectric}
        End Sub
    End Class

    Public Class CSTCore
        Inherits CSTMaterial
        Public Shared sColumnOrderArray As New ArrayList(New String() {"Type", "Supplier", "SupplierDescription", "Description", "StockNumber", _
            "UpperCuThickness", "LowerCuThickness", "BaseThickness", "FinishedThickness", "DielectricConstant", "ResinContent", "Tg", "Td", _
            "CAFResistance", "ZAxisExpansion", "ExcessResin", "PlanesBothSides", "Tolerance", "Cost", "LeadTime", "UseInAutoStack", _
            "Note1", "Note2", "Note3", "Note4", "Note5", "Size"})

        Public Overrides Sub RowToObject(ByVal Row As DataRow)
            MyBase.RowToObject(Row)
            mCoppers = New CSTCopper() {CopperFrom(Row, "UpperCuThickness"), CopperFrom(Row, "LowerCuThickness")}
            mDielectrics = New CSTDielectric() {New CSTDielectric}
        End Sub

        Public ReadOnly Property NoCopper() As Boolean
            Get
                Return mCoppers(0) Is Nothing AndAlso mCoppers(1) Is Nothing
            End Get
        End Property

        Public Sub RemoveAllCopper()
            mCoppers = New CSTCopper(1) {}
        End Sub

        Public Sub ExchangeCopperParameters()
            mCoppers = New CSTCopper() {mCoppers(1), mCoppers(0)}
        End Sub
    End Class

    Public Class CSTSolderMask
        Inherits CSTMaterial
        Public Shared sColumnOrderArray As New ArrayList(New String() {"Type", "Supplier", "SupplierDescription", "Description", "StockNumber", _
            "MaskThickness", "DielectricConstant", "Colour", "Tolerance", "Cost", "LeadTime", "Note1", "Note2", "Note3", "Note4", "Note5", "Size"})

        Public Overrides Sub RowToObject(ByVal Row As DataRow)
            MyBase.RowToObject(Row)
            mDielectrics = New CSTDielectric() {New CSTDielectric}
        End Sub
    End Class

    Public Class CSTIdent
        Inherits CSTMaterial
        Public Shared sColumnOrderArray As New ArrayList(New String() {"Type", "Supplier", "SupplierDescription", "Description", "StockNumber", _
            "InkThickness", "Colour", "Tolerance", "Cost", "LeadTime", "Note1", "Note2", "Note3", "Note4", "Note5", "Size"})
    End Class

    Public Class CSTPeelable
        Inherits CSTMaterial
        Public Shared sColumnOrderArray As New ArrayList(New String() {"Type", "Supplier", "SupplierDescription", "Description", "StockNumber", _
            "InkThickness", "Colour", "Tolerance", "Cost", "LeadTime", "Note1", "Note2", "Note3", "Note4", "Note5", "Size"})
    End Class

    Public Class CSTCoverlay
        Inherits CSTMaterial
        Public Shared sColumnOrderArray As New ArrayList(New String() {"Type", "Supplier", "SupplierDescription", "Description", "StockNumber", _
            "BaseThickness", "FinishedThickness", "DielectricConstant", "Tolerance", "Cost", "LeadTime", "Note1", "Note2", "Note3", "Note4", "Note5", "Size"})

        Public Overrides Sub RowToObject(ByVal Row As DataRow)
            MyBase.RowToObject(Row)
            mDielectrics = New CSTDielectric() {New CSTDielectric}
        End Sub
    End Class

    ''' <summary>
    ''' The layers of a stack-up, top first, with one selected layer.
    ''' </summary>
    Public Class CSTStackUp
        Public Enum ADDPOSITION
            Above
            Below
        End Enum

        Private mLayers As New ArrayList
        Public SelectedMaterialIndex As Integer

        Public Property StackUpCollection(ByVal Index As Integer) As CSTMaterial
            Get
                Return CType(mLayers(Index), CSTMaterial)
            End Get
            Set(ByVal Value As CSTMaterial)
                mLayers(Index) = Value
            End Set
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return mLayers.Count
            End Get
        End Property

        ''' <summary>
        ''' Inserts the material above or below the selected layer and, when Symmetrical, a copy on
        ''' the other side of the mirrored layer. Returns False when there is no selected layer.
        ''' </summary>
        Public Function AddMaterial(ByVal Material As CSTMaterial, ByVal Position As ADDPOSITION, ByVal Symmetrical As Boolean) As Boolean
            If mLayers.Count = 0 Then
                mLayers.Add(Material)
                Return True
            End If
            If SelectedMaterialIndex < 0 OrElse SelectedMaterialIndex >= mLayers.Count Then Return False
            Dim intAt As Integer = SelectedMaterialIndex + CInt(IIf(Position = ADDPOSITION.Above, 0, 1))
            If Symmetrical Then
                Dim intMirrorAt As Integer = MirrorIndex() + CInt(IIf(Position = ADDPOSITION.Above, 1, 0))
                If intMirrorAt >= intAt Then
                    mLayers.Insert(intMirrorAt, Material.Copy)
                    mLayers.Insert(intAt, Material)
                Else
                    mLayers.Insert(intAt, Material)
                    mLayers.Insert(intMirrorAt, Material.Copy)
                End If
            Else
                mLayers.Insert(intAt, Material)
            End If
            Return True
        End Function

        ''' <summary>
        ''' Puts a copy of the material in the place that mirrors the selected layer.
        ''' </summary>
        Public Sub SwapMirrorMaterial(ByVal Material As CSTMaterial)
            If MirrorIndex() <> SelectedMaterialIndex Then mLayers(MirrorIndex()) = Material.Copy
        End Sub

        Private Function MirrorIndex() As Integer
            Return mLayers.Count - 1 - SelectedMaterialIndex
        End Function
    End Class

End Namespace
