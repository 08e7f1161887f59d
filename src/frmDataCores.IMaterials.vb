Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class frmDataCores
	Inherits System.Windows.Forms.Form
	Implements IMaterials
	
End Class
