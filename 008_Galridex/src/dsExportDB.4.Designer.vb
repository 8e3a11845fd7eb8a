Partial Public Class dsExportDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReactionsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property No_of_ProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_of_Products
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property No_of_ReactantsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_of_Reactants
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Notebook_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotebook_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Page_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPage_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterExperimentalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterExperimental
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterGraphicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterGraphic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterGraphic_PictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterGraphic_Picture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterProducts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterReactantsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterReactants
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Project_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reactant_SigFigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReactant_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReaction_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReaction_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Solvent_SigFigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolvent_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Volume_LabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Weight_LabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReactionsRow
            Get
                Return CType(Me.Rows(index),ReactionsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanging As ReactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanged As ReactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleting As ReactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleted As ReactionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReactionsRow(ByVal row As ReactionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddReactionsRow( _
                    ByVal _Date As Date,  _
                    ByVal Density_SigFig As Short,  _
                    ByVal Experimental As String,  _
                    ByVal ExperimentalRTF As String,  _
                    ByVal Find_No As Short,  _
                    ByVal Format_String2 As String,  _
                    ByVal Graphic() As Byte,  _
                    ByVal Graphic_Picture() As Byte,  _
                    ByVal HeightForExpGraphic As Short,  _
                    ByVal Input_Grams As String,  _
                    ByVal Input_mLs_not_Grms As Short,  _
                    ByVal InputGrams_Index As Short,  _
                    ByVal Moles_Label As Short,  _
                    ByVal No_of_Products As Short,  _
                    ByVal No_of_Reactants As Short,  _
                    ByVal Notebook_Number As String,  _
                    ByVal Page_Number As Integer,  _
                    ByVal PrintPageBreakAfterExperimental As Short,  _
                    ByVal PrintPageBreakAfterGraphic As Short,  _
                    ByVal PrintPageBreakAfterGraphic_Picture As Short,  _
                    ByVal PrintPageBreakAfterProducts As Short,  _
                    ByVal PrintPageBreakAfterReactants As Short,  _
                    ByVal Project_Number As String,  _
                    ByVal Reactant_SigFig As Short,  _
                    ByVal Reaction_Name As String,  _
                    ByVal Reaction_No As Short,  _
                    ByVal Solvent_SigFig As Short,  _
                    ByVal Subject As String,  _
                    ByVal Volume_Label As Short,  _
                    ByVal Weight_Label As Short) As ReactionsRow
            Dim rowReactionsRow As ReactionsRow = CType(Me.NewRow,ReactionsRow)
            Dim columnValuesArray() As Object = New Object() {_Date, Density_SigFig, Experimental, ExperimentalRTF, Find_No, Format_String2, Graphic, Graphic_Picture, HeightForExpGraphic, Input_Grams, Input_mLs_not_Grms, InputGrams_Index, Moles_Label, No_of_Products, No_of_Reactants, Notebook_Number, Page_Number, Nothing, PrintPageBreakAfterExperimental, PrintPageBreakAfterGraphic, PrintPageBreakAfterGraphic_Picture, PrintPageBreakAfterProducts, PrintPageBreakAfterReactants, Project_Number, Reactant_SigFig, Reaction_Name, Reaction_No, Solvent_SigFig, Subject, Volume_Label, Weight_Label}
            rowReactionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReactionsRow)
            Return rowReactionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPrimaryKey(ByVal PrimaryKey As Integer) As ReactionsRow
            Return CType(Me.Rows.Find(New Object() {PrimaryKey}),ReactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReactionsDataTable = CType(MyBase.Clone,ReactionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReactionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDate = MyBase.Columns("Date")
            Me.columnDensity_SigFig = MyBase.Columns("Density SigFig")
            Me.columnExperimental = MyBase.Columns("Experimental")
            Me.columnExperimentalRTF = MyBase.Columns("ExperimentalRTF")
            Me.columnFind_No = MyBase.Columns("Find No")
            Me.columnFormat_String2 = MyBase.Columns("Format String2")
            Me.columnGraphic = MyBase.Columns("Graphic")
            Me.columnGraphic_Picture = MyBase.Columns("Graphic_Picture")
            Me.columnHeightForExpGraphic = MyBase.Columns("HeightForExpGraphic")
            Me.columnInput_Grams = MyBase.Columns("Input Grams")
            Me.columnInput_mLs_not_Grms = MyBase.Columns("Input mLs not Grms")
            Me.columnInputGrams_Index = MyBase.Columns("InputGrams Index")
            Me.columnMoles_Label = MyBase.Columns("Moles Label")
            Me.columnNo_of_Products = MyBase.Columns("No of Products")
            Me.columnNo_of_Reactants = MyBase.Columns("No of Reactants")
            Me.columnNotebook_Number = MyBase.Columns("Notebook Number")
            Me.columnPage_Number = MyBase.Columns("Page Number")
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            Me.columnPrintPageBreakAfterExperimental = MyBase.Columns("PrintPageBreakAfterExperimental")
            Me.columnPrintPageBreakAfterGraphic = MyBase.Columns("PrintPageBreakAfterGraphic")
            Me.columnPrintPageBreakAfterGraphic_Picture = MyBase.Columns("PrintPageBreakAfterGraphic_Picture")
            Me.columnPrintPageBreakAfterProducts = MyBase.Columns("PrintPageBreakAfterProducts")
            Me.columnPrintPageBreakAfterReactants = MyBase.Columns("PrintPageBreakAfterReactants")
            Me.columnProject_Number = MyBase.Columns("Project Number")
            Me.columnReactant_SigFig = MyBase.Columns("Reactant SigFig")
            Me.columnReaction_Name = MyBase.Columns("Reaction Name")
            Me.columnReaction_No = MyBase.Columns("Reaction No")
            Me.columnSolvent_SigFig = MyBase.Columns("Solvent SigFig")
            Me.columnSubject = MyBase.Columns("Subject")
            Me.columnVolume_Label = MyBase.Columns("Volume Label")
            Me.columnWeight_Label = MyBase.Columns("Weight Label")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnDensity_SigFig = New Global.System.Data.DataColumn("Density SigFig", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity_SigFig)
            Me.columnExperimental = New Global.System.Data.DataColumn("Experimental", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExperimental)
            Me.columnExperimentalRTF = New Global.System.Data.DataColumn("ExperimentalRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExperimentalRTF)
            Me.columnFind_No = New Global.System.Data.DataColumn("Find No", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFind_No)
            Me.columnFormat_String2 = New Global.System.Data.DataColumn("Format String2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormat_String2)
            Me.columnGraphic = New Global.System.Data.DataColumn("Graphic", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraphic)
            Me.columnGraphic_Picture = New Global.System.Data.DataColumn("Graphic_Picture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraphic_Picture)
            Me.columnHeightForExpGraphic = New Global.System.Data.DataColumn("HeightForExpGraphic", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeightForExpGraphic)
            Me.columnInput_Grams = New Global.System.Data.DataColumn("Input Grams", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInput_Grams)
            Me.columnInput_mLs_not_Grms = New Global.System.Data.DataColumn("Input mLs not Grms", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInput_mLs_not_Grms)
            Me.columnInputGrams_Index = New Global.System.Data.DataColumn("InputGrams Index", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInputGrams_Index)
            Me.columnMoles_Label = New Global.System.Data.DataColumn("Moles Label", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoles_Label)
            Me.columnNo_of_Products = New Global.System.Data.DataColumn("No of Products", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo_of_Products)
            Me.columnNo_of_Reactants = New Global.System.Data.DataColumn("No of Reactants", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo_of_Reactants)
            Me.columnNotebook_Number = New Global.System.Data.DataColumn("Notebook Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotebook_Number)
            Me.columnPage_Number = New Global.System.Data.DataColumn("Page Number", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPage_Number)
            Me.columnPrimaryKey = New Global.System.Data.DataColumn("PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryKey)
            Me.columnPrintPageBreakAfterExperimental = New Global.System.Data.DataColumn("PrintPageBreakAfterExperimental", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterExperimental)
            Me.columnPrintPageBreakAfterGraphic = New Global.System.Data.DataColumn("PrintPageBreakAfterGraphic", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterGraphic)
            Me.columnPrintPageBreakAfterGraphic_Picture = New Global.System.Data.DataColumn("PrintPageBreakAfterGraphic_Picture", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterGraphic_Picture)
            Me.columnPrintPageBreakAfterProducts = New Global.System.Data.DataColumn("PrintPageBreakAfterProducts", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterProducts)
            Me.columnPrintPageBreakAfterReactants = New Global.System.Data.DataColumn("PrintPageBreakAfterReactants", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterReactants)
            Me.columnProject_Number = New Global.System.Data.DataColumn("Project Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Number)
            Me.columnReactant_SigFig = New Global.System.Data.DataColumn("Reactant SigFig", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReactant_SigFig)
            Me.columnReaction_Name = New Global.System.Data.DataColumn("Reaction Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_Name)
            Me.columnReaction_No = New Global.System.Data.DataColumn("Reaction No", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_No)
            Me.columnSolvent_SigFig = New Global.System.Data.DataColumn("Solvent SigFig", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_SigFig)
            Me.columnSubject = New Global.System.Data.DataColumn("Subject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubject)
            Me.columnVolume_Label = New Global.System.Data.DataColumn("Volume Label", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume_Label)
            Me.columnWeight_Label = New Global.System.Data.DataColumn("Weight Label", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Label)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPrimaryKey}, true))
            Me.columnPrimaryKey.AutoIncrement = true
            Me.columnPrimaryKey.AllowDBNull = false
            Me.columnPrimaryKey.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewReactionsRow() As ReactionsRow
            Return CType(Me.NewRow,ReactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReactionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReactionsRowChangedEvent) Is Nothing) Then
                RaiseEvent ReactionsRowChanged(Me, New ReactionsRowChangeEvent(CType(e.Row,ReactionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReactionsRowChangingEvent) Is Nothing) Then
                RaiseEvent ReactionsRowChanging(Me, New ReactionsRowChangeEvent(CType(e.Row,ReactionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReactionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReactionsRowDeleted(Me, New ReactionsRowChangeEvent(CType(e.Row,ReactionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReactionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReactionsRowDeleting(Me, New ReactionsRowChangeEvent(CType(e.Row,ReactionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveReactionsRow(ByVal row As ReactionsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
