Option Strict Off
Option Explicit On

<Global.System.Serializable()>  _
Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    
    Private tableFoils As FoilsDataTable
    
    Private tableRCC As RCCDataTable
    
    Private tablePrePreg As PrePregDataTable
    
    Private tableCores As CoresDataTable
    
    Private tableSolderMasks As SolderMasksDataTable
    
    Private tableIdents As IdentsDataTable
    
    Private tablePeelables As PeelablesDataTable
    
    Private tableCoverlays As CoverlaysDataTable
    
    Private tableFile As FileDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        Me.InitClass
        Me.GetSerializationData(info, context)
    End Sub
    
    Public ReadOnly Property Foils() As FoilsDataTable
        Get
            Return Me.tableFoils
        End Get
    End Property
    
    Public ReadOnly Property RCC() As RCCDataTable
        Get
            Return Me.tableRCC
        End Get
    End Property
    
    Public ReadOnly Property PrePreg() As PrePregDataTable
        Get
            Return Me.tablePrePreg
        End Get
    End Property
    
    Public ReadOnly Property Cores() As CoresDataTable
        Get
            Return Me.tableCores
        End Get
    End Property
    
    Public ReadOnly Property SolderMasks() As SolderMasksDataTable
        Get
            Return Me.tableSolderMasks
        End Get
    End Property
    
    Public ReadOnly Property Idents() As IdentsDataTable
        Get
            Return Me.tableIdents
        End Get
    End Property
    
    Public ReadOnly Property Peelables() As PeelablesDataTable
        Get
            Return Me.tablePeelables
        End Get
    End Property
    
    Public ReadOnly Property Coverlays() As CoverlaysDataTable
        Get
            Return Me.tableCoverlays
        End Get
    End Property
    
    Public ReadOnly Property File() As FileDataTable
        Get
            Return Me.tableFile
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "Dataset1"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.tableFoils = New FoilsDataTable
        MyBase.Tables.Add(Me.tableFoils)
        Me.tableRCC = New RCCDataTable
        MyBase.Tables.Add(Me.tableRCC)
        Me.tablePrePreg = New PrePregDataTable
        MyBase.Tables.Add(Me.tablePrePreg)
        Me.tableCores = New CoresDataTable
        MyBase.Tables.Add(Me.tableCores)
        Me.tableSolderMasks = New SolderMasksDataTable
        MyBase.Tables.Add(Me.tableSolderMasks)
        Me.tableIdents = New IdentsDataTable
        MyBase.Tables.Add(Me.tableIdents)
        Me.tablePeelables = New PeelablesDataTable
        MyBase.Tables.Add(Me.tablePeelables)
        Me.tableCoverlays = New CoverlaysDataTable
        MyBase.Tables.Add(Me.tableCoverlays)
        Me.tableFile = New FileDataTable
        MyBase.Tables.Add(Me.tableFile)
    End Sub
    
    Public Delegate Sub PrePregRowChangeEventHandler(ByVal sender As Object, ByVal e As PrePregRowChangeEvent)
    
    Public Delegate Sub CoresRowChangeEventHandler(ByVal sender As Object, ByVal e As CoresRowChangeEvent)
    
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
        
        Public Event PrePregRowChanging As PrePregRowChangeEventHandler
        
        Public Event PrePregRowChanged As PrePregRowChangeEventHandler
        
        Public Event PrePregRowDeleting As PrePregRowChangeEventHandler
        
        Public Event PrePregRowDeleted As PrePregRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "PrePreg"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        Public ReadOnly Property SupplierDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierDescription
            End Get
        End Property
        
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        Public ReadOnly Property StockNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNumber
            End Get
        End Property
        
        Public ReadOnly Property BaseThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseThickness
            End Get
        End Property
        
        Public ReadOnly Property FinishedThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinishedThickness
            End Get
        End Property
        
        Public ReadOnly Property DielectricConstantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDielectricConstant
            End Get
        End Property
        
        Public ReadOnly Property ResinContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResinContent
            End Get
        End Property
        
        Public ReadOnly Property TgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTg
            End Get
        End Property
        
        Public ReadOnly Property TdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTd
            End Get
        End Property
        
        Public ReadOnly Property CAFResistanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAFResistance
            End Get
        End Property
        
        Public ReadOnly Property ZAxisExpansionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZAxisExpansion
            End Get
        End Property
        
        Public ReadOnly Property ExcessResinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcessResin
            End Get
        End Property
        
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        Public ReadOnly Property ToleranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTolerance
            End Get
        End Property
        
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        Public ReadOnly Property OuterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOuter
            End Get
        End Property
        
        Public ReadOnly Property UseInAutoStackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseInAutoStack
            End Get
        End Property
        
        Public ReadOnly Property Note1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote1
            End Get
        End Property
        
        Public ReadOnly Property Note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote2
            End Get
        End Property
        
        Public ReadOnly Property Note3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote3
            End Get
        End Property
        
        Public ReadOnly Property Note4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote4
            End Get
        End Property
        
        Public ReadOnly Property Note5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote5
            End Get
        End Property
        
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As PrePregRow
            Get
                Return CType(Me.Rows(index),PrePregRow)
            End Get
        End Property
        
        Public Overloads Sub AddPrePregRow(ByVal row As PrePregRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PrePregDataTable = CType(MyBase.Clone,PrePregDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PrePregDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnSupplierDescription = MyBase.Columns("SupplierDescription")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStockNumber = MyBase.Columns("StockNumber")
            Me.columnBaseThickness = MyBase.Columns("BaseThickness")
            Me.columnFinishedThickness = MyBase.Columns("FinishedThickness")
            Me.columnDielectricConstant = MyBase.Columns("DielectricConstant")
            Me.columnResinContent = MyBase.Columns("ResinContent")
            Me.columnTg = MyBase.Columns("Tg")
            Me.columnTd = MyBase.Columns("Td")
            Me.columnCAFResistance = MyBase.Columns("CAFResistance")
            Me.columnZAxisExpansion = MyBase.Columns("ZAxisExpansion")
            Me.columnExcessResin = MyBase.Columns("ExcessResin")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnTolerance = MyBase.Columns("Tolerance")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnOuter = MyBase.Columns("Outer")
            Me.columnUseInAutoStack = MyBase.Columns("UseInAutoStack")
            Me.columnNote1 = MyBase.Columns("Note1")
            Me.columnNote2 = MyBase.Columns("Note2")
            Me.columnNote3 = MyBase.Columns("Note3")
            Me.columnNote4 = MyBase.Columns("Note4")
            Me.columnNote5 = MyBase.Columns("Note5")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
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
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Cores"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        Public ReadOnly Property SupplierDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierDescription
            End Get
        End Property
        
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        Public ReadOnly Property StockNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNumber
            End Get
        End Property
        
        Public ReadOnly Property BaseThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseThickness
            End Get
        End Property
        
        Public ReadOnly Property FinishedThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinishedThickness
            End Get
        End Property
        
        Public ReadOnly Property DielectricConstantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDielectricConstant
            End Get
        End Property
        
        Public ReadOnly Property UpperCuThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpperCuThickness
            End Get
        End Property
        
        Public ReadOnly Property LowerCuThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLowerCuThickness
            End Get
        End Property
        
        Public ReadOnly Property ResinContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResinContent
            End Get
        End Property
        
        Public ReadOnly Property TgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTg
            End Get
        End Property
        
        Public ReadOnly Property TdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTd
            End Get
        End Property
        
        Public ReadOnly Property CAFResistanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAFResistance
            End Get
        End Property
        
        Public ReadOnly Property ZAxisExpansionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZAxisExpansion
            End Get
        End Property
        
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        Public ReadOnly Property ToleranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTolerance
            End Get
        End Property
        
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        Public ReadOnly Property UseInAutoStackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseInAutoStack
            End Get
        End Property
        
        Public ReadOnly Property Note1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote1
            End Get
        End Property
        
        Public ReadOnly Property Note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote2
            End Get
        End Property
        
        Public ReadOnly Property Note3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote3
            End Get
        End Property
        
        Public ReadOnly Property Note4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote4
            End Get
        End Property
        
        Public ReadOnly Property Note5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote5
            End Get
        End Property
        
        Public ReadOnly Property PlanesBothSidesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanesBothSides
            End Get
        End Property
        
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As CoresRow
            Get
                Return CType(Me.Rows(index),CoresRow)
            End Get
        End Property
        
        Public Overloads Sub AddCoresRow(ByVal row As CoresRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CoresDataTable = CType(MyBase.Clone,CoresDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CoresDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnSupplierDescription = MyBase.Columns("SupplierDescription")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStockNumber = MyBase.Columns("StockNumber")
            Me.columnBaseThickness = MyBase.Columns("BaseThickness")
            Me.columnFinishedThickness = MyBase.Columns("FinishedThickness")
            Me.columnDielectricConstant = MyBase.Columns("DielectricConstant")
            Me.columnUpperCuThickness = MyBase.Columns("UpperCuThickness")
            Me.columnLowerCuThickness = MyBase.Columns("LowerCuThickness")
            Me.columnResinContent = MyBase.Columns("ResinContent")
            Me.columnTg = MyBase.Columns("Tg")
            Me.columnTd = MyBase.Columns("Td")
            Me.columnCAFResistance = MyBase.Columns("CAFResistance")
            Me.columnZAxisExpansion = MyBase.Columns("ZAxisExpansion")
            Me.columnExcessResin = MyBase.Columns("ExcessResin")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnTolerance = MyBase.Columns("Tolerance")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnUseInAutoStack = MyBase.Columns("UseInAutoStack")
            Me.columnNote1 = MyBase.Columns("Note1")
            Me.columnNote2 = MyBase.Columns("Note2")
            Me.columnNote3 = MyBase.Columns("Note3")
            Me.columnNote4 = MyBase.Columns("Note4")
            Me.columnNote5 = MyBase.Columns("Note5")
            Me.columnPlanesBothSides = MyBase.Columns("PlanesBothSides")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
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
            Me.columnUpperCuThickness = New Global.System.Data.DataColumn("UpperCuThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpperCuThickness)
            Me.columnLowerCuThickness = New Global.System.Data.DataColumn("LowerCuThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLowerCuThickness)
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
            Me.columnPlanesBothSides = New Global.System.Data.DataColumn("PlanesBothSides", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlanesBothSides)
            Me.columnSize = New Global.System.Data.DataColumn("Size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnExcessResin.DefaultValue = CType(0,Double)
            Me.columnCost.DefaultValue = CType(0,Double)
            Me.columnTolerance.DefaultValue = CType(10,Double)
            Me.columnLeadTime.DefaultValue = CType(0,Double)
            Me.columnUseInAutoStack.DefaultValue = false
            Me.columnNote1.DefaultValue = CType("",String)
            Me.columnNote2.DefaultValue = CType("",String)
            Me.columnNote3.DefaultValue = CType("",String)
            Me.columnNote4.DefaultValue = CType("",String)
            Me.columnNote5.DefaultValue = CType("",String)
            Me.columnPlanesBothSides.DefaultValue = false
            Me.columnSize.DefaultValue = CType("*",String)
            Me.columnID.AllowDBNull = false
        End Sub
        
        Public Function NewCoresRow() As CoresRow
            Return CType(Me.NewRow,CoresRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CoresRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CoresRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class CoresRow
        Inherits Global.System.Data.DataRow
        
        Private tableCores As CoresDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCores = CType(Me.Table,CoresDataTable)
        End Sub
        
        Public Property Supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.SupplierColumn) = value
            End Set
        End Property
        
        Public Property SupplierDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.SupplierDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.SupplierDescriptionColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property StockNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.StockNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.StockNumberColumn) = value
            End Set
        End Property
        
        Public Property BaseThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.BaseThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.BaseThicknessColumn) = value
            End Set
        End Property
        
        Public Property FinishedThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.FinishedThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.FinishedThicknessColumn) = value
            End Set
        End Property
        
        Public Property DielectricConstant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.DielectricConstantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.DielectricConstantColumn) = value
            End Set
        End Property
        
        Public Property UpperCuThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.UpperCuThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.UpperCuThicknessColumn) = value
            End Set
        End Property
        
        Public Property LowerCuThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.LowerCuThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.LowerCuThicknessColumn) = value
            End Set
        End Property
        
        Public Property ResinContent() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.ResinContentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.ResinContentColumn) = value
            End Set
        End Property
        
        Public Property Tg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.TgColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.TgColumn) = value
            End Set
        End Property
        
        Public Property Td() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.TdColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.TdColumn) = value
            End Set
        End Property
        
        Public Property CAFResistance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.CAFResistanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.CAFResistanceColumn) = value
            End Set
        End Property
        
        Public Property ZAxisExpansion() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.ZAxisExpansionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.ZAxisExpansionColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.TypeColumn) = value
            End Set
        End Property
        
        Public Property Cost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.CostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.CostColumn) = value
            End Set
        End Property
        
        Public Property Tolerance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.ToleranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.ToleranceColumn) = value
            End Set
        End Property
        
        Public Property LeadTime() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCores.LeadTimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.LeadTimeColumn) = value
            End Set
        End Property
        
        Public Property UseInAutoStack() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCores.UseInAutoStackColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.UseInAutoStackColumn) = value
            End Set
        End Property
        
        Public Property Note1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.Note1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.Note1Column) = value
            End Set
        End Property
        
        Public Property Note2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.Note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.Note2Column) = value
            End Set
        End Property
        
        Public Property Note3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.Note3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.Note3Column) = value
            End Set
        End Property
        
        Public Property Note4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.Note4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.Note4Column) = value
            End Set
        End Property
        
        Public Property Note5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.Note5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.Note5Column) = value
            End Set
        End Property
        
        Public Property PlanesBothSides() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCores.PlanesBothSidesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.PlanesBothSidesColumn) = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tableCores.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCores.SizeColumn) = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return CType(Me(Me.tableCores.IDColumn),String)
            End Get
            Set
                Me(Me.tableCores.IDColumn) = value
            End Set
        End Property
        
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableCores.CostColumn)
        End Function
        
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tableCores.ToleranceColumn)
        End Function
        
        Public Function IsLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tableCores.LeadTimeColumn)
        End Function
        
        Public Function IsUseInAutoStackNull() As Boolean
            Return Me.IsNull(Me.tableCores.UseInAutoStackColumn)
        End Function
        
        Public Function IsNote1Null() As Boolean
            Return Me.IsNull(Me.tableCores.Note1Column)
        End Function
        
        Public Function IsNote2Null() As Boolean
            Return Me.IsNull(Me.tableCores.Note2Column)
        End Function
        
        Public Function IsNote3Null() As Boolean
            Return Me.IsNull(Me.tableCores.Note3Column)
        End Function
        
        Public Function IsNote4Null() As Boolean
            Return Me.IsNull(Me.tableCores.Note4Column)
        End Function
        
        Public Function IsNote5Null() As Boolean
            Return Me.IsNull(Me.tableCores.Note5Column)
        End Function
        
        Public Function IsPlanesBothSidesNull() As Boolean
            Return Me.IsNull(Me.tableCores.PlanesBothSidesColumn)
        End Function
        
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableCores.SizeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class CoresRowChangeEvent
        Inherits Global.System.EventArgs
    End Class
    
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class FoilsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnSupplierDescription As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStockNumber As Global.System.Data.DataColumn
        
        Private columnCuThickness As Global.System.Data.DataColumn
        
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
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Foils"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        Public ReadOnly Property SupplierDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierDescription
            End Get
        End Property
        
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        Public ReadOnly Property StockNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNumber
            End Get
        End Property
        
        Public ReadOnly Property CuThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuThickness
            End Get
        End Property
        
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        Public ReadOnly Property ToleranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTolerance
            End Get
        End Property
        
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        Public ReadOnly Property UseInAutoStackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseInAutoStack
            End Get
        End Property
        
        Public ReadOnly Property Note1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote1
            End Get
        End Property
        
        Public ReadOnly Property Note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote2
            End Get
        End Property
        
        Public ReadOnly Property Note3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote3
            End Get
        End Property
        
        Public ReadOnly Property Note4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote4
            End Get
        End Property
        
        Public ReadOnly Property Note5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote5
            End Get
        End Property
        
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As FoilsRow
            Get
                Return CType(Me.Rows(index),FoilsRow)
            End Get
        End Property
        
        Public Overloads Sub AddFoilsRow(ByVal row As FoilsRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FoilsDataTable = CType(MyBase.Clone,FoilsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FoilsDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnSupplierDescription = MyBase.Columns("SupplierDescription")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStockNumber = MyBase.Columns("StockNumber")
            Me.columnCuThickness = MyBase.Columns("CuThickness")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnTolerance = MyBase.Columns("Tolerance")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnUseInAutoStack = MyBase.Columns("UseInAutoStack")
            Me.columnNote1 = MyBase.Columns("Note1")
            Me.columnNote2 = MyBase.Columns("Note2")
            Me.columnNote3 = MyBase.Columns("Note3")
            Me.columnNote4 = MyBase.Columns("Note4")
            Me.columnNote5 = MyBase.Columns("Note5")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        Private Sub InitClass()
            Me.columnSupplier = New Global.System.Data.DataColumn("Supplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier)
            Me.columnSupplierDescription = New Global.System.Data.DataColumn("SupplierDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierDescription)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnStockNumber = New Global.System.Data.DataColumn("StockNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNumber)
            Me.columnCuThickness = New Global.System.Data.DataColumn("CuThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuThickness)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnTolerance = New Global.System.Data.DataColumn("Tolerance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTolerance)
            Me.columnLeadTime = New Global.System.Data.DataColumn("LeadTime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeadTime)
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
            Me.columnCost.DefaultValue = CType(0,Double)
            Me.columnTolerance.DefaultValue = CType(10,Double)
            Me.columnLeadTime.DefaultValue = CType(0,Double)
            Me.columnUseInAutoStack.DefaultValue = false
            Me.columnNote1.DefaultValue = CType("",String)
            Me.columnNote2.DefaultValue = CType("",String)
            Me.columnNote3.DefaultValue = CType("",String)
            Me.columnNote4.DefaultValue = CType("",String)
            Me.columnNote5.DefaultValue = CType("",String)
            Me.columnSize.DefaultValue = CType("*",String)
            Me.columnID.AllowDBNull = false
        End Sub
        
        Public Function NewFoilsRow() As FoilsRow
            Return CType(Me.NewRow,FoilsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FoilsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FoilsRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class FoilsRow
        Inherits Global.System.Data.DataRow
        
        Private tableFoils As FoilsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFoils = CType(Me.Table,FoilsDataTable)
        End Sub
        
        Public Property Supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.SupplierColumn) = value
            End Set
        End Property
        
        Public Property SupplierDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.SupplierDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.SupplierDescriptionColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property StockNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.StockNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.StockNumberColumn) = value
            End Set
        End Property
        
        Public Property CuThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFoils.CuThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.CuThicknessColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.TypeColumn) = value
            End Set
        End Property
        
        Public Property Cost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFoils.CostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.CostColumn) = value
            End Set
        End Property
        
        Public Property Tolerance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFoils.ToleranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.ToleranceColumn) = value
            End Set
        End Property
        
        Public Property LeadTime() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFoils.LeadTimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.LeadTimeColumn) = value
            End Set
        End Property
        
        Public Property UseInAutoStack() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFoils.UseInAutoStackColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.UseInAutoStackColumn) = value
            End Set
        End Property
        
        Public Property Note1() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.Note1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.Note1Column) = value
            End Set
        End Property
        
        Public Property Note2() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.Note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.Note2Column) = value
            End Set
        End Property
        
        Public Property Note3() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.Note3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.Note3Column) = value
            End Set
        End Property
        
        Public Property Note4() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.Note4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.Note4Column) = value
            End Set
        End Property
        
        Public Property Note5() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.Note5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.Note5Column) = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tableFoils.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFoils.SizeColumn) = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return CType(Me(Me.tableFoils.IDColumn),String)
            End Get
            Set
                Me(Me.tableFoils.IDColumn) = value
            End Set
        End Property
        
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableFoils.CostColumn)
        End Function
        
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tableFoils.ToleranceColumn)
        End Function
        
        Public Function IsLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tableFoils.LeadTimeColumn)
        End Function
        
        Public Function IsUseInAutoStackNull() As Boolean
            Return Me.IsNull(Me.tableFoils.UseInAutoStackColumn)
        End Function
        
        Public Function IsNote1Null() As Boolean
            Return Me.IsNull(Me.tableFoils.Note1Column)
        End Function
        
        Public Function IsNote2Null() As Boolean
            Return Me.IsNull(Me.tableFoils.Note2Column)
        End Function
        
        Public Function IsNote3Null() As Boolean
            Return Me.IsNull(Me.tableFoils.Note3Column)
        End Function
        
        Public Function IsNote4Null() As Boolean
            Return Me.IsNull(Me.tableFoils.Note4Column)
        End Function
        
        Public Function IsNote5Null() As Boolean
            Return Me.IsNull(Me.tableFoils.Note5Column)
        End Function
        
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableFoils.SizeColumn)
        End Function
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class RCCDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnSupplierDescription As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStockNumber As Global.System.Data.DataColumn
        
        Private columnBaseThickness As Global.System.Data.DataColumn
        
        Private columnFinishedThickness As Global.System.Data.DataColumn
        
        Private columnDielectricConstant As Global.System.Data.DataColumn
        
        Private columnCuThickness As Global.System.Data.DataColumn
        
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
        
        Private columnNote1 As Global.System.Data.DataColumn
        
        Private columnNote2 As Global.System.Data.DataColumn
        
        Private columnNote3 As Global.System.Data.DataColumn
        
        Private columnNote4 As Global.System.Data.DataColumn
        
        Private columnNote5 As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "RCC"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        Public ReadOnly Property SupplierDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierDescription
            End Get
        End Property
        
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        Public ReadOnly Property StockNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNumber
            End Get
        End Property
        
        Public ReadOnly Property BaseThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseThickness
            End Get
        End Property
        
        Public ReadOnly Property FinishedThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinishedThickness
            End Get
        End Property
        
        Public ReadOnly Property DielectricConstantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDielectricConstant
            End Get
        End Property
        
        Public ReadOnly Property CuThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuThickness
            End Get
        End Property
        
        Public ReadOnly Property ResinContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResinContent
            End Get
        End Property
        
        Public ReadOnly Property TgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTg
            End Get
        End Property
        
        Public ReadOnly Property TdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTd
            End Get
        End Property
        
        Public ReadOnly Property CAFResistanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAFResistance
            End Get
        End Property
        
        Public ReadOnly Property ZAxisExpansionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZAxisExpansion
            End Get
        End Property
        
        Public ReadOnly Property ExcessResinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcessResin
            End Get
        End Property
        
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        Public ReadOnly Property ToleranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTolerance
            End Get
        End Property
        
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        Public ReadOnly Property Note1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote1
            End Get
        End Property
        
        Public ReadOnly Property Note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote2
            End Get
        End Property
        
        Public ReadOnly Property Note3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote3
            End Get
        End Property
        
        Public ReadOnly Property Note4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote4
            End Get
        End Property
        
        Public ReadOnly Property Note5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote5
            End Get
        End Property
        
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As RCCRow
            Get
                Return CType(Me.Rows(index),RCCRow)
            End Get
        End Property
        
        Public Overloads Sub AddRCCRow(ByVal row As RCCRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RCCDataTable = CType(MyBase.Clone,RCCDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RCCDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnSupplierDescription = MyBase.Columns("SupplierDescription")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStockNumber = MyBase.Columns("StockNumber")
            Me.columnBaseThickness = MyBase.Columns("BaseThickness")
            Me.columnFinishedThickness = MyBase.Columns("FinishedThickness")
            Me.columnDielectricConstant = MyBase.Columns("DielectricConstant")
            Me.columnCuThickness = MyBase.Columns("CuThickness")
            Me.columnResinContent = MyBase.Columns("ResinContent")
            Me.columnTg = MyBase.Columns("Tg")
            Me.columnTd = MyBase.Columns("Td")
            Me.columnCAFResistance = MyBase.Columns("CAFResistance")
            Me.columnZAxisExpansion = MyBase.Columns("ZAxisExpansion")
            Me.columnExcessResin = MyBase.Columns("ExcessResin")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnTolerance = MyBase.Columns("Tolerance")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnNote1 = MyBase.Columns("Note1")
            Me.columnNote2 = MyBase.Columns("Note2")
            Me.columnNote3 = MyBase.Columns("Note3")
            Me.columnNote4 = MyBase.Columns("Note4")
            Me.columnNote5 = MyBase.Columns("Note5")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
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
            Me.columnCuThickness = New Global.System.Data.DataColumn("CuThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuThickness)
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
            Me.columnExcessResin.DefaultValue = CType(0,Double)
            Me.columnCost.DefaultValue = CType(0,Double)
            Me.columnTolerance.DefaultValue = CType(10,Double)
            Me.columnLeadTime.DefaultValue = CType(0,Double)
            Me.columnNote1.DefaultValue = CType("",String)
            Me.columnNote2.DefaultValue = CType("",String)
            Me.columnNote3.DefaultValue = CType("",String)
            Me.columnNote4.DefaultValue = CType("",String)
            Me.columnNote5.DefaultValue = CType("",String)
            Me.columnSize.DefaultValue = CType("*",String)
            Me.columnID.AllowDBNull = false
        End Sub
        
        Public Function NewRCCRow() As RCCRow
            Return CType(Me.NewRow,RCCRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RCCRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RCCRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class RCCRow
        Inherits Global.System.Data.DataRow
        
        Private tableRCC As RCCDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRCC = CType(Me.Table,RCCDataTable)
        End Sub
        
        Public Property Supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.SupplierColumn) = value
            End Set
        End Property
        
        Public Property SupplierDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.SupplierDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.SupplierDescriptionColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property StockNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.StockNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.StockNumberColumn) = value
            End Set
        End Property
        
        Public Property BaseThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.BaseThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.BaseThicknessColumn) = value
            End Set
        End Property
        
        Public Property FinishedThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.FinishedThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.FinishedThicknessColumn) = value
            End Set
        End Property
        
        Public Property DielectricConstant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.DielectricConstantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.DielectricConstantColumn) = value
            End Set
        End Property
        
        Public Property CuThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.CuThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.CuThicknessColumn) = value
            End Set
        End Property
        
        Public Property ResinContent() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.ResinContentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.ResinContentColumn) = value
            End Set
        End Property
        
        Public Property Tg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.TgColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.TgColumn) = value
            End Set
        End Property
        
        Public Property Td() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.TdColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.TdColumn) = value
            End Set
        End Property
        
        Public Property CAFResistance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.CAFResistanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.CAFResistanceColumn) = value
            End Set
        End Property
        
        Public Property ZAxisExpansion() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.ZAxisExpansionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.ZAxisExpansionColumn) = value
            End Set
        End Property
        
        Public Property ExcessResin() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.ExcessResinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.ExcessResinColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.TypeColumn) = value
            End Set
        End Property
        
        Public Property Cost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.CostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.CostColumn) = value
            End Set
        End Property
        
        Public Property Tolerance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.ToleranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.ToleranceColumn) = value
            End Set
        End Property
        
        Public Property LeadTime() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRCC.LeadTimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.LeadTimeColumn) = value
            End Set
        End Property
        
        Public Property Note1() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.Note1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.Note1Column) = value
            End Set
        End Property
        
        Public Property Note2() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.Note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.Note2Column) = value
            End Set
        End Property
        
        Public Property Note3() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.Note3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.Note3Column) = value
            End Set
        End Property
        
        Public Property Note4() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.Note4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.Note4Column) = value
            End Set
        End Property
        
        Public Property Note5() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.Note5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.Note5Column) = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tableRCC.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRCC.SizeColumn) = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return CType(Me(Me.tableRCC.IDColumn),String)
            End Get
            Set
                Me(Me.tableRCC.IDColumn) = value
            End Set
        End Property
        
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableRCC.CostColumn)
        End Function
        
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tableRCC.ToleranceColumn)
        End Function
        
        Public Function IsLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tableRCC.LeadTimeColumn)
        End Function
        
        Public Function IsNote1Null() As Boolean
            Return Me.IsNull(Me.tableRCC.Note1Column)
        End Function
        
        Public Function IsNote2Null() As Boolean
            Return Me.IsNull(Me.tableRCC.Note2Column)
        End Function
        
        Public Function IsNote3Null() As Boolean
            Return Me.IsNull(Me.tableRCC.Note3Column)
        End Function
        
        Public Function IsNote4Null() As Boolean
            Return Me.IsNull(Me.tableRCC.Note4Column)
        End Function
        
        Public Function IsNote5Null() As Boolean
            Return Me.IsNull(Me.tableRCC.Note5Column)
        End Function
        
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableRCC.SizeColumn)
        End Function
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class SolderMasksDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnSupplierDescription As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStockNumber As Global.System.Data.DataColumn
        
        Private columnMaskThickness As Global.System.Data.DataColumn
        
        Private columnDielectricConstant As Global.System.Data.DataColumn
        
        Private columnColour As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnTolerance As Global.System.Data.DataColumn
        
        Private columnLeadTime As Global.System.Data.DataColumn
        
        Private columnNote1 As Global.System.Data.DataColumn
        
        Private columnNote2 As Global.System.Data.DataColumn
        
        Private columnNote3 As Global.System.Data.DataColumn
        
        Private columnNote4 As Global.System.Data.DataColumn
        
        Private columnNote5 As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "SolderMasks"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        Public ReadOnly Property SupplierDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierDescription
            End Get
        End Property
        
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        Public ReadOnly Property StockNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNumber
            End Get
        End Property
        
        Public ReadOnly Property MaskThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaskThickness
            End Get
        End Property
        
        Public ReadOnly Property DielectricConstantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDielectricConstant
            End Get
        End Property
        
        Public ReadOnly Property ColourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColour
            End Get
        End Property
        
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        Public ReadOnly Property ToleranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTolerance
            End Get
        End Property
        
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        Public ReadOnly Property Note1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote1
            End Get
        End Property
        
        Public ReadOnly Property Note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote2
            End Get
        End Property
        
        Public ReadOnly Property Note3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote3
            End Get
        End Property
        
        Public ReadOnly Property Note4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote4
            End Get
        End Property
        
        Public ReadOnly Property Note5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote5
            End Get
        End Property
        
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As SolderMasksRow
            Get
                Return CType(Me.Rows(index),SolderMasksRow)
            End Get
        End Property
        
        Public Overloads Sub AddSolderMasksRow(ByVal row As SolderMasksRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SolderMasksDataTable = CType(MyBase.Clone,SolderMasksDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SolderMasksDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnSupplierDescription = MyBase.Columns("SupplierDescription")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStockNumber = MyBase.Columns("StockNumber")
            Me.columnMaskThickness = MyBase.Columns("MaskThickness")
            Me.columnDielectricConstant = MyBase.Columns("DielectricConstant")
            Me.columnColour = MyBase.Columns("Colour")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnTolerance = MyBase.Columns("Tolerance")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnNote1 = MyBase.Columns("Note1")
            Me.columnNote2 = MyBase.Columns("Note2")
            Me.columnNote3 = MyBase.Columns("Note3")
            Me.columnNote4 = MyBase.Columns("Note4")
            Me.columnNote5 = MyBase.Columns("Note5")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        Private Sub InitClass()
            Me.columnSupplier = New Global.System.Data.DataColumn("Supplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier)
            Me.columnSupplierDescription = New Global.System.Data.DataColumn("SupplierDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierDescription)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnStockNumber = New Global.System.Data.DataColumn("StockNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNumber)
            Me.columnMaskThickness = New Global.System.Data.DataColumn("MaskThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaskThickness)
            Me.columnDielectricConstant = New Global.System.Data.DataColumn("DielectricConstant", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDielectricConstant)
            Me.columnColour = New Global.System.Data.DataColumn("Colour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColour)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnTolerance = New Global.System.Data.DataColumn("Tolerance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTolerance)
            Me.columnLeadTime = New Global.System.Data.DataColumn("LeadTime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeadTime)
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
            Me.columnCost.DefaultValue = CType(0,Double)
            Me.columnTolerance.DefaultValue = CType(10,Double)
            Me.columnLeadTime.DefaultValue = CType(0,Double)
            Me.columnNote1.DefaultValue = CType("",String)
            Me.columnNote2.DefaultValue = CType("",String)
            Me.columnNote3.DefaultValue = CType("",String)
            Me.columnNote4.DefaultValue = CType("",String)
            Me.columnNote5.DefaultValue = CType("",String)
            Me.columnSize.DefaultValue = CType("*",String)
            Me.columnID.AllowDBNull = false
        End Sub
        
        Public Function NewSolderMasksRow() As SolderMasksRow
            Return CType(Me.NewRow,SolderMasksRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SolderMasksRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SolderMasksRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class SolderMasksRow
        Inherits Global.System.Data.DataRow
        
        Private tableSolderMasks As SolderMasksDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSolderMasks = CType(Me.Table,SolderMasksDataTable)
        End Sub
        
        Public Property Supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.SupplierColumn) = value
            End Set
        End Property
        
        Public Property SupplierDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.SupplierDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.SupplierDescriptionColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property StockNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.StockNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.StockNumberColumn) = value
            End Set
        End Property
        
        Public Property MaskThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.MaskThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.MaskThicknessColumn) = value
            End Set
        End Property
        
        Public Property DielectricConstant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.DielectricConstantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.DielectricConstantColumn) = value
            End Set
        End Property
        
        Public Property Colour() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.ColourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.ColourColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.TypeColumn) = value
            End Set
        End Property
        
        Public Property Cost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.CostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.CostColumn) = value
            End Set
        End Property
        
        Public Property Tolerance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.ToleranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.ToleranceColumn) = value
            End Set
        End Property
        
        Public Property LeadTime() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.LeadTimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.LeadTimeColumn) = value
            End Set
        End Property
        
        Public Property Note1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.Note1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.Note1Column) = value
            End Set
        End Property
        
        Public Property Note2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.Note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.Note2Column) = value
            End Set
        End Property
        
        Public Property Note3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.Note3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.Note3Column) = value
            End Set
        End Property
        
        Public Property Note4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.Note4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.Note4Column) = value
            End Set
        End Property
        
        Public Property Note5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.Note5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.Note5Column) = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tableSolderMasks.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSolderMasks.SizeColumn) = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return CType(Me(Me.tableSolderMasks.IDColumn),String)
            End Get
            Set
                Me(Me.tableSolderMasks.IDColumn) = value
            End Set
        End Property
        
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.CostColumn)
        End Function
        
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.ToleranceColumn)
        End Function
        
        Public Function IsLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.LeadTimeColumn)
        End Function
        
        Public Function IsNote1Null() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.Note1Column)
        End Function
        
        Public Function IsNote2Null() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.Note2Column)
        End Function
        
        Public Function IsNote3Null() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.Note3Column)
        End Function
        
        Public Function IsNote4Null() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.Note4Column)
        End Function
        
        Public Function IsNote5Null() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.Note5Column)
        End Function
        
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableSolderMasks.SizeColumn)
        End Function
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class IdentsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnSupplierDescription As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStockNumber As Global.System.Data.DataColumn
        
        Private columnInkThickness As Global.System.Data.DataColumn
        
        Private columnColour As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnTolerance As Global.System.Data.DataColumn
        
        Private columnLeadTime As Global.System.Data.DataColumn
        
        Private columnNote1 As Global.System.Data.DataColumn
        
        Private columnNote2 As Global.System.Data.DataColumn
        
        Private columnNote3 As Global.System.Data.DataColumn
        
        Private columnNote4 As Global.System.Data.DataColumn
        
        Private columnNote5 As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Idents"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        Public ReadOnly Property SupplierDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierDescription
            End Get
        End Property
        
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        Public ReadOnly Property StockNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNumber
            End Get
        End Property
        
        Public ReadOnly Property InkThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInkThickness
            End Get
        End Property
        
        Public ReadOnly Property ColourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColour
            End Get
        End Property
        
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        Public ReadOnly Property ToleranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTolerance
            End Get
        End Property
        
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        Public ReadOnly Property Note1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote1
            End Get
        End Property
        
        Public ReadOnly Property Note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote2
            End Get
        End Property
        
        Public ReadOnly Property Note3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote3
            End Get
        End Property
        
        Public ReadOnly Property Note4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote4
            End Get
        End Property
        
        Public ReadOnly Property Note5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote5
            End Get
        End Property
        
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As IdentsRow
            Get
                Return CType(Me.Rows(index),IdentsRow)
            End Get
        End Property
        
        Public Overloads Sub AddIdentsRow(ByVal row As IdentsRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IdentsDataTable = CType(MyBase.Clone,IdentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IdentsDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnSupplierDescription = MyBase.Columns("SupplierDescription")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStockNumber = MyBase.Columns("StockNumber")
            Me.columnInkThickness = MyBase.Columns("InkThickness")
            Me.columnColour = MyBase.Columns("Colour")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnTolerance = MyBase.Columns("Tolerance")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnNote1 = MyBase.Columns("Note1")
            Me.columnNote2 = MyBase.Columns("Note2")
            Me.columnNote3 = MyBase.Columns("Note3")
            Me.columnNote4 = MyBase.Columns("Note4")
            Me.columnNote5 = MyBase.Columns("Note5")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        Private Sub InitClass()
            Me.columnSupplier = New Global.System.Data.DataColumn("Supplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier)
            Me.columnSupplierDescription = New Global.System.Data.DataColumn("SupplierDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierDescription)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnStockNumber = New Global.System.Data.DataColumn("StockNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNumber)
            Me.columnInkThickness = New Global.System.Data.DataColumn("InkThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInkThickness)
            Me.columnColour = New Global.System.Data.DataColumn("Colour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColour)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnTolerance = New Global.System.Data.DataColumn("Tolerance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTolerance)
            Me.columnLeadTime = New Global.System.Data.DataColumn("LeadTime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeadTime)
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
            Me.columnCost.DefaultValue = CType(0,Double)
            Me.columnTolerance.DefaultValue = CType(10,Double)
            Me.columnLeadTime.DefaultValue = CType(0,Double)
            Me.columnNote1.DefaultValue = CType("",String)
            Me.columnNote2.DefaultValue = CType("",String)
            Me.columnNote3.DefaultValue = CType("",String)
            Me.columnNote4.DefaultValue = CType("",String)
            Me.columnNote5.DefaultValue = CType("",String)
            Me.columnSize.DefaultValue = CType("*",String)
            Me.columnID.AllowDBNull = false
        End Sub
        
        Public Function NewIdentsRow() As IdentsRow
            Return CType(Me.NewRow,IdentsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IdentsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IdentsRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class IdentsRow
        Inherits Global.System.Data.DataRow
        
        Private tableIdents As IdentsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIdents = CType(Me.Table,IdentsDataTable)
        End Sub
        
        Public Property Supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.SupplierColumn) = value
            End Set
        End Property
        
        Public Property SupplierDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.SupplierDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.SupplierDescriptionColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property StockNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.StockNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.StockNumberColumn) = value
            End Set
        End Property
        
        Public Property InkThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableIdents.InkThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.InkThicknessColumn) = value
            End Set
        End Property
        
        Public Property Colour() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.ColourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.ColourColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.TypeColumn) = value
            End Set
        End Property
        
        Public Property Cost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableIdents.CostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.CostColumn) = value
            End Set
        End Property
        
        Public Property Tolerance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableIdents.ToleranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.ToleranceColumn) = value
            End Set
        End Property
        
        Public Property LeadTime() As Double
            Get
                Try 
                    Return CType(Me(Me.tableIdents.LeadTimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.LeadTimeColumn) = value
            End Set
        End Property
        
        Public Property Note1() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.Note1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.Note1Column) = value
            End Set
        End Property
        
        Public Property Note2() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.Note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.Note2Column) = value
            End Set
        End Property
        
        Public Property Note3() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.Note3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.Note3Column) = value
            End Set
        End Property
        
        Public Property Note4() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.Note4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.Note4Column) = value
            End Set
        End Property
        
        Public Property Note5() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.Note5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.Note5Column) = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tableIdents.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIdents.SizeColumn) = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return CType(Me(Me.tableIdents.IDColumn),String)
            End Get
            Set
                Me(Me.tableIdents.IDColumn) = value
            End Set
        End Property
        
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableIdents.CostColumn)
        End Function
        
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tableIdents.ToleranceColumn)
        End Function
        
        Public Function IsLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tableIdents.LeadTimeColumn)
        End Function
        
        Public Function IsNote1Null() As Boolean
            Return Me.IsNull(Me.tableIdents.Note1Column)
        End Function
        
        Public Function IsNote2Null() As Boolean
            Return Me.IsNull(Me.tableIdents.Note2Column)
        End Function
        
        Public Function IsNote3Null() As Boolean
            Return Me.IsNull(Me.tableIdents.Note3Column)
        End Function
        
        Public Function IsNote4Null() As Boolean
            Return Me.IsNull(Me.tableIdents.Note4Column)
        End Function
        
        Public Function IsNote5Null() As Boolean
            Return Me.IsNull(Me.tableIdents.Note5Column)
        End Function
        
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableIdents.SizeColumn)
        End Function
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class PeelablesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnSupplierDescription As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStockNumber As Global.System.Data.DataColumn
        
        Private columnInkThickness As Global.System.Data.DataColumn
        
        Private columnColour As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnTolerance As Global.System.Data.DataColumn
        
        Private columnLeadTime As Global.System.Data.DataColumn
        
        Private columnNote1 As Global.System.Data.DataColumn
        
        Private columnNote2 As Global.System.Data.DataColumn
        
        Private columnNote3 As Global.System.Data.DataColumn
        
        Private columnNote4 As Global.System.Data.DataColumn
        
        Private columnNote5 As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Peelables"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        Public ReadOnly Property SupplierDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierDescription
            End Get
        End Property
        
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        Public ReadOnly Property StockNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNumber
            End Get
        End Property
        
        Public ReadOnly Property InkThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInkThickness
            End Get
        End Property
        
        Public ReadOnly Property ColourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColour
            End Get
        End Property
        
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        Public ReadOnly Property ToleranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTolerance
            End Get
        End Property
        
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        Public ReadOnly Property Note1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote1
            End Get
        End Property
        
        Public ReadOnly Property Note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote2
            End Get
        End Property
        
        Public ReadOnly Property Note3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote3
            End Get
        End Property
        
        Public ReadOnly Property Note4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote4
            End Get
        End Property
        
        Public ReadOnly Property Note5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote5
            End Get
        End Property
        
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As PeelablesRow
            Get
                Return CType(Me.Rows(index),PeelablesRow)
            End Get
        End Property
        
        Public Overloads Sub AddPeelablesRow(ByVal row As PeelablesRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PeelablesDataTable = CType(MyBase.Clone,PeelablesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PeelablesDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnSupplierDescription = MyBase.Columns("SupplierDescription")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStockNumber = MyBase.Columns("StockNumber")
            Me.columnInkThickness = MyBase.Columns("InkThickness")
            Me.columnColour = MyBase.Columns("Colour")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnTolerance = MyBase.Columns("Tolerance")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnNote1 = MyBase.Columns("Note1")
            Me.columnNote2 = MyBase.Columns("Note2")
            Me.columnNote3 = MyBase.Columns("Note3")
            Me.columnNote4 = MyBase.Columns("Note4")
            Me.columnNote5 = MyBase.Columns("Note5")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        Private Sub InitClass()
            Me.columnSupplier = New Global.System.Data.DataColumn("Supplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier)
            Me.columnSupplierDescription = New Global.System.Data.DataColumn("SupplierDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierDescription)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnStockNumber = New Global.System.Data.DataColumn("StockNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNumber)
            Me.columnInkThickness = New Global.System.Data.DataColumn("InkThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInkThickness)
            Me.columnColour = New Global.System.Data.DataColumn("Colour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColour)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnTolerance = New Global.System.Data.DataColumn("Tolerance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTolerance)
            Me.columnLeadTime = New Global.System.Data.DataColumn("LeadTime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeadTime)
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
            Me.columnCost.DefaultValue = CType(0,Double)
            Me.columnTolerance.DefaultValue = CType(10,Double)
            Me.columnLeadTime.DefaultValue = CType(0,Double)
            Me.columnNote1.DefaultValue = CType("",String)
            Me.columnNote2.DefaultValue = CType("",String)
            Me.columnNote3.DefaultValue = CType("",String)
            Me.columnNote4.DefaultValue = CType("",String)
            Me.columnNote5.DefaultValue = CType("",String)
            Me.columnSize.DefaultValue = CType("*",String)
            Me.columnID.AllowDBNull = false
        End Sub
        
        Public Function NewPeelablesRow() As PeelablesRow
            Return CType(Me.NewRow,PeelablesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PeelablesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PeelablesRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class PeelablesRow
        Inherits Global.System.Data.DataRow
        
        Private tablePeelables As PeelablesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePeelables = CType(Me.Table,PeelablesDataTable)
        End Sub
        
        Public Property Supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.SupplierColumn) = value
            End Set
        End Property
        
        Public Property SupplierDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.SupplierDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.SupplierDescriptionColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property StockNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.StockNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.StockNumberColumn) = value
            End Set
        End Property
        
        Public Property InkThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.InkThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.InkThicknessColumn) = value
            End Set
        End Property
        
        Public Property Colour() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.ColourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.ColourColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.TypeColumn) = value
            End Set
        End Property
        
        Public Property Cost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.CostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.CostColumn) = value
            End Set
        End Property
        
        Public Property Tolerance() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.ToleranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.ToleranceColumn) = value
            End Set
        End Property
        
        Public Property LeadTime() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.LeadTimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.LeadTimeColumn) = value
            End Set
        End Property
        
        Public Property Note1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.Note1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.Note1Column) = value
            End Set
        End Property
        
        Public Property Note2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.Note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.Note2Column) = value
            End Set
        End Property
        
        Public Property Note3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.Note3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.Note3Column) = value
            End Set
        End Property
        
        Public Property Note4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.Note4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.Note4Column) = value
            End Set
        End Property
        
        Public Property Note5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.Note5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.Note5Column) = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tablePeelables.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePeelables.SizeColumn) = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return CType(Me(Me.tablePeelables.IDColumn),String)
            End Get
            Set
                Me(Me.tablePeelables.IDColumn) = value
            End Set
        End Property
        
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tablePeelables.CostColumn)
        End Function
        
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tablePeelables.ToleranceColumn)
        End Function
        
        Public Function IsLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tablePeelables.LeadTimeColumn)
        End Function
        
        Public Function IsNote1Null() As Boolean
            Return Me.IsNull(Me.tablePeelables.Note1Column)
        End Function
        
        Public Function IsNote2Null() As Boolean
            Return Me.IsNull(Me.tablePeelables.Note2Column)
        End Function
        
        Public Function IsNote3Null() As Boolean
            Return Me.IsNull(Me.tablePeelables.Note3Column)
        End Function
        
        Public Function IsNote4Null() As Boolean
            Return Me.IsNull(Me.tablePeelables.Note4Column)
        End Function
        
        Public Function IsNote5Null() As Boolean
            Return Me.IsNull(Me.tablePeelables.Note5Column)
        End Function
        
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tablePeelables.SizeColumn)
        End Function
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class CoverlaysDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnSupplierDescription As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStockNumber As Global.System.Data.DataColumn
        
        Private columnBaseThickness As Global.System.Data.DataColumn
        
        Private columnFinishedThickness As Global.System.Data.DataColumn
        
        Private columnDielectricConstant As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnTolerance As Global.System.Data.DataColumn
        
        Private columnLeadTime As Global.System.Data.DataColumn
        
        Private columnNote1 As Global.System.Data.DataColumn
        
        Private columnNote2 As Global.System.Data.DataColumn
        
        Private columnNote3 As Global.System.Data.DataColumn
        
        Private columnNote4 As Global.System.Data.DataColumn
        
        Private columnNote5 As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Coverlays"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        Public ReadOnly Property SupplierDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierDescription
            End Get
        End Property
        
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        Public ReadOnly Property StockNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNumber
            End Get
        End Property
        
        Public ReadOnly Property BaseThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseThickness
            End Get
        End Property
        
        Public ReadOnly Property FinishedThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinishedThickness
            End Get
        End Property
        
        Public ReadOnly Property DielectricConstantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDielectricConstant
            End Get
        End Property
        
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        Public ReadOnly Property ToleranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTolerance
            End Get
        End Property
        
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        Public ReadOnly Property Note1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote1
            End Get
        End Property
        
        Public ReadOnly Property Note2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote2
            End Get
        End Property
        
        Public ReadOnly Property Note3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote3
            End Get
        End Property
        
        Public ReadOnly Property Note4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote4
            End Get
        End Property
        
        Public ReadOnly Property Note5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote5
            End Get
        End Property
        
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As CoverlaysRow
            Get
                Return CType(Me.Rows(index),CoverlaysRow)
            End Get
        End Property
        
        Public Overloads Sub AddCoverlaysRow(ByVal row As CoverlaysRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CoverlaysDataTable = CType(MyBase.Clone,CoverlaysDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CoverlaysDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnSupplierDescription = MyBase.Columns("SupplierDescription")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStockNumber = MyBase.Columns("StockNumber")
            Me.columnBaseThickness = MyBase.Columns("BaseThickness")
            Me.columnFinishedThickness = MyBase.Columns("FinishedThickness")
            Me.columnDielectricConstant = MyBase.Columns("DielectricConstant")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnTolerance = MyBase.Columns("Tolerance")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnNote1 = MyBase.Columns("Note1")
            Me.columnNote2 = MyBase.Columns("Note2")
            Me.columnNote3 = MyBase.Columns("Note3")
            Me.columnNote4 = MyBase.Columns("Note4")
            Me.columnNote5 = MyBase.Columns("Note5")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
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
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnTolerance = New Global.System.Data.DataColumn("Tolerance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTolerance)
            Me.columnLeadTime = New Global.System.Data.DataColumn("LeadTime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeadTime)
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
            Me.columnCost.DefaultValue = CType(0,Double)
            Me.columnTolerance.DefaultValue = CType(10,Double)
            Me.columnLeadTime.DefaultValue = CType(0,Double)
            Me.columnNote1.DefaultValue = CType("",String)
            Me.columnNote2.DefaultValue = CType("",String)
            Me.columnNote3.DefaultValue = CType("",String)
            Me.columnNote4.DefaultValue = CType("",String)
            Me.columnNote5.DefaultValue = CType("",String)
            Me.columnSize.DefaultValue = CType("*",String)
            Me.columnID.AllowDBNull = false
        End Sub
        
        Public Function NewCoverlaysRow() As CoverlaysRow
            Return CType(Me.NewRow,CoverlaysRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CoverlaysRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CoverlaysRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class CoverlaysRow
        Inherits Global.System.Data.DataRow
        
        Private tableCoverlays As CoverlaysDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCoverlays = CType(Me.Table,CoverlaysDataTable)
        End Sub
        
        Public Property Supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.SupplierColumn) = value
            End Set
        End Property
        
        Public Property SupplierDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.SupplierDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.SupplierDescriptionColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.DescriptionColumn) = value
            End Set
        End Property
        
        Public Property StockNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.StockNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.StockNumberColumn) = value
            End Set
        End Property
        
        Public Property BaseThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.BaseThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.BaseThicknessColumn) = value
            End Set
        End Property
        
        Public Property FinishedThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.FinishedThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.FinishedThicknessColumn) = value
            End Set
        End Property
        
        Public Property DielectricConstant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.DielectricConstantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.DielectricConstantColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.TypeColumn) = value
            End Set
        End Property
        
        Public Property Cost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.CostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.CostColumn) = value
            End Set
        End Property
        
        Public Property Tolerance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.ToleranceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.ToleranceColumn) = value
            End Set
        End Property
        
        Public Property LeadTime() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.LeadTimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.LeadTimeColumn) = value
            End Set
        End Property
        
        Public Property Note1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.Note1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.Note1Column) = value
            End Set
        End Property
        
        Public Property Note2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.Note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.Note2Column) = value
            End Set
        End Property
        
        Public Property Note3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.Note3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.Note3Column) = value
            End Set
        End Property
        
        Public Property Note4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.Note4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.Note4Column) = value
            End Set
        End Property
        
        Public Property Note5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.Note5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.Note5Column) = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoverlays.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoverlays.SizeColumn) = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return CType(Me(Me.tableCoverlays.IDColumn),String)
            End Get
            Set
                Me(Me.tableCoverlays.IDColumn) = value
            End Set
        End Property
        
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableCoverlays.CostColumn)
        End Function
        
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tableCoverlays.ToleranceColumn)
        End Function
        
        Public Function IsLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tableCoverlays.LeadTimeColumn)
        End Function
        
        Public Function IsNote1Null() As Boolean
            Return Me.IsNull(Me.tableCoverlays.Note1Column)
        End Function
        
        Public Function IsNote2Null() As Boolean
            Return Me.IsNull(Me.tableCoverlays.Note2Column)
        End Function
        
        Public Function IsNote3Null() As Boolean
            Return Me.IsNull(Me.tableCoverlays.Note3Column)
        End Function
        
        Public Function IsNote4Null() As Boolean
            Return Me.IsNull(Me.tableCoverlays.Note4Column)
        End Function
        
        Public Function IsNote5Null() As Boolean
            Return Me.IsNull(Me.tableCoverlays.Note5Column)
        End Function
        
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableCoverlays.SizeColumn)
        End Function
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class FileDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnVersion As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "File"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As FileRow
            Get
                Return CType(Me.Rows(index),FileRow)
            End Get
        End Property
        
        Public Overloads Sub AddFileRow(ByVal row As FileRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FileDataTable = CType(MyBase.Clone,FileDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FileDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnVersion = MyBase.Columns("Version")
        End Sub
        
        Private Sub InitClass()
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
        End Sub
        
        Public Function NewFileRow() As FileRow
            Return CType(Me.NewRow,FileRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FileRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FileRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class FileRow
        Inherits Global.System.Data.DataRow
        
        Private tableFile As FileDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFile = CType(Me.Table,FileDataTable)
        End Sub
        
        Public Property Version() As String
            Get
                Try 
                    Return CType(Me(Me.tableFile.VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFile.VersionColumn) = value
            End Set
        End Property
    End Class
End Class
