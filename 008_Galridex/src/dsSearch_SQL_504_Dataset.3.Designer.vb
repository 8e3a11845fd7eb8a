Partial Public Class dsSearch_SQL_504_Dataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReactionsRow)
        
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
        Public ReadOnly Property InputGrams_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInputGrams_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Input_mLs_not_GrmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInput_mLs_not_Grms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property No_of_ProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_of_Products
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
        Public ReadOnly Property Solvent_SigFigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolvent_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Density_SigFigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity_SigFig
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Volume_LabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Moles_LabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoles_Label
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
        Public ReadOnly Property Find_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFind_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExperimentalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExperimental
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExperimentalRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExperimentalRTF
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
        Public ReadOnly Property SubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubject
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
        Public ReadOnly Property Format_String2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormat_String2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GraphicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraphic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Graphic_PictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraphic_Picture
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
        Public ReadOnly Property PrintPageBreakAfterProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterProducts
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
        Public ReadOnly Property PrintPageBreakAfterExperimentalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterExperimental
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeightForExpGraphicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeightForExpGraphic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_List1_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFind_List1_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_List2_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFind_List2_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_List3_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFind_List3_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_List4_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFind_List4_No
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReactionsRow(ByVal row As ReactionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddReactionsRow( _
                    ByVal PrimaryKey As Integer,  _
                    ByVal Reaction_Name As String,  _
                    ByVal _Date As Date,  _
                    ByVal Input_Grams As String,  _
                    ByVal No_of_Reactants As Integer,  _
                    ByVal InputGrams_Index As Integer,  _
                    ByVal Input_mLs_not_Grms As Integer,  _
                    ByVal No_of_Products As Integer,  _
                    ByVal Reactant_SigFig As Integer,  _
                    ByVal Solvent_SigFig As Integer,  _
                    ByVal Density_SigFig As Integer,  _
                    ByVal Weight_Label As Integer,  _
                    ByVal Volume_Label As Integer,  _
                    ByVal Moles_Label As Integer,  _
                    ByVal Reaction_No As Long,  _
                    ByVal Find_No As Integer,  _
                    ByVal Experimental As String,  _
                    ByVal ExperimentalRTF As String,  _
                    ByVal Notebook_Number As String,  _
                    ByVal Page_Number As Long,  _
                    ByVal Subject As String,  _
                    ByVal Project_Number As String,  _
                    ByVal Format_String2 As String,  _
                    ByVal Graphic() As Byte,  _
                    ByVal Graphic_Picture() As Byte,  _
                    ByVal PrintPageBreakAfterReactants As Integer,  _
                    ByVal PrintPageBreakAfterProducts As Integer,  _
                    ByVal PrintPageBreakAfterGraphic As Integer,  _
                    ByVal PrintPageBreakAfterGraphic_Picture As Integer,  _
                    ByVal PrintPageBreakAfterExperimental As Integer,  _
                    ByVal HeightForExpGraphic As Integer,  _
                    ByVal Find_List1_No As Integer,  _
                    ByVal Find_List2_No As Integer,  _
                    ByVal Find_List3_No As Integer,  _
                    ByVal Find_List4_No As Integer) As ReactionsRow
            Dim rowReactionsRow As ReactionsRow = CType(Me.NewRow,ReactionsRow)
            Dim columnValuesArray() As Object = New Object() {PrimaryKey, Reaction_Name, _Date, Input_Grams, No_of_Reactants, InputGrams_Index, Input_mLs_not_Grms, No_of_Products, Reactant_SigFig, Solvent_SigFig, Density_SigFig, Weight_Label, Volume_Label, Moles_Label, Reaction_No, Find_No, Experimental, ExperimentalRTF, Notebook_Number, Page_Number, Subject, Project_Number, Format_String2, Graphic, Graphic_Picture, PrintPageBreakAfterReactants, PrintPageBreakAfterProducts, PrintPageBreakAfterGraphic, PrintPageBreakAfterGraphic_Picture, PrintPageBreakAfterExperimental, HeightForExpGraphic, Find_List1_No, Find_List2_No, Find_List3_No, Find_List4_No}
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
            Dim cln As ReactionsDataTable = CType(MyBase.Clone(),ReactionsDataTable)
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
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            Me.columnReaction_Name = MyBase.Columns("Reaction Name")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnInput_Grams = MyBase.Columns("Input Grams")
            Me.columnNo_of_Reactants = MyBase.Columns("No of Reactants")
            Me.columnInputGrams_Index = MyBase.Columns("InputGrams Index")
            Me.columnInput_mLs_not_Grms = MyBase.Columns("Input mLs not Grms")
            Me.columnNo_of_Products = MyBase.Columns("No of Products")
            Me.columnReactant_SigFig = MyBase.Columns("Reactant SigFig")
            Me.columnSolvent_SigFig = MyBase.Columns("Solvent SigFig")
            Me.columnDensity_SigFig = MyBase.Columns("Density SigFig")
            Me.columnWeight_Label = MyBase.Columns("Weight Label")
            Me.columnVolume_Label = MyBase.Columns("Volume Label")
            Me.columnMoles_Label = MyBase.Columns("Moles Label")
            Me.columnReaction_No = MyBase.Columns("Reaction No")
            Me.columnFind_No = MyBase.Columns("Find No")
            Me.columnExperimental = MyBase.Columns("Experimental")
            Me.columnExperimentalRTF = MyBase.Columns("ExperimentalRTF")
            Me.columnNotebook_Number = MyBase.Columns("Notebook Number")
            Me.columnPage_Number = MyBase.Columns("Page Number")
            Me.columnSubject = MyBase.Columns("Subject")
            Me.columnProject_Number = MyBase.Columns("Project Number")
            Me.columnFormat_String2 = MyBase.Columns("Format String2")
            Me.columnGraphic = MyBase.Columns("Graphic")
            Me.columnGraphic_Picture = MyBase.Columns("Graphic_Picture")
            Me.columnPrintPageBreakAfterReactants = MyBase.Columns("PrintPageBreakAfterReactants")
            Me.columnPrintPageBreakAfterProducts = MyBase.Columns("PrintPageBreakAfterProducts")
            Me.columnPrintPageBreakAfterGraphic = MyBase.Columns("PrintPageBreakAfterGraphic")
            Me.columnPrintPageBreakAfterGraphic_Picture = MyBase.Columns("PrintPageBreakAfterGraphic_Picture")
            Me.columnPrintPageBreakAfterExperimental = MyBase.Columns("PrintPageBreakAfterExperimental")
            Me.columnHeightForExpGraphic = MyBase.Columns("HeightForExpGraphic")
            Me.columnFind_List1_No = MyBase.Columns("Find List1 No")
            Me.columnFind_List2_No = MyBase.Columns("Find List2 No")
            Me.columnFind_List3_No = MyBase.Columns("Find List3 No")
            Me.columnFind_List4_No = MyBase.Columns("Find List4 No")
        End Sub
        
    End Class
    
End Class
