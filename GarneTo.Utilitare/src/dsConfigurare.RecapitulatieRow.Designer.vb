Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CentValCatDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentValCatRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsConfigurare = New dsConfigurare
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CentValCatDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    Partial Public Class RecapitulatieRow
        Inherits Global.System.Data.DataRow

        Private tableRecapitulatie As RecapitulatieDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRecapitulatie = CType(Me.Table, RecapitulatieDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property codDeviz() As Long
            Get
                Return CType(Me(Me.tableRecapitulatie.codDevizColumn), Long)
            End Get
            Set(ByVal value As Long)
                Me(Me.tableRecapitulatie.codDevizColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property codRecapitulatie() As Long
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.codRecapitulatieColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codRecapitulatie' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableRecapitulatie.codRecapitulatieColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Denumire() As String
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.DenumireColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRecapitulatie.DenumireColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciGreutateMaterial_0() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_0' in table 'Recapitulatie' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciGreutateMaterial_1() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_1' in table 'Recapitulatie' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciGreutateMaterial_2() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_2' in table 'Recapitulatie' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciGreutateMaterial_3() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_3Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_3' in table 'Recapitulatie' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciManopera_0() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_0Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciManopera_0Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciManopera_1() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_1Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciManopera_1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
        Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciManopera_2() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_2Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciManopera_2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
        Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciManopera_3() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_3Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciManopera_3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciMaterial_0() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_0Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_0Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciMaterial_1() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_1Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciMaterial_2() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_2Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciMaterial_3() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_3Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciOreManopera_0() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_0Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_0Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciOreManopera_1() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_1Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciOreManopera_2() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_2Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciOreManopera_3() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_3Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciTransport_0() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_0Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciTransport_0Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciTransport_1() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_1Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciTransport_1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciTransport_2() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_2Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciTransport_2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciTransport_3() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_3Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciTransport_3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciUtilaj_0() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_0Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_0Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciUtilaj_1() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_1Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciUtilaj_2() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_2Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TotalIndiciUtilaj_3() As Double
            Get
                Try
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_3Column), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IscodRecapitulatieNull() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.codRecapitulatieColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetcodRecapitulatieNull()
            Me(Me.tableRecapitulatie.codRecapitulatieColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.DenumireColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetDenumireNull()
            Me(Me.tableRecapitulatie.DenumireColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTotalIndiciGreutateMaterial_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTotalIndiciGreutateMaterial_0Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTotalIndiciGreutateMaterial_1Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTotalIndiciGreutateMaterial_1Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTotalIndiciGreutateMaterial_2Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column)
        End Function

    End Class

End Class
