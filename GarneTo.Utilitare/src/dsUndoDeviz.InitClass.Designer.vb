Partial Public Class dsUndoDeviz
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsUndoDeviz"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsUndoDeviz.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableResursa = New ResursaDataTable()
        MyBase.Tables.Add(Me.tableResursa)
        Me.tableDeviz = New DevizDataTable()
        MyBase.Tables.Add(Me.tableDeviz)
        Me.tableGrupResursa = New GrupResursaDataTable()
        MyBase.Tables.Add(Me.tableGrupResursa)
        Me.tableLink_Deviz_GrupResursa = New Link_Deviz_GrupResursaDataTable()
        MyBase.Tables.Add(Me.tableLink_Deviz_GrupResursa)
        Me.tableLink_GrupResursa_Resursa = New Link_GrupResursa_ResursaDataTable()
        MyBase.Tables.Add(Me.tableLink_GrupResursa_Resursa)
        Me.tableGrupResursaParinti = New GrupResursaParintiDataTable()
        MyBase.Tables.Add(Me.tableGrupResursaParinti)
        Me.tableRecapitulatie = New RecapitulatieDataTable()
        MyBase.Tables.Add(Me.tableRecapitulatie)
        Me.tableIndici = New IndiciDataTable()
        MyBase.Tables.Add(Me.tableIndici)
        Me.tableParametriiNC_GrupResursa = New ParametriiNC_GrupResursaDataTable()
        MyBase.Tables.Add(Me.tableParametriiNC_GrupResursa)
        Me.tableValori_ParametriNC = New Valori_ParametriNCDataTable()
        MyBase.Tables.Add(Me.tableValori_ParametriNC)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_Resursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableResursa.codDevizColumn})
        Me.tableResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_GrupResursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn})
        Me.tableGrupResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_Link_Deviz_GrupResursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Deviz_GrupResursa.codDevizColumn})
        Me.tableLink_Deviz_GrupResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Link_Deviz_GrupResursa_GrupResursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn, Me.tableGrupResursa.codGrupResursaColumn, Me.tableGrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Deviz_GrupResursa.codDevizColumn, Me.tableLink_Deviz_GrupResursa.codGrupResursaColumn, Me.tableLink_Deviz_GrupResursa.PozitieInDevizColumn})
        Me.tableLink_Deviz_GrupResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursa_Link_GrupResursa_Resursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn, Me.tableGrupResursa.codGrupResursaColumn, Me.tableGrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursa_Resursa.codDevizColumn, Me.tableLink_GrupResursa_Resursa.codGrupResursaColumn, Me.tableLink_GrupResursa_Resursa.PozitieInDevizColumn})
        Me.tableLink_GrupResursa_Resursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Resursa_Link_GrupResursa_Resursa", New Global.System.Data.DataColumn() {Me.tableResursa.codDevizColumn, Me.tableResursa.codResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursa_Resursa.codDevizColumn, Me.tableLink_GrupResursa_Resursa.codResursaColumn})
        Me.tableLink_GrupResursa_Resursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursa_GrupResursaParinti", New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn, Me.tableGrupResursa.codGrupResursaColumn, Me.tableGrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParinti.codDevizColumn, Me.tableGrupResursaParinti.codGrupResursaColumn, Me.tableGrupResursaParinti.PozitieInDevizColumn})
        Me.tableGrupResursaParinti.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_Recapitulatie", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableRecapitulatie.codDevizColumn})
        Me.tableRecapitulatie.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Recapitulatie_Indici", New Global.System.Data.DataColumn() {Me.tableRecapitulatie.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableIndici.codDevizColumn})
        Me.tableIndici.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursa_ParametriiNC_GrupResursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn, Me.tableGrupResursa.codGrupResursaColumn, Me.tableGrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursa.codDevizColumn, Me.tableParametriiNC_GrupResursa.codGrupResursaColumn, Me.tableParametriiNC_GrupResursa.PozitieInDevizColumn})
        Me.tableParametriiNC_GrupResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ParametriiNC_GrupResursa_Valori_ParametriNC", New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursa.codParametruNCColumn, Me.tableParametriiNC_GrupResursa.codDevizColumn, Me.tableParametriiNC_GrupResursa.codGrupResursaColumn, Me.tableParametriiNC_GrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableValori_ParametriNC.codParametruNCColumn, Me.tableValori_ParametriNC.codDevizColumn, Me.tableValori_ParametriNC.codGrupResursaColumn, Me.tableValori_ParametriNC.PozitieInDevizColumn})
        Me.tableValori_ParametriNC.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_Deviz_Resursa = New Global.System.Data.DataRelation("FK_Deviz_Resursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableResursa.codDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_Deviz_Resursa)
        Me.relationFK_Deviz_GrupResursa = New Global.System.Data.DataRelation("FK_Deviz_GrupResursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_Deviz_GrupResursa)
        Me.relationFK_Deviz_Link_Deviz_GrupResursa = New Global.System.Data.DataRelation("FK_Deviz_Link_Deviz_GrupResursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Deviz_GrupResursa.codDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_Deviz_Link_Deviz_GrupResursa)
        Me.relationFK_Link_Deviz_GrupResursa_GrupResursa = New Global.System.Data.DataRelation("FK_Link_Deviz_GrupResursa_GrupResursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn, Me.tableGrupResursa.codGrupResursaColumn, Me.tableGrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Deviz_GrupResursa.codDevizColumn, Me.tableLink_Deviz_GrupResursa.codGrupResursaColumn, Me.tableLink_Deviz_GrupResursa.PozitieInDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_Link_Deviz_GrupResursa_GrupResursa)
        Me.relationFK_GrupResursa_Link_GrupResursa_Resursa = New Global.System.Data.DataRelation("FK_GrupResursa_Link_GrupResursa_Resursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn, Me.tableGrupResursa.codGrupResursaColumn, Me.tableGrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursa_Resursa.codDevizColumn, Me.tableLink_GrupResursa_Resursa.codGrupResursaColumn, Me.tableLink_GrupResursa_Resursa.PozitieInDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_GrupResursa_Link_GrupResursa_Resursa)
        Me.relationFK_Resursa_Link_GrupResursa_Resursa = New Global.System.Data.DataRelation("FK_Resursa_Link_GrupResursa_Resursa", New Global.System.Data.DataColumn() {Me.tableResursa.codDevizColumn, Me.tableResursa.codResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursa_Resursa.codDevizColumn, Me.tableLink_GrupResursa_Resursa.codResursaColumn}, false)
        Me.Relations.Add(Me.relationFK_Resursa_Link_GrupResursa_Resursa)
        Me.relationFK_GrupResursa_GrupResursaParinti = New Global.System.Data.DataRelation("FK_GrupResursa_GrupResursaParinti", New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn, Me.tableGrupResursa.codGrupResursaColumn, Me.tableGrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParinti.codDevizColumn, Me.tableGrupResursaParinti.codGrupResursaColumn, Me.tableGrupResursaParinti.PozitieInDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_GrupResursa_GrupResursaParinti)
        Me.relationFK_Deviz_Recapitulatie = New Global.System.Data.DataRelation("FK_Deviz_Recapitulatie", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableRecapitulatie.codDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_Deviz_Recapitulatie)
        Me.relationFK_Recapitulatie_Indici = New Global.System.Data.DataRelation("FK_Recapitulatie_Indici", New Global.System.Data.DataColumn() {Me.tableRecapitulatie.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableIndici.codDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_Recapitulatie_Indici)
        Me.relationFK_GrupResursa_ParametriiNC_GrupResursa = New Global.System.Data.DataRelation("FK_GrupResursa_ParametriiNC_GrupResursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa.codDevizColumn, Me.tableGrupResursa.codGrupResursaColumn, Me.tableGrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursa.codDevizColumn, Me.tableParametriiNC_GrupResursa.codGrupResursaColumn, Me.tableParametriiNC_GrupResursa.PozitieInDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_GrupResursa_ParametriiNC_GrupResursa)
        Me.relationFK_ParametriiNC_GrupResursa_Valori_ParametriNC = New Global.System.Data.DataRelation("FK_ParametriiNC_GrupResursa_Valori_ParametriNC", New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursa.codParametruNCColumn, Me.tableParametriiNC_GrupResursa.codDevizColumn, Me.tableParametriiNC_GrupResursa.codGrupResursaColumn, Me.tableParametriiNC_GrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableValori_ParametriNC.codParametruNCColumn, Me.tableValori_ParametriNC.codDevizColumn, Me.tableValori_ParametriNC.codGrupResursaColumn, Me.tableValori_ParametriNC.PozitieInDevizColumn}, false)
        Me.Relations.Add(Me.relationFK_ParametriiNC_GrupResursa_Valori_ParametriNC)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDeviz() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGrupResursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLink_Deviz_GrupResursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLink_GrupResursa_Resursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGrupResursaParinti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRecapitulatie() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeIndici() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeParametriiNC_GrupResursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeValori_ParametriNC() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsUndoDeviz = New dsUndoDeviz()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ResursaDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResursaRow)
        
        Private columncodDeviz As Global.System.Data.DataColumn
        
        Private columncodResursa As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Resursa"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codDevizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodDeviz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codResursaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodResursa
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResursaRow
            Get
                Return CType(Me.Rows(index),ResursaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ResursaRowChanging As ResursaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ResursaRowChanged As ResursaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ResursaRowDeleting As ResursaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ResursaRowDeleted As ResursaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddResursaRow(ByVal row As ResursaRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
