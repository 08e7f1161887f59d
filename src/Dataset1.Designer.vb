Option Strict Off
Option Explicit On

Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PrePregDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnSupplierDescription As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStockNumber As Global.System.Data.DataColumn
        
        Private columnBaseThickness As Global.System.Data.DataColumn
        
        Private columnFinishedThickness As Global.System.Data.DataColumn
        
        Private columnDielectricConstant As Global.System.Data.DataColumn
        
        Private columnResinContent As Global.System.Data.DataColumn
        
        Private columnTg As Global.System.Data.DataColumn
        
        Private columnTd As Global.System.Data.DataColumn
        
        Private columnCAFResistance As Global.System.Data.DataColumn
        
        Private columnZAxisExpansion As Global.System.Data.DataColumn
        
        Private columnExcessResin As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnTolerance As Global.System.Data.DataColumn
        
        Private columnLeadTime As Global.System.Data.DataColumn
        
        Private columnOuter As Global.System.Data.DataColumn
        
        Private columnUseInAutoStack As Global.System.Data.DataColumn
        
        Private columnNote1 As Global.System.Data.DataColumn
        
        Private columnNote2 As Global.System.Data.DataColumn
        
        Private columnNote3 As Global.System.Data.DataColumn
        
        Private columnNote4 As Global.System.Data.DataColumn
        
        Private columnNote5 As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private Sub InitClass()
            Me.columnSupplier = New Global.System.Data.DataColumn("Supplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier)
            Me.columnSupplierDescription = New Global.System.Data.DataColumn("SupplierDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierDescription)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnStockNumber = New Global.System.Data.DataColumn("StockNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNumber)
            Me.columnBaseThickness = New Global.System.Data.DataColumn("BaseThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseThickness)
            Me.columnFinishedThickness = New Global.System.Data.DataColumn("FinishedThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishedThickness)
            Me.columnDielectricConstant = New Global.System.Data.DataColumn("DielectricConstant", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDielectricConstant)
            Me.columnResinContent = New Global.System.Data.DataColumn("ResinContent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResinContent)
            Me.columnTg = New Global.System.Data.DataColumn("Tg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTg)
            Me.columnTd = New Global.System.Data.DataColumn("Td", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTd)
            Me.columnCAFResistance = New Global.System.Data.DataColumn("CAFResistance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAFResistance)
            Me.columnZAxisExpansion = New Global.System.Data.DataColumn("ZAxisExpansion", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZAxisExpansion)
            Me.columnExcessResin = New Global.System.Data.DataColumn("ExcessResin", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcessResin)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnTolerance = New Global.System.Data.DataColumn("Tolerance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTolerance)
            Me.columnLeadTime = New Global.System.Data.DataColumn("LeadTime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeadTime)
            Me.columnOuter = New Global.System.Data.DataColumn("Outer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOuter)
            Me.columnUseInAutoStack = New Global.System.Data.DataColumn("UseInAutoStack", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseInAutoStack)
            Me.columnNote1 = New Global.System.Data.DataColumn("Note1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote1)
            Me.columnNote2 = New Global.System.Data.DataColumn("Note2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote2)
            Me.columnNote3 = New Global.System.Data.DataColumn("Note3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote3)
            Me.columnNote4 = New Global.System.Data.DataColumn("Note4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote4)
            Me.columnNote5 = New Global.System.Data.DataColumn("Note5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote5)
            Me.columnSize = New Global.System.Data.DataColumn("Size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnBaseThickness.AllowDBNull = false
            Me.columnFinishedThickness.AllowDBNull = false
            Me.columnDielectricConstant.AllowDBNull = false
            Me.columnResinContent.AllowDBNull = false
            Me.columnTg.AllowDBNull = false
            Me.columnExcessResin.DefaultValue = CType(0,Double)
            Me.columnCost.DefaultValue = CType(0,Double)
            Me.columnTolerance.DefaultValue = CType(10,Double)
            Me.columnLeadTime.DefaultValue = CType(0,Double)
            Me.columnOuter.DefaultValue = true
            Me.columnUseInAutoStack.DefaultValue = false
            Me.columnNote1.DefaultValue = CType("",String)
            Me.columnNote2.DefaultValue = CType("",String)
            Me.columnNote3.DefaultValue = CType("",String)
            Me.columnNote4.DefaultValue = CType("",String)
            Me.columnNote5.DefaultValue = CType("",String)
            Me.columnSize.DefaultValue = CType("*",String)
            Me.columnID.AllowDBNull = false
        End Sub
        
        Public Function NewPrePregRow() As PrePregRow
            Return CType(Me.NewRow,PrePregRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PrePregRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PrePregRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PrePregRowChanged(Me, New PrePregRowChangeEvent(CType(e.Row,PrePregRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PrePregRowChanging(Me, New PrePregRowChangeEvent(CType(e.Row,PrePregRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PrePregRowDeleted(Me, New PrePregRowChangeEvent(CType(e.Row,PrePregRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PrePregRowDeleting(Me, New PrePregRowChangeEvent(CType(e.Row,PrePregRow), e.Action))
        End Sub
        
        Public Sub RemovePrePregRow(ByVal row As PrePregRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class PrePregRow
        Inherits Global.System.Data.DataRow
        
        Private tablePrePreg As PrePregDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePrePreg = CType(Me.Table,PrePregDataTable)
        End Sub
        
        Public Property Supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.SupplierColumn) = value
            End Set
        End Property
        
        Public Property SupplierDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.SupplierDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.SupplierDescriptionColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property StockNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.StockNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.StockNumberColumn) = value
            End Set
        End Property
        
        Public Property BaseThickness() As Double
            Get
                Return CType(Me(Me.tablePrePreg.BaseThicknessColumn),Double)
            End Get
            Set
                Me(Me.tablePrePreg.BaseThicknessColumn) = value
            End Set
        End Property
        
        Public Property FinishedThickness() As Double
            Get
                Return CType(Me(Me.tablePrePreg.FinishedThicknessColumn),Double)
            End Get
            Set
                Me(Me.tablePrePreg.FinishedThicknessColumn) = value
            End Set
        End Property
        
        Public Property DielectricConstant() As Double
            Get
                Return CType(Me(Me.tablePrePreg.DielectricConstantColumn),Double)
            End Get
            Set
                Me(Me.tablePrePreg.DielectricConstantColumn) = value
            End Set
        End Property
        
        Public Property ResinContent() As Double
            Get
                Return CType(Me(Me.tablePrePreg.ResinContentColumn),Double)
            End Get
            Set
                Me(Me.tablePrePreg.ResinContentColumn) = value
            End Set
        End Property
        
        Public Property Tg() As Double
            Get
                Return CType(Me(Me.tablePrePreg.TgColumn),Double)
            End Get
            Set
                Me(Me.tablePrePreg.TgColumn) = value
            End Set
        End Property
        
        Public Property Td() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.TdColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.TdColumn) = value
            End Set
        End Property
        
        Public Property CAFResistance() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.CAFResistanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.CAFResistanceColumn) = value
            End Set
        End Property
        
        Public Property ZAxisExpansion() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.ZAxisExpansionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.ZAxisExpansionColumn) = value
            End Set
        End Property
        
        Public Property ExcessResin() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.ExcessResinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.ExcessResinColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.TypeColumn) = value
            End Set
        End Property
        
        Public Property Cost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.CostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.CostColumn) = value
            End Set
        End Property
        
        Public Property Tolerance() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.ToleranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.ToleranceColumn) = value
            End Set
        End Property
        
        Public Property LeadTime() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.LeadTimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.LeadTimeColumn) = value
            End Set
        End Property
        
        Public Property Outer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.OuterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.OuterColumn) = value
            End Set
        End Property
        
        Public Property UseInAutoStack() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.UseInAutoStackColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.UseInAutoStackColumn) = value
            End Set
        End Property
        
        Public Property Note1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.Note1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.Note1Column) = value
            End Set
        End Property
        
        Public Property Note2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.Note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.Note2Column) = value
            End Set
        End Property
        
        Public Property Note3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.Note3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.Note3Column) = value
            End Set
        End Property
        
        Public Property Note4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.Note4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.Note4Column) = value
            End Set
        End Property
        
        Public Property Note5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.Note5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.Note5Column) = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePreg.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePreg.SizeColumn) = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return CType(Me(Me.tablePrePreg.IDColumn),String)
            End Get
            Set
                Me(Me.tablePrePreg.IDColumn) = value
            End Set
        End Property
        
        Public Function IsSupplierNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.SupplierColumn)
        End Function
        
        Public Sub SetSupplierNull()
            Me(Me.tablePrePreg.SupplierColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSupplierDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.SupplierDescriptionColumn)
        End Function
        
        Public Sub SetSupplierDescriptionNull()
            Me(Me.tablePrePreg.SupplierDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.DescriptionColumn)
        End Function
        
        Public Sub SetDescriptionNull()
            Me(Me.tablePrePreg.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStockNumberNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.StockNumberColumn)
        End Function
        
        Public Sub SetStockNumberNull()
            Me(Me.tablePrePreg.StockNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTdNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.TdColumn)
        End Function
        
        Public Sub SetTdNull()
            Me(Me.tablePrePreg.TdColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCAFResistanceNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.CAFResistanceColumn)
        End Function
        
        Public Sub SetCAFResistanceNull()
            Me(Me.tablePrePreg.CAFResistanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsZAxisExpansionNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.ZAxisExpansionColumn)
        End Function
        
        Public Sub SetZAxisExpansionNull()
            Me(Me.tablePrePreg.ZAxisExpansionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsExcessResinNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.ExcessResinColumn)
        End Function
        
        Public Sub SetExcessResinNull()
            Me(Me.tablePrePreg.ExcessResinColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.TypeColumn)
        End Function
        
        Public Sub SetTypeNull()
            Me(Me.tablePrePreg.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.CostColumn)
        End Function
        
        Public Sub SetCostNull()
            Me(Me.tablePrePreg.CostColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.ToleranceColumn)
        End Function
        
        Public Sub SetToleranceNull()
            Me(Me.tablePrePreg.ToleranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.LeadTimeColumn)
        End Function
        
        Public Sub SetLeadTimeNull()
            Me(Me.tablePrePreg.LeadTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOuterNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.OuterColumn)
        End Function
        
        Public Sub SetOuterNull()
            Me(Me.tablePrePreg.OuterColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUseInAutoStackNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.UseInAutoStackColumn)
        End Function
        
        Public Sub SetUseInAutoStackNull()
            Me(Me.tablePrePreg.UseInAutoStackColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNote1Null() As Boolean
            Return Me.IsNull(Me.tablePrePreg.Note1Column)
        End Function
        
        Public Sub SetNote1Null()
            Me(Me.tablePrePreg.Note1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNote2Null() As Boolean
            Return Me.IsNull(Me.tablePrePreg.Note2Column)
        End Function
        
        Public Sub SetNote2Null()
            Me(Me.tablePrePreg.Note2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNote3Null() As Boolean
            Return Me.IsNull(Me.tablePrePreg.Note3Column)
        End Function
        
        Public Sub SetNote3Null()
            Me(Me.tablePrePreg.Note3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNote4Null() As Boolean
            Return Me.IsNull(Me.tablePrePreg.Note4Column)
        End Function
        
        Public Sub SetNote4Null()
            Me(Me.tablePrePreg.Note4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNote5Null() As Boolean
            Return Me.IsNull(Me.tablePrePreg.Note5Column)
        End Function
        
        Public Sub SetNote5Null()
            Me(Me.tablePrePreg.Note5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tablePrePreg.SizeColumn)
        End Function
        
        Public Sub SetSizeNull()
            Me(Me.tablePrePreg.SizeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class PrePregRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PrePregRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PrePregRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PrePregRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class CoresDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event CoresRowDeleting As CoresRowChangeEventHandler
        
        Public Event CoresRowDeleted As CoresRowChangeEventHandler
        
        Public Event CoresRowChanging As CoresRowChangeEventHandler
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnSupplierDescription As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStockNumber As Global.System.Data.DataColumn
        
        Private columnBaseThickness As Global.System.Data.DataColumn
        
        Private columnFinishedThickness As Global.System.Data.DataColumn
        
        Private columnDielectricConstant As Global.System.Data.DataColumn
        
        Private columnUpperCuThickness As Global.System.Data.DataColumn
        
        Private columnLowerCuThickness As Global.System.Data.DataColumn
        
        Private columnResinContent As Global.System.Data.DataColumn
        
        Private columnTg As Global.System.Data.DataColumn
        
        Private columnTd As Global.System.Data.DataColumn
        
        Private columnCAFResistance As Global.System.Data.DataColumn
        
        Private columnZAxisExpansion As Global.System.Data.DataColumn
        
        Private columnExcessResin As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnTolerance As Global.System.Data.DataColumn
        
        Private columnLeadTime As Global.System.Data.DataColumn
        
        Private columnUseInAutoStack As Global.System.Data.DataColumn
        
        Private columnNote1 As Global.System.Data.DataColumn
        
        Private columnNote2 As Global.System.Data.DataColumn
        
        Private columnNote3 As Global.System.Data.DataColumn
        
        Private columnNote4 As Global.System.Data.DataColumn
        
        Private columnNote5 As Global.System.Data.DataColumn
        
        Private columnPlanesBothSides As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
    End Class
    
End Class
