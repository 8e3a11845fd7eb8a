Option Strict Off
Option Explicit On

Partial Public Class GalridexDB_Ver5_00DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class HeaderFooterRow
        Inherits Global.System.Data.DataRow
        
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetHeaderFooterDescriptionNull()
			Me(Me.tableHeaderFooter.HeaderFooterDescriptionColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsHeaderTextNull() As Boolean
			Return Me.IsNull(Me.tableHeaderFooter.HeaderTextColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetHeaderTextNull()
			Me(Me.tableHeaderFooter.HeaderTextColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsHeaderTextRTFNull() As Boolean
			Return Me.IsNull(Me.tableHeaderFooter.HeaderTextRTFColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetHeaderTextRTFNull()
			Me(Me.tableHeaderFooter.HeaderTextRTFColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsFooterTextNull() As Boolean
			Return Me.IsNull(Me.tableHeaderFooter.FooterTextColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetFooterTextNull()
			Me(Me.tableHeaderFooter.FooterTextColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsFooterTextRTFNull() As Boolean
			Return Me.IsNull(Me.tableHeaderFooter.FooterTextRTFColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetFooterTextRTFNull()
			Me(Me.tableHeaderFooter.FooterTextRTFColumn) = Global.System.Convert.DBNull
		End Sub
	End Class
	
	'''<summary>
	'''Represents strongly named DataRow class.
	'''</summary>
	Public Class Materials_ListRow
		Inherits Global.System.Data.DataRow
		
		Private tableMaterials_List As Materials_ListDataTable
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.tableMaterials_List = CType(Me.Table,Materials_ListDataTable)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property PrimaryKey() As Integer
			Get
				Return CType(Me(Me.tableMaterials_List.PrimaryKeyColumn),Integer)
			End Get
			Set
				Me(Me.tableMaterials_List.PrimaryKeyColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Reactant_Name() As String
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Reactant_NameColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Reactant Name' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Reactant_NameColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Emp_Formula() As String
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Emp_FormulaColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Emp Formula' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Emp_FormulaColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Emp_FormulaRTF() As String
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Emp_FormulaRTFColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Emp FormulaRTF' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Emp_FormulaRTFColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Density() As String
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.DensityColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Density' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.DensityColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Dens_Conc_Wt() As Integer
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Dens_Conc_WtColumn),Integer)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Dens Conc Wt' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Dens_Conc_WtColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Mole_Weight() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Mole_WeightColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Mole Weight' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Mole_WeightColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Alpha_Reactant_Name() As String
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Alpha_Reactant_NameColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Alpha Reactant Name' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Alpha_Reactant_NameColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Miscellaneous_Info() As String
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Miscellaneous_InfoColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Miscellaneous Info' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Miscellaneous_InfoColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Density_of_Solution() As String
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Density_of_SolutionColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Density of Solution' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Density_of_SolutionColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Melting_Point() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Melting_PointColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Melting Point' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Melting_PointColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Boiling_Point() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Boiling_PointColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Boiling Point' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Boiling_PointColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Format_Integer() As Integer
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.Format_IntegerColumn),Integer)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Format Integer' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.Format_IntegerColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Pressure() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableMaterials_List.PressureColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Pressure' in table 'Materials List' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableMaterials_List.PressureColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsReactant_NameNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Reactant_NameColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetReactant_NameNull()
			Me(Me.tableMaterials_List.Reactant_NameColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsEmp_FormulaNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Emp_FormulaColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetEmp_FormulaNull()
			Me(Me.tableMaterials_List.Emp_FormulaColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsEmp_FormulaRTFNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Emp_FormulaRTFColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetEmp_FormulaRTFNull()
			Me(Me.tableMaterials_List.Emp_FormulaRTFColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsDensityNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.DensityColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetDensityNull()
			Me(Me.tableMaterials_List.DensityColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsDens_Conc_WtNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Dens_Conc_WtColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetDens_Conc_WtNull()
			Me(Me.tableMaterials_List.Dens_Conc_WtColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsMole_WeightNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Mole_WeightColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetMole_WeightNull()
			Me(Me.tableMaterials_List.Mole_WeightColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsAlpha_Reactant_NameNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Alpha_Reactant_NameColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetAlpha_Reactant_NameNull()
			Me(Me.tableMaterials_List.Alpha_Reactant_NameColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsMiscellaneous_InfoNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Miscellaneous_InfoColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetMiscellaneous_InfoNull()
			Me(Me.tableMaterials_List.Miscellaneous_InfoColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsDensity_of_SolutionNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Density_of_SolutionColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetDensity_of_SolutionNull()
			Me(Me.tableMaterials_List.Density_of_SolutionColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsMelting_PointNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Melting_PointColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetMelting_PointNull()
			Me(Me.tableMaterials_List.Melting_PointColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsBoiling_PointNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Boiling_PointColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetBoiling_PointNull()
			Me(Me.tableMaterials_List.Boiling_PointColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsFormat_IntegerNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.Format_IntegerColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetFormat_IntegerNull()
			Me(Me.tableMaterials_List.Format_IntegerColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Function IsPressureNull() As Boolean
			Return Me.IsNull(Me.tableMaterials_List.PressureColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Sub SetPressureNull()
			Me(Me.tableMaterials_List.PressureColumn) = Global.System.Convert.DBNull
		End Sub
	End Class
	
	'''<summary>
	'''Represents strongly named DataRow class.
	'''</summary>
	Partial Public Class ProductsRow
		Inherits Global.System.Data.DataRow
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.tableProducts = CType(Me.Table,ProductsDataTable)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property PrimaryKey() As Integer
			Get
				Return CType(Me(Me.tableProducts.PrimaryKeyColumn),Integer)
			End Get
			Set
				Me(Me.tableProducts.PrimaryKeyColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Reaction_Name() As String
			Get
				Try 
					Return CType(Me(Me.tableProducts.Reaction_NameColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Reaction Name' in table 'Products' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableProducts.Reaction_NameColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Prod_Name() As String
			Get
				Try 
					Return CType(Me(Me.tableProducts.Prod_NameColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Prod Name' in table 'Products' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableProducts.Prod_NameColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Prod_EmpFormula() As String
			Get
				Try 
					Return CType(Me(Me.tableProducts.Prod_EmpFormulaColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Prod EmpFormula' in table 'Products' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableProducts.Prod_EmpFormulaColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Prod_EmpFormulaRTF() As String
			Get
				Try 
					Return CType(Me(Me.tableProducts.Prod_EmpFormulaRTFColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Prod EmpFormulaRTF' in table 'Products' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableProducts.Prod_EmpFormulaRTFColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Prod_Mol_Wt() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableProducts.Prod_Mol_WtColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Prod Mol Wt' in table 'Products' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableProducts.Prod_Mol_WtColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Amount() As String
			Get
				Try 
					Return CType(Me(Me.tableProducts.AmountColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'Products' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableProducts.AmountColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
		Public Property Equivalents() As String
			Get
				Try 
					Return CType(Me(Me.tableProducts.EquivalentsColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Equivalents' in table 'Products' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableProducts.EquivalentsColumn) = value
			End Set
		End Property
		
	End Class
	
End Class
