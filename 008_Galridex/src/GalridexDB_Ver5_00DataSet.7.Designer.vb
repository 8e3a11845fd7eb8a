Option Strict Off
Option Explicit On

Partial Public Class GalridexDB_Ver5_00DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Reactions1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Reactions1Row)
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Reactions1Row
            Get
                Return CType(Me.Rows(index),Reactions1Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReactions1Row(ByVal row As Reactions1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddReactions1Row(ByVal PrimaryKey As Integer, ByVal Reaction_Name As String, ByVal _Date As Date, ByVal Input_Grams As String, ByVal No_of_Reactants As Integer, ByVal InputGrams_Index As Integer, ByVal Input_mLs_not_Grms As Integer, ByVal No_of_Products As Integer, ByVal Reactant_SigFig As Integer, ByVal Solvent_SigFig As Integer, ByVal Density_SigFig As Integer, ByVal Weight_Label As Integer, ByVal Volume_Label As Integer, ByVal Moles_Label As Integer, ByVal Reaction_No As Long, ByVal Find_No As Integer, ByVal Experimental As String, ByVal ExperimentalRTF As String, ByVal Notebook_Number As String, ByVal Page_Number As Long, ByVal Subject As String, ByVal Project_Number As String, ByVal Format_String2 As String, ByVal Graphic() As Byte, ByVal Graphic_Picture() As Byte, ByVal PrintPageBreakAfterReactants As Integer, ByVal PrintPageBreakAfterProducts As Integer, ByVal PrintPageBreakAfterGraphic As Integer, ByVal PrintPageBreakAfterGraphic_Picture As Integer, ByVal PrintPageBreakAfterExperimental As Integer, ByVal HeightForExpGraphic As Integer, ByVal Find_List1_No As Integer, ByVal Find_List2_No As Integer, ByVal Find_List3_No As Integer, ByVal Find_List4_No As Integer) As Reactions1Row
            Dim rowReactions1Row As Reactions1Row = CType(Me.NewRow,Reactions1Row)
            Dim columnValuesArray() As Object = New Object() {PrimaryKey, Reaction_Name, _Date, Input_Grams, No_of_Reactants, InputGrams_Index, Input_mLs_not_Grms, No_of_Products, Reactant_SigFig, Solvent_SigFig, Density_SigFig, Weight_Label, Volume_Label, Moles_Label, Reaction_No, Find_No, Experimental, ExperimentalRTF, Notebook_Number, Page_Number, Subject, Project_Number, Format_String2, Graphic, Graphic_Picture, PrintPageBreakAfterReactants, PrintPageBreakAfterProducts, PrintPageBreakAfterGraphic, PrintPageBreakAfterGraphic_Picture, PrintPageBreakAfterExperimental, HeightForExpGraphic, Find_List1_No, Find_List2_No, Find_List3_No, Find_List4_No}
            rowReactions1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowReactions1Row)
            Return rowReactions1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPrimaryKey(ByVal PrimaryKey As Integer) As Reactions1Row
            Return CType(Me.Rows.Find(New Object() {PrimaryKey}),Reactions1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Reactions1DataTable = CType(MyBase.Clone,Reactions1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Reactions1DataTable()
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPrimaryKey = New Global.System.Data.DataColumn("PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryKey)
            Me.columnReaction_Name = New Global.System.Data.DataColumn("Reaction Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_Name)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnInput_Grams = New Global.System.Data.DataColumn("Input Grams", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInput_Grams)
            Me.columnNo_of_Reactants = New Global.System.Data.DataColumn("No of Reactants", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo_of_Reactants)
            Me.columnInputGrams_Index = New Global.System.Data.DataColumn("InputGrams Index", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInputGrams_Index)
            Me.columnInput_mLs_not_Grms = New Global.System.Data.DataColumn("Input mLs not Grms", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInput_mLs_not_Grms)
            Me.columnNo_of_Products = New Global.System.Data.DataColumn("No of Products", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo_of_Products)
            Me.columnReactant_SigFig = New Global.System.Data.DataColumn("Reactant SigFig", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReactant_SigFig)
            Me.columnSolvent_SigFig = New Global.System.Data.DataColumn("Solvent SigFig", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_SigFig)
            Me.columnDensity_SigFig = New Global.System.Data.DataColumn("Density SigFig", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity_SigFig)
            Me.columnWeight_Label = New Global.System.Data.DataColumn("Weight Label", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Label)
            Me.columnVolume_Label = New Global.System.Data.DataColumn("Volume Label", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume_Label)
            Me.columnMoles_Label = New Global.System.Data.DataColumn("Moles Label", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoles_Label)
            Me.columnReaction_No = New Global.System.Data.DataColumn("Reaction No", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_No)
            Me.columnFind_No = New Global.System.Data.DataColumn("Find No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFind_No)
            Me.columnExperimental = New Global.System.Data.DataColumn("Experimental", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExperimental)
            Me.columnExperimentalRTF = New Global.System.Data.DataColumn("ExperimentalRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExperimentalRTF)
            Me.columnNotebook_Number = New Global.System.Data.DataColumn("Notebook Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotebook_Number)
            Me.columnPage_Number = New Global.System.Data.DataColumn("Page Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPage_Number)
            Me.columnSubject = New Global.System.Data.DataColumn("Subject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubject)
            Me.columnProject_Number = New Global.System.Data.DataColumn("Project Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Number)
            Me.columnFormat_String2 = New Global.System.Data.DataColumn("Format String2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormat_String2)
            Me.columnGraphic = New Global.System.Data.DataColumn("Graphic", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraphic)
            Me.columnGraphic_Picture = New Global.System.Data.DataColumn("Graphic_Picture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraphic_Picture)
            Me.columnPrintPageBreakAfterReactants = New Global.System.Data.DataColumn("PrintPageBreakAfterReactants", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterReactants)
            Me.columnPrintPageBreakAfterProducts = New Global.System.Data.DataColumn("PrintPageBreakAfterProducts", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterProducts)
            Me.columnPrintPageBreakAfterGraphic = New Global.System.Data.DataColumn("PrintPageBreakAfterGraphic", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterGraphic)
            Me.columnPrintPageBreakAfterGraphic_Picture = New Global.System.Data.DataColumn("PrintPageBreakAfterGraphic_Picture", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterGraphic_Picture)
            Me.columnPrintPageBreakAfterExperimental = New Global.System.Data.DataColumn("PrintPageBreakAfterExperimental", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintPageBreakAfterExperimental)
            Me.columnHeightForExpGraphic = New Global.System.Data.DataColumn("HeightForExpGraphic", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeightForExpGraphic)
            Me.columnFind_List1_No = New Global.System.Data.DataColumn("Find List1 No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFind_List1_No)
            Me.columnFind_List2_No = New Global.System.Data.DataColumn("Find List2 No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFind_List2_No)
            Me.columnFind_List3_No = New Global.System.Data.DataColumn("Find List3 No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFind_List3_No)
            Me.columnFind_List4_No = New Global.System.Data.DataColumn("Find List4 No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFind_List4_No)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPrimaryKey}, true))
            Me.columnPrimaryKey.AllowDBNull = false
            Me.columnPrimaryKey.Unique = true
            Me.columnReaction_Name.MaxLength = 30
            Me.columnInput_Grams.MaxLength = 50
            Me.columnExperimental.MaxLength = 2147483647
            Me.columnExperimentalRTF.MaxLength = 2147483647
            Me.columnNotebook_Number.MaxLength = 30
            Me.columnSubject.MaxLength = 2147483647
            Me.columnProject_Number.MaxLength = 100
            Me.columnFormat_String2.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewReactions1Row() As Reactions1Row
            Return CType(Me.NewRow,Reactions1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Reactions1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Reactions1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Reactions1RowChangedEvent) Is Nothing) Then
                RaiseEvent Reactions1RowChanged(Me, New Reactions1RowChangeEvent(CType(e.Row,Reactions1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Reactions1RowChangingEvent) Is Nothing) Then
                RaiseEvent Reactions1RowChanging(Me, New Reactions1RowChangeEvent(CType(e.Row,Reactions1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Reactions1RowDeletedEvent) Is Nothing) Then
                RaiseEvent Reactions1RowDeleted(Me, New Reactions1RowChangeEvent(CType(e.Row,Reactions1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Reactions1RowDeletingEvent) Is Nothing) Then
                RaiseEvent Reactions1RowDeleting(Me, New Reactions1RowChangeEvent(CType(e.Row,Reactions1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveReactions1Row(ByVal row As Reactions1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As GalridexDB_Ver5_00DataSet = New GalridexDB_Ver5_00DataSet()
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
            attribute2.FixedValue = "Reactions1DataTable"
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
    
End Class
