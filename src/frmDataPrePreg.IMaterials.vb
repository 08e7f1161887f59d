Partial Public Class frmDataPrePreg
    Inherits System.Windows.Forms.Form
    Implements IMaterials

End Class
