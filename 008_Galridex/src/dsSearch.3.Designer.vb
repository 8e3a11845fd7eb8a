Partial Public Class dsSearch
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReactionsRow)
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReactionsRow(ByVal row As ReactionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddReactionsRow(ByVal _Date As Date, ByVal Density_SigFig As Short, ByVal Experimental As String, ByVal ExperimentalRTF As String, ByVal Find_No As Short, ByVal Format_String2 As String, ByVal Graphic() As Byte, ByVal Graphic_Picture() As Byte, ByVal HeightForExpGraphic As Short, ByVal Input_Grams As String, ByVal Input_mLs_not_Grms As Short, ByVal InputGrams_Index As Short, ByVal Moles_Label As Short, ByVal No_of_Products As Short, ByVal No_of_Reactants As Short, ByVal Notebook_Number As String, ByVal Page_Number As Long, ByVal PrintPageBreakAfterExperimental As Short, ByVal PrintPageBreakAfterGraphic As Short, ByVal PrintPageBreakAfterGraphic_Picture As Short, ByVal PrintPageBreakAfterProducts As Short, ByVal PrintPageBreakAfterReactants As Short, ByVal Project_Number As String, ByVal Reactant_SigFig As Short, ByVal Reaction_Name As String, ByVal Reaction_No As Long, ByVal Solvent_SigFig As Short, ByVal Subject As String, ByVal Volume_Label As Short, ByVal Weight_Label As Short) As ReactionsRow
            Dim rowReactionsRow As ReactionsRow = CType(Me.NewRow,ReactionsRow)
            Dim columnValuesArray() As Object = New Object() {_Date, Density_SigFig, Experimental, ExperimentalRTF, Find_No, Format_String2, Graphic, Graphic_Picture, HeightForExpGraphic, Input_Grams, Input_mLs_not_Grms, InputGrams_Index, Moles_Label, No_of_Products, No_of_Reactants, Notebook_Number, Page_Number, Nothing, PrintPageBreakAfterExperimental, PrintPageBreakAfterGraphic, PrintPageBreakAfterGraphic_Picture, PrintPageBreakAfterProducts, PrintPageBreakAfterReactants, Project_Number, Reactant_SigFig, Reaction_Name, Reaction_No, Solvent_SigFig, Subject, Volume_Label, Weight_Label}
            rowReactionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReactionsRow)
            Return rowReactionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPrimaryKey(ByVal PrimaryKey As Long) As ReactionsRow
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
            Me.column_Date = MyBase.Columns("Date")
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
            Me.column_Date = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_Date)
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
            Me.columnPage_Number = New Global.System.Data.DataColumn("Page Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPage_Number)
            Me.columnPrimaryKey = New Global.System.Data.DataColumn("PrimaryKey", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnReaction_No = New Global.System.Data.DataColumn("Reaction No", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSearch = New dsSearch()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReactionsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableProducts As ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProducts = CType(Me.Table,ProductsDataTable)
        End Sub
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrimaryKey() As Long
            Get
                Return CType(Me(Me.tableProducts.PrimaryKeyColumn),Long)
            End Get
            Set
                Me(Me.tableProducts.PrimaryKeyColumn) = value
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
        
    End Class
    
End Class
