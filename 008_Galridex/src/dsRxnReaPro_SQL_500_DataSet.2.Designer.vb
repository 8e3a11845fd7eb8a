Partial Public Class dsRxnReaPro_SQL_500_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReactantsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReactantsRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactantsRowChanging As ReactantsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactantsRowChanged As ReactantsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactantsRowDeleting As ReactantsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactantsRowDeleted As ReactantsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReactantsRow(ByVal row As ReactantsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddReactantsRow( _
                    ByVal PrimaryKey As Integer,  _
                    ByVal parentReactionsRowByReactions_Reactants As ReactionsRow,  _
                    ByVal Reactant_Name As String,  _
                    ByVal Emp_Formula As String,  _
                    ByVal Emp_FormulaRTF As String,  _
                    ByVal Equivalents As String,  _
                    ByVal Density As String,  _
                    ByVal Dens_Conc_Wt As Integer,  _
                    ByVal Solvent_Vol As String,  _
                    ByVal Bind_Solvent As Integer,  _
                    ByVal Bind_to_Reactant As Integer,  _
                    ByVal Solvent_Name As String,  _
                    ByVal Solvent_Factor As Decimal,  _
                    ByVal Mole_Weight As Decimal,  _
                    ByVal millimoles As Decimal,  _
                    ByVal milliliters As Decimal,  _
                    ByVal grams As Decimal,  _
                    ByVal Solvent_VolWt_of_Sol As Integer,  _
                    ByVal Density_of_Solution As String,  _
                    ByVal VolWt_of_Solution As Decimal,  _
                    ByVal Solvent_Density As String,  _
                    ByVal Include_Reactant_Volume As Integer,  _
                    ByVal Include_Solvent_Volume As Integer,  _
                    ByVal Include_Reactant_Weight As Integer,  _
                    ByVal Include_Solvent_Weight As Integer,  _
                    ByVal Reactant_Number As Integer,  _
                    ByVal Reaction_PrimaryKey As Integer) As ReactantsRow
            Dim rowReactantsRow As ReactantsRow = CType(Me.NewRow,ReactantsRow)
            Dim columnValuesArray() As Object = New Object() {PrimaryKey, Nothing, Reactant_Name, Emp_Formula, Emp_FormulaRTF, Equivalents, Density, Dens_Conc_Wt, Solvent_Vol, Bind_Solvent, Bind_to_Reactant, Solvent_Name, Solvent_Factor, Mole_Weight, millimoles, milliliters, grams, Solvent_VolWt_of_Sol, Density_of_Solution, VolWt_of_Solution, Solvent_Density, Include_Reactant_Volume, Include_Solvent_Volume, Include_Reactant_Weight, Include_Solvent_Weight, Reactant_Number, Reaction_PrimaryKey}
            If (Not (parentReactionsRowByReactions_Reactants) Is Nothing) Then
                columnValuesArray(1) = parentReactionsRowByReactions_Reactants(1)
            End If
            rowReactantsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReactantsRow)
            Return rowReactantsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPrimaryKey(ByVal PrimaryKey As Integer) As ReactantsRow
            Return CType(Me.Rows.Find(New Object() {PrimaryKey}),ReactantsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReactantsDataTable = CType(MyBase.Clone,ReactantsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReactantsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            Me.columnReaction_Name = MyBase.Columns("Reaction Name")
            Me.columnReactant_Name = MyBase.Columns("Reactant Name")
            Me.columnEmp_Formula = MyBase.Columns("Emp Formula")
            Me.columnEmp_FormulaRTF = MyBase.Columns("Emp FormulaRTF")
            Me.columnEquivalents = MyBase.Columns("Equivalents")
            Me.columnDensity = MyBase.Columns("Density")
            Me.columnDens_Conc_Wt = MyBase.Columns("Dens Conc Wt")
            Me.columnSolvent_Vol = MyBase.Columns("Solvent Vol")
            Me.columnBind_Solvent = MyBase.Columns("Bind Solvent")
            Me.columnBind_to_Reactant = MyBase.Columns("Bind to Reactant")
            Me.columnSolvent_Name = MyBase.Columns("Solvent Name")
            Me.columnSolvent_Factor = MyBase.Columns("Solvent Factor")
            Me.columnMole_Weight = MyBase.Columns("Mole Weight")
            Me.columnmillimoles = MyBase.Columns("millimoles")
            Me.columnmilliliters = MyBase.Columns("milliliters")
            Me.columngrams = MyBase.Columns("grams")
            Me.columnSolvent_VolWt_of_Sol = MyBase.Columns("Solvent VolWt of Sol")
            Me.columnDensity_of_Solution = MyBase.Columns("Density of Solution")
            Me.columnVolWt_of_Solution = MyBase.Columns("VolWt of Solution")
            Me.columnSolvent_Density = MyBase.Columns("Solvent Density")
            Me.columnInclude_Reactant_Volume = MyBase.Columns("Include Reactant Volume")
            Me.columnInclude_Solvent_Volume = MyBase.Columns("Include Solvent Volume")
            Me.columnInclude_Reactant_Weight = MyBase.Columns("Include Reactant Weight")
            Me.columnInclude_Solvent_Weight = MyBase.Columns("Include Solvent Weight")
            Me.columnReactant_Number = MyBase.Columns("Reactant Number")
            Me.columnReaction_PrimaryKey = MyBase.Columns("Reaction PrimaryKey")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPrimaryKey = New Global.System.Data.DataColumn("PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryKey)
            Me.columnReaction_Name = New Global.System.Data.DataColumn("Reaction Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_Name)
            Me.columnReactant_Name = New Global.System.Data.DataColumn("Reactant Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReactant_Name)
            Me.columnEmp_Formula = New Global.System.Data.DataColumn("Emp Formula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmp_Formula)
            Me.columnEmp_FormulaRTF = New Global.System.Data.DataColumn("Emp FormulaRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmp_FormulaRTF)
            Me.columnEquivalents = New Global.System.Data.DataColumn("Equivalents", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalents)
            Me.columnDensity = New Global.System.Data.DataColumn("Density", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity)
            Me.columnDens_Conc_Wt = New Global.System.Data.DataColumn("Dens Conc Wt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDens_Conc_Wt)
            Me.columnSolvent_Vol = New Global.System.Data.DataColumn("Solvent Vol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_Vol)
            Me.columnBind_Solvent = New Global.System.Data.DataColumn("Bind Solvent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBind_Solvent)
            Me.columnBind_to_Reactant = New Global.System.Data.DataColumn("Bind to Reactant", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBind_to_Reactant)
            Me.columnSolvent_Name = New Global.System.Data.DataColumn("Solvent Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_Name)
            Me.columnSolvent_Factor = New Global.System.Data.DataColumn("Solvent Factor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_Factor)
            Me.columnMole_Weight = New Global.System.Data.DataColumn("Mole Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMole_Weight)
            Me.columnmillimoles = New Global.System.Data.DataColumn("millimoles", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmillimoles)
            Me.columnmilliliters = New Global.System.Data.DataColumn("milliliters", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmilliliters)
            Me.columngrams = New Global.System.Data.DataColumn("grams", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrams)
            Me.columnSolvent_VolWt_of_Sol = New Global.System.Data.DataColumn("Solvent VolWt of Sol", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_VolWt_of_Sol)
            Me.columnDensity_of_Solution = New Global.System.Data.DataColumn("Density of Solution", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity_of_Solution)
            Me.columnVolWt_of_Solution = New Global.System.Data.DataColumn("VolWt of Solution", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolWt_of_Solution)
            Me.columnSolvent_Density = New Global.System.Data.DataColumn("Solvent Density", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_Density)
            Me.columnInclude_Reactant_Volume = New Global.System.Data.DataColumn("Include Reactant Volume", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude_Reactant_Volume)
            Me.columnInclude_Solvent_Volume = New Global.System.Data.DataColumn("Include Solvent Volume", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude_Solvent_Volume)
            Me.columnInclude_Reactant_Weight = New Global.System.Data.DataColumn("Include Reactant Weight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude_Reactant_Weight)
            Me.columnInclude_Solvent_Weight = New Global.System.Data.DataColumn("Include Solvent Weight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude_Solvent_Weight)
            Me.columnReactant_Number = New Global.System.Data.DataColumn("Reactant Number", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReactant_Number)
            Me.columnReaction_PrimaryKey = New Global.System.Data.DataColumn("Reaction PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_PrimaryKey)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPrimaryKey}, true))
            Me.columnPrimaryKey.AllowDBNull = false
            Me.columnPrimaryKey.Unique = true
            Me.columnReaction_Name.MaxLength = 30
            Me.columnReactant_Name.MaxLength = 100
            Me.columnEmp_Formula.MaxLength = 30
            Me.columnEmp_FormulaRTF.MaxLength = 2147483647
            Me.columnEquivalents.MaxLength = 50
            Me.columnDensity.MaxLength = 50
            Me.columnSolvent_Vol.MaxLength = 50
            Me.columnSolvent_Name.MaxLength = 255
            Me.columnDensity_of_Solution.MaxLength = 50
            Me.columnSolvent_Density.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewReactantsRow() As ReactantsRow
            Return CType(Me.NewRow,ReactantsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReactantsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReactantsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReactantsRowChangedEvent) Is Nothing) Then
                RaiseEvent ReactantsRowChanged(Me, New ReactantsRowChangeEvent(CType(e.Row,ReactantsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReactantsRowChangingEvent) Is Nothing) Then
                RaiseEvent ReactantsRowChanging(Me, New ReactantsRowChangeEvent(CType(e.Row,ReactantsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReactantsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReactantsRowDeleted(Me, New ReactantsRowChangeEvent(CType(e.Row,ReactantsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReactantsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReactantsRowDeleting(Me, New ReactantsRowChangeEvent(CType(e.Row,ReactantsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveReactantsRow(ByVal row As ReactantsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsRxnReaPro_SQL_500_DataSet = New dsRxnReaPro_SQL_500_DataSet()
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
            attribute2.FixedValue = "ReactantsDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReactionsRow)
        
        Private columnPrimaryKey As Global.System.Data.DataColumn
        
        Private columnReaction_Name As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnInput_Grams As Global.System.Data.DataColumn
        
        Private columnNo_of_Reactants As Global.System.Data.DataColumn
        
        Private columnInputGrams_Index As Global.System.Data.DataColumn
        
        Private columnInput_mLs_not_Grms As Global.System.Data.DataColumn
        
        Private columnNo_of_Products As Global.System.Data.DataColumn
        
        Private columnReactant_SigFig As Global.System.Data.DataColumn
        
        Private columnSolvent_SigFig As Global.System.Data.DataColumn
        
        Private columnDensity_SigFig As Global.System.Data.DataColumn
        
        Private columnWeight_Label As Global.System.Data.DataColumn
        
        Private columnVolume_Label As Global.System.Data.DataColumn
        
        Private columnMoles_Label As Global.System.Data.DataColumn
        
        Private columnReaction_No As Global.System.Data.DataColumn
        
        Private columnFind_No As Global.System.Data.DataColumn
        
        Private columnExperimental As Global.System.Data.DataColumn
        
        Private columnExperimentalRTF As Global.System.Data.DataColumn
        
        Private columnNotebook_Number As Global.System.Data.DataColumn
        
        Private columnPage_Number As Global.System.Data.DataColumn
        
        Private columnSubject As Global.System.Data.DataColumn
        
        Private columnProject_Number As Global.System.Data.DataColumn
        
        Private columnFormat_String2 As Global.System.Data.DataColumn
        
        Private columnGraphic As Global.System.Data.DataColumn
        
        Private columnGraphic_Picture As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterReactants As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterProducts As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterGraphic As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterGraphic_Picture As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterExperimental As Global.System.Data.DataColumn
        
        Private columnHeightForExpGraphic As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Reactions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
