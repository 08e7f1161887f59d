''' <summary>
''' The detail dialogs that frmMaterialsLibrary opens on a record of one material table.
''' </summary>
Public Interface IMaterials

    WriteOnly Property CurrentRecord() As Integer
    Property DataSet() As DataSet
    ReadOnly Property DataBaseChanged() As Boolean

End Interface
