Namespace dsConfigurareTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class RecapitulatieTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Recapitulatie"
            tableMapping.ColumnMappings.Add("codDeviz", "codDeviz")
            tableMapping.ColumnMappings.Add("codRecapitulatie", "codRecapitulatie")
            tableMapping.ColumnMappings.Add("Denumire", "Denumire")
            tableMapping.ColumnMappings.Add("TotalIndiciGreutateMaterial_0", "TotalIndiciGreutateMaterial_0")
            tableMapping.ColumnMappings.Add("TotalIndiciGreutateMaterial_1", "TotalIndiciGreutateMaterial_1")
            tableMapping.ColumnMappings.Add("TotalIndiciGreutateMaterial_2", "TotalIndiciGreutateMaterial_2")
            tableMapping.ColumnMappings.Add("TotalIndiciGreutateMaterial_3", "TotalIndiciGreutateMaterial_3")
            tableMapping.ColumnMappings.Add("TotalIndiciManopera_0", "TotalIndiciManopera_0")
            tableMapping.ColumnMappings.Add("TotalIndiciManopera_1", "TotalIndiciManopera_1")
            tableMapping.ColumnMappings.Add("TotalIndiciManopera_2", "TotalIndiciManopera_2")
            tableMapping.ColumnMappings.Add("TotalIndiciManopera_3", "TotalIndiciManopera_3")
            tableMapping.ColumnMappings.Add("TotalIndiciMaterial_0", "TotalIndiciMaterial_0")
            tableMapping.ColumnMappings.Add("TotalIndiciMaterial_1", "TotalIndiciMaterial_1")
            tableMapping.ColumnMappings.Add("TotalIndiciMaterial_2", "TotalIndiciMaterial_2")
            tableMapping.ColumnMappings.Add("TotalIndiciMaterial_3", "TotalIndiciMaterial_3")
            tableMapping.ColumnMappings.Add("TotalIndiciOreManopera_0", "TotalIndiciOreManopera_0")
            tableMapping.ColumnMappings.Add("TotalIndiciOreManopera_1", "TotalIndiciOreManopera_1")
            tableMapping.ColumnMappings.Add("TotalIndiciOreManopera_2", "TotalIndiciOreManopera_2")
            tableMapping.ColumnMappings.Add("TotalIndiciOreManopera_3", "TotalIndiciOreManopera_3")
            tableMapping.ColumnMappings.Add("TotalIndiciTransport_0", "TotalIndiciTransport_0")
            tableMapping.ColumnMappings.Add("TotalIndiciTransport_1", "TotalIndiciTransport_1")
            tableMapping.ColumnMappings.Add("TotalIndiciTransport_2", "TotalIndiciTransport_2")
            tableMapping.ColumnMappings.Add("TotalIndiciTransport_3", "TotalIndiciTransport_3")
            tableMapping.ColumnMappings.Add("TotalIndiciUtilaj_0", "TotalIndiciUtilaj_0")
            tableMapping.ColumnMappings.Add("TotalIndiciUtilaj_1", "TotalIndiciUtilaj_1")
            tableMapping.ColumnMappings.Add("TotalIndiciUtilaj_2", "TotalIndiciUtilaj_2")
            tableMapping.ColumnMappings.Add("TotalIndiciUtilaj_3", "TotalIndiciUtilaj_3")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Recapitulatie] WHERE (([codDeviz] = @Original_codDeviz) AND ((@IsNu"& _ 
                "ll_codRecapitulatie = 1 AND [codRecapitulatie] IS NULL) OR ([codRecapitulatie] ="& _ 
                " @Original_codRecapitulatie)) AND ((@IsNull_TotalIndiciGreutateMaterial_0 = 1 AN"& _ 
                "D [TotalIndiciGreutateMaterial_0] IS NULL) OR ([TotalIndiciGreutateMaterial_0] ="& _ 
                " @Original_TotalIndiciGreutateMaterial_0)) AND ((@IsNull_TotalIndiciGreutateMate"& _ 
                "rial_1 = 1 AND [TotalIndiciGreutateMaterial_1] IS NULL) OR ([TotalIndiciGreutateM"& _ 
                "aterial_1] = @Original_TotalIndiciGreutateMaterial_1)) AND ((@IsNull_TotalIndici"& _ 
                "GreutateMaterial_2 = 1 AND [TotalIndiciGreutateMaterial_2] IS NULL) OR ([TotalIn"& _ 
                "diciGreutateMaterial_2] = @Original_TotalIndiciGreutateMaterial_2)) AND ((@IsNul"& _ 
                "l_TotalIndiciGreutateMaterial_3 = 1 AND [TotalIndiciGreutateMaterial_3] IS NULL)"& _ 
                " OR ([TotalIndiciGreutateMaterial_3] = @Original_TotalIndiciGreutateMaterial_3)) "& _ 
                "AND ((@IsNull_TotalIndiciManopera_0 = 1 AND [TotalIndiciManopera_0] IS NULL) OR "& _ 
                "([TotalIndiciManopera_0] = @Original_TotalIndiciManopera_0)) AND ((@IsNull_Total"& _ 
                "IndiciManopera_1 = 1 AND [TotalIndiciManopera_1] IS NULL) OR ([TotalIndiciManope"& _ 
                "ra_1] = @Original_TotalIndiciManopera_1)) AND ((@IsNull_TotalIndiciManopera_2 = 1"& _ 
                " AND [TotalIndiciManopera_2] IS NULL) OR ([TotalIndiciManopera_2] = @Original_Tot"& _ 
                "alIndiciManopera_2)) AND ((@IsNull_TotalIndiciManopera_3 = 1 AND [TotalIndiciMano"& _ 
                "pera_3] IS NULL) OR ([TotalIndiciManopera_3] = @Original_TotalIndiciManopera_3)) "& _ 
                "AND ((@IsNull_TotalIndiciMaterial_0 = 1 AND [TotalIndiciMaterial_0] IS NULL) OR "& _ 
                "([TotalIndiciMaterial_0] = @Original_TotalIndiciMaterial_0)) AND ((@IsNull_Total"& _ 
                "IndiciMaterial_1 = 1 AND [TotalIndiciMaterial_1] IS NULL) OR ([TotalIndiciMateria"& _ 
                "l_1] = @Original_TotalIndiciMaterial_1)) AND ((@IsNull_TotalIndiciMaterial_2 = 1 "& _ 
                "AND [TotalIndiciMaterial_2] IS NULL) OR ([TotalIndiciMaterial_2] = @Original_Tota"& _ 
                "lIndiciMaterial_2)) AND ((@IsNull_TotalIndiciMaterial_3 = 1 AND [TotalIndiciMater"& _ 
                "ial_3] IS NULL) OR ([TotalIndiciMaterial_3] = @Original_TotalIndiciMaterial_3)) A"& _ 
                "ND ((@IsNull_TotalIndiciOreManopera_0 = 1 AND [TotalIndiciOreManopera_0] IS NULL"& _ 
                ") OR ([TotalIndiciOreManopera_0] = @Original_TotalIndiciOreManopera_0)) AND ((@I"& _ 
                "sNull_TotalIndiciOreManopera_1 = 1 AND [TotalIndiciOreManopera_1] IS NULL) OR (["& _ 
                "TotalIndiciOreManopera_1] = @Original_TotalIndiciOreManopera_1)) AND ((@IsNull_T"& _ 
                "otalIndiciOreManopera_2 = 1 AND [TotalIndiciOreManopera_2] IS NULL) OR ([TotalIn"& _ 
                "diciOreManopera_2] = @Original_TotalIndiciOreManopera_2)) AND ((@IsNull_TotalIndi"& _ 
                "ciOreManopera_3 = 1 AND [TotalIndiciOreManopera_3] IS NULL) OR ([TotalIndiciOreM"& _ 
                "anopera_3] = @Original_TotalIndiciOreManopera_3)) AND ((@IsNull_TotalIndiciTransp"& _ 
                "ort_0 = 1 AND [TotalIndiciTransport_0] IS NULL) OR ([TotalIndiciTransport_0] = @"& _ 
                "Original_TotalIndiciTransport_0)) AND ((@IsNull_TotalIndiciTransport_1 = 1 AND [T"& _ 
                "otalIndiciTransport_1] IS NULL) OR ([TotalIndiciTransport_1] = @Original_TotalInd"& _ 
                "iciTransport_1)) AND ((@IsNull_TotalIndiciTransport_2 = 1 AND [TotalIndiciTransp"& _ 
                "ort_2] IS NULL) OR ([TotalIndiciTransport_2] = @Original_TotalIndiciTransport_2))"& _ 
                " AND ((@IsNull_TotalIndiciTransport_3 = 1 AND [TotalIndiciTransport_3] IS NULL) "& _ 
                "OR ([TotalIndiciTransport_3] = @Original_TotalIndiciTransport_3)) AND ((@IsNull_T"& _ 
                "otalIndiciUtilaj_0 = 1 AND [TotalIndiciUtilaj_0] IS NULL) OR ([TotalIndiciUtilaj_"& _ 
                "0] = @Original_TotalIndiciUtilaj_0)) AND ((@IsNull_TotalIndiciUtilaj_1 = 1 AND ["& _ 
                "TotalIndiciUtilaj_1] IS NULL) OR ([TotalIndiciUtilaj_1] = @Original_TotalIndiciUt"& _ 
                "ilaj_1)) AND ((@IsNull_TotalIndiciUtilaj_2 = 1 AND [TotalIndiciUtilaj_2] IS NULL"& _ 
                ") OR ([TotalIndiciUtilaj_2] = @Original_TotalIndiciUtilaj_2)) AND ((@IsNull_Tota"& _ 
                "lIndiciUtilaj_3 = 1 AND [TotalIndiciUtilaj_3] IS NULL) OR ([TotalIndiciUtilaj_3]"& _ 
                " = @Original_TotalIndiciUtilaj_3)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codDeviz", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_codRecapitulatie", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codRecapitulatie", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codRecapitulatie", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codRecapitulatie", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciGreutateMaterial_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciGreutateMaterial_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciGreutateMaterial_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciGreutateMaterial_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciGreutateMaterial_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciGreutateMaterial_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciGreutateMaterial_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciGreutateMaterial_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciManopera_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciManopera_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciManopera_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciManopera_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciManopera_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciManopera_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciManopera_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciManopera_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciMaterial_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciMaterial_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciMaterial_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciMaterial_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciMaterial_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciMaterial_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciMaterial_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciMaterial_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciOreManopera_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciOreManopera_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciOreManopera_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciOreManopera_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciOreManopera_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciOreManopera_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciOreManopera_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciOreManopera_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciTransport_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciTransport_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciTransport_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciTransport_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciTransport_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciTransport_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciTransport_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciTransport_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciUtilaj_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciUtilaj_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciUtilaj_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciUtilaj_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciUtilaj_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciUtilaj_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciUtilaj_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciUtilaj_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Recapitulatie] ([codDeviz], [codRecapitulatie], [Denumire], [TotalIn"& _ 
                "diciGreutateMaterial_0], [TotalIndiciGreutateMaterial_1], [TotalIndiciGreutateMa"& _ 
                "terial_2], [TotalIndiciGreutateMaterial_3], [TotalIndiciManopera_0], [TotalIndic"& _ 
                "iManopera_1], [TotalIndiciManopera_2], [TotalIndiciManopera_3], [TotalIndiciMate"& _ 
                "rial_0], [TotalIndiciMaterial_1], [TotalIndiciMaterial_2], [TotalIndiciMaterial_"& _ 
                "3], [TotalIndiciOreManopera_0], [TotalIndiciOreManopera_1], [TotalIndiciOreManope"& _ 
                "ra_2], [TotalIndiciOreManopera_3], [TotalIndiciTransport_0], [TotalIndiciTranspor"& _ 
                "t_1], [TotalIndiciTransport_2], [TotalIndiciTransport_3], [TotalIndiciUtilaj_0], "& _ 
                "[TotalIndiciUtilaj_1], [TotalIndiciUtilaj_2], [TotalIndiciUtilaj_3]) VALUES (@co"& _ 
                "dDeviz, @codRecapitulatie, @Denumire, @TotalIndiciGreutateMaterial_0, @TotalIndi"& _ 
                "ciGreutateMaterial_1, @TotalIndiciGreutateMaterial_2, @TotalIndiciGreutateMateri"& _ 
                "al_3, @TotalIndiciManopera_0, @TotalIndiciManopera_1, @TotalIndiciManopera_2, @T"& _ 
                "otalIndiciManopera_3, @TotalIndiciMaterial_0, @TotalIndiciMaterial_1, @TotalIndic"& _ 
                "iMaterial_2, @TotalIndiciMaterial_3, @TotalIndiciOreManopera_0, @TotalIndiciOreM"& _ 
                "anopera_1, @TotalIndiciOreManopera_2, @TotalIndiciOreManopera_3, @TotalIndiciTran"& _ 
                "sport_0, @TotalIndiciTransport_1, @TotalIndiciTransport_2, @TotalIndiciTransport_"& _ 
                "3, @TotalIndiciUtilaj_0, @TotalIndiciUtilaj_1, @TotalIndiciUtilaj_2, @TotalIndici"& _ 
                "Utilaj_3);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT codDeviz, codRec"& _ 
                "apitulatie, Denumire, TotalIndiciGreutateMaterial_0, TotalIndiciGreutateMaterial"& _ 
                "_1, TotalIndiciGreutateMaterial_2, TotalIndiciGreutateMaterial_3, TotalIndiciMano"& _ 
                "pera_0, TotalIndiciManopera_1, TotalIndiciManopera_2, TotalIndiciManopera_3, Tota"& _ 
                "lIndiciMaterial_0, TotalIndiciMaterial_1, TotalIndiciMaterial_2, TotalIndiciMater"& _ 
                "ial_3, TotalIndiciOreManopera_0, TotalIndiciOreManopera_1, TotalIndiciOreManopera"& _ 
                "_2, TotalIndiciOreManopera_3, TotalIndiciTransport_0, TotalIndiciTransport_1, Tot"& _ 
                "alIndiciTransport_2, TotalIndiciTransport_3, TotalIndiciUtilaj_0, TotalIndiciUtil"& _ 
                "aj_1, TotalIndiciUtilaj_2, TotalIndiciUtilaj_3 FROM Recapitulatie WHERE (codDeviz"& _ 
                " = @codDeviz)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codDeviz", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codRecapitulatie", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codRecapitulatie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Denumire", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Denumire", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciGreutateMaterial_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciGreutateMaterial_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciGreutateMaterial_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciGreutateMaterial_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciManopera_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciManopera_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciManopera_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciManopera_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciMaterial_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciMaterial_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciMaterial_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciMaterial_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciOreManopera_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciOreManopera_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciOreManopera_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciOreManopera_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciTransport_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciTransport_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciTransport_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciTransport_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciUtilaj_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciUtilaj_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciUtilaj_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciUtilaj_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Recapitulatie] SET [codDeviz] = @codDeviz, [codRecapitulatie] = @codRecap"& _ 
                "itulatie, [Denumire] = @Denumire, [TotalIndiciGreutateMaterial_0] = @TotalIndici"& _ 
                "GreutateMaterial_0, [TotalIndiciGreutateMaterial_1] = @TotalIndiciGreutateMateri"& _ 
                "al_1, [TotalIndiciGreutateMaterial_2] = @TotalIndiciGreutateMaterial_2, [TotalInd"& _ 
                "iciGreutateMaterial_3] = @TotalIndiciGreutateMaterial_3, [TotalIndiciManopera_0]"& _ 
                " = @TotalIndiciManopera_0, [TotalIndiciManopera_1] = @TotalIndiciManopera_1, [Tot"& _ 
                "alIndiciManopera_2] = @TotalIndiciManopera_2, [TotalIndiciManopera_3] = @TotalInd"& _ 
                "iciManopera_3, [TotalIndiciMaterial_0] = @TotalIndiciMaterial_0, [TotalIndiciMate"& _ 
                "rial_1] = @TotalIndiciMaterial_1, [TotalIndiciMaterial_2] = @TotalIndiciMaterial_"& _ 
                "2, [TotalIndiciMaterial_3] = @TotalIndiciMaterial_3, [TotalIndiciOreManopera_0] ="& _ 
                " @TotalIndiciOreManopera_0, [TotalIndiciOreManopera_1] = @TotalIndiciOreManopera_"& _ 
                "1, [TotalIndiciOreManopera_2] = @TotalIndiciOreManopera_2, [TotalIndiciOreManoper"& _ 
                "a_3] = @TotalIndiciOreManopera_3, [TotalIndiciTransport_0] = @TotalIndiciTranspor"& _ 
                "t_0, [TotalIndiciTransport_1] = @TotalIndiciTransport_1, [TotalIndiciTransport_2]"& _ 
                " = @TotalIndiciTransport_2, [TotalIndiciTransport_3] = @TotalIndiciTransport_3, ["& _ 
                "TotalIndiciUtilaj_0] = @TotalIndiciUtilaj_0, [TotalIndiciUtilaj_1] = @TotalIndici"& _ 
                "Utilaj_1, [TotalIndiciUtilaj_2] = @TotalIndiciUtilaj_2, [TotalIndiciUtilaj_3] = @"& _ 
                "TotalIndiciUtilaj_3 WHERE (([codDeviz] = @Original_codDeviz) AND ((@IsNull_codRe"& _ 
                "capitulatie = 1 AND [codRecapitulatie] IS NULL) OR ([codRecapitulatie] = @Origin"& _ 
                "al_codRecapitulatie)) AND ((@IsNull_TotalIndiciGreutateMaterial_0 = 1 AND [Total"& _ 
                "IndiciGreutateMaterial_0] IS NULL) OR ([TotalIndiciGreutateMaterial_0] = @Origina"& _ 
                "l_TotalIndiciGreutateMaterial_0)) AND ((@IsNull_TotalIndiciGreutateMaterial_1 = 1"& _ 
                " AND [TotalIndiciGreutateMaterial_1] IS NULL) OR ([TotalIndiciGreutateMaterial_1]"& _ 
                " = @Original_TotalIndiciGreutateMaterial_1)) AND ((@IsNull_TotalIndiciGreutateMat"& _ 
                "erial_2 = 1 AND [TotalIndiciGreutateMaterial_2] IS NULL) OR ([TotalIndiciGreutate"& _ 
                "Material_2] = @Original_TotalIndiciGreutateMaterial_2)) AND ((@IsNull_TotalIndici"& _ 
                "GreutateMaterial_3 = 1 AND [TotalIndiciGreutateMaterial_3] IS NULL) OR ([TotalIn"& _ 
                "diciGreutateMaterial_3] = @Original_TotalIndiciGreutateMaterial_3)) AND ((@IsNull"& _ 
                "_TotalIndiciManopera_0 = 1 AND [TotalIndiciManopera_0] IS NULL) OR ([TotalIndiciM"& _ 
                "anopera_0] = @Original_TotalIndiciManopera_0)) AND ((@IsNull_TotalIndiciManopera_"& _ 
                "1 = 1 AND [TotalIndiciManopera_1] IS NULL) OR ([TotalIndiciManopera_1] = @Origin"& _ 
                "al_TotalIndiciManopera_1)) AND ((@IsNull_TotalIndiciManopera_2 = 1 AND [TotalIndi"& _ 
                "ciManopera_2] IS NULL) OR ([TotalIndiciManopera_2] = @Original_TotalIndiciManoper"& _ 
                "a_2)) AND ((@IsNull_TotalIndiciManopera_3 = 1 AND [TotalIndiciManopera_3] IS NULL"& _ 
                ") OR ([TotalIndiciManopera_3] = @Original_TotalIndiciManopera_3)) AND ((@IsNull_T"& _ 
                "otalIndiciMaterial_0 = 1 AND [TotalIndiciMaterial_0] IS NULL) OR ([TotalIndiciMa"& _ 
                "terial_0] = @Original_TotalIndiciMaterial_0)) AND ((@IsNull_TotalIndiciMaterial_1"& _ 
                " = 1 AND [TotalIndiciMaterial_1] IS NULL) OR ([TotalIndiciMaterial_1] = @Origina"& _ 
                "l_TotalIndiciMaterial_1)) AND ((@IsNull_TotalIndiciMaterial_2 = 1 AND [TotalIndic"& _ 
                "iMaterial_2] IS NULL) OR ([TotalIndiciMaterial_2] = @Original_TotalIndiciMaterial"& _ 
                "_2)) AND ((@IsNull_TotalIndiciMaterial_3 = 1 AND [TotalIndiciMaterial_3] IS NULL)"& _ 
                " OR ([TotalIndiciMaterial_3] = @Original_TotalIndiciMaterial_3)) AND ((@IsNull_To"& _ 
                "talIndiciOreManopera_0 = 1 AND [TotalIndiciOreManopera_0] IS NULL) OR ([TotalInd"& _ 
                "iciOreManopera_0] = @Original_TotalIndiciOreManopera_0)) AND ((@IsNull_TotalIndic"& _ 
                "iOreManopera_1 = 1 AND [TotalIndiciOreManopera_1] IS NULL) OR ([TotalIndiciOreMan"& _ 
                "opera_1] = @Original_TotalIndiciOreManopera_1)) AND ((@IsNull_TotalIndiciOreManop"& _ 
                "era_2 = 1 AND [TotalIndiciOreManopera_2] IS NULL) OR ([TotalIndiciOreManopera_2] "& _ 
                "= @Original_TotalIndiciOreManopera_2)) AND ((@IsNull_TotalIndiciOreManopera_3 = 1"& _ 
                " AND [TotalIndiciOreManopera_3] IS NULL) OR ([TotalIndiciOreManopera_3] = @Origin"& _ 
                "al_TotalIndiciOreManopera_3)) AND ((@IsNull_TotalIndiciTransport_0 = 1 AND [Total"& _ 
                "IndiciTransport_0] IS NULL) OR ([TotalIndiciTransport_0] = @Original_TotalIndiciT"& _ 
                "ransport_0)) AND ((@IsNull_TotalIndiciTransport_1 = 1 AND [TotalIndiciTransport_1"& _ 
                "] IS NULL) OR ([TotalIndiciTransport_1] = @Original_TotalIndiciTransport_1)) AND "& _ 
                "((@IsNull_TotalIndiciTransport_2 = 1 AND [TotalIndiciTransport_2] IS NULL) OR (["& _ 
                "TotalIndiciTransport_2] = @Original_TotalIndiciTransport_2)) AND ((@IsNull_Total"& _ 
                "IndiciTransport_3 = 1 AND [TotalIndiciTransport_3] IS NULL) OR ([TotalIndiciTran"& _ 
                "sport_3] = @Original_TotalIndiciTransport_3)) AND ((@IsNull_TotalIndiciUtilaj_0 ="& _ 
                " 1 AND [TotalIndiciUtilaj_0] IS NULL) OR ([TotalIndiciUtilaj_0] = @Original_Total"& _ 
                "IndiciUtilaj_0)) AND ((@IsNull_TotalIndiciUtilaj_1 = 1 AND [TotalIndiciUtilaj_1]"& _ 
                " IS NULL) OR ([TotalIndiciUtilaj_1] = @Original_TotalIndiciUtilaj_1)) AND ((@IsN"& _ 
                "ull_TotalIndiciUtilaj_2 = 1 AND [TotalIndiciUtilaj_2] IS NULL) OR ([TotalIndiciUt"& _ 
                "ilaj_2] = @Original_TotalIndiciUtilaj_2)) AND ((@IsNull_TotalIndiciUtilaj_3 = 1 A"& _ 
                "ND [TotalIndiciUtilaj_3] IS NULL) OR ([TotalIndiciUtilaj_3] = @Original_TotalIndi"& _ 
                "ciUtilaj_3)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT codDeviz, cod"& _ 
                "Recapitulatie, Denumire, TotalIndiciGreutateMaterial_0, TotalIndiciGreutateMater"& _ 
                "ial_1, TotalIndiciGreutateMaterial_2, TotalIndiciGreutateMaterial_3, TotalIndici"& _ 
                "Manopera_0, TotalIndiciManopera_1, TotalIndiciManopera_2, TotalIndiciManopera_3,"& _ 
                " TotalIndiciMaterial_0, TotalIndiciMaterial_1, TotalIndiciMaterial_2, TotalIndici"& _ 
                "Material_3, TotalIndiciOreManopera_0, TotalIndiciOreManopera_1, TotalIndiciOreMan"& _ 
                "opera_2, TotalIndiciOreManopera_3, TotalIndiciTransport_0, TotalIndiciTransport_1"& _ 
                ", TotalIndiciTransport_2, TotalIndiciTransport_3, TotalIndiciUtilaj_0, TotalIndic"& _ 
                "iUtilaj_1, TotalIndiciUtilaj_2, TotalIndiciUtilaj_3 FROM Recapitulatie WHERE (cod"& _ 
                "Deviz = @codDeviz)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codDeviz", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codRecapitulatie", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codRecapitulatie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Denumire", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Denumire", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciGreutateMaterial_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciGreutateMaterial_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciGreutateMaterial_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciGreutateMaterial_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciManopera_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciManopera_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciManopera_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciManopera_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciMaterial_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciMaterial_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciMaterial_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciMaterial_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciOreManopera_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciOreManopera_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciOreManopera_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciOreManopera_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciTransport_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciTransport_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciTransport_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciTransport_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciUtilaj_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_0", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciUtilaj_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciUtilaj_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalIndiciUtilaj_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codDeviz", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_codRecapitulatie", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codRecapitulatie", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codRecapitulatie", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codRecapitulatie", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciGreutateMaterial_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciGreutateMaterial_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciGreutateMaterial_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciGreutateMaterial_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciGreutateMaterial_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciGreutateMaterial_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciGreutateMaterial_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciGreutateMaterial_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciGreutateMaterial_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciManopera_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciManopera_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciManopera_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciManopera_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciManopera_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciManopera_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciManopera_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciManopera_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciManopera_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciMaterial_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciMaterial_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciMaterial_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciMaterial_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciMaterial_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciMaterial_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciMaterial_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciMaterial_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciMaterial_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciOreManopera_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciOreManopera_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciOreManopera_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciOreManopera_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciOreManopera_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciOreManopera_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciOreManopera_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciOreManopera_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciOreManopera_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciTransport_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciTransport_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciTransport_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciTransport_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciTransport_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciTransport_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciTransport_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciTransport_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciTransport_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciUtilaj_0", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_0", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciUtilaj_0", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_0", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciUtilaj_1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_1", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciUtilaj_1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciUtilaj_2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciUtilaj_2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TotalIndiciUtilaj_3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_3", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TotalIndiciUtilaj_3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalIndiciUtilaj_3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConexiuneDB
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT     Recapitulatie.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Recapitula"& _ 
                "tie"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsConfigurare.RecapitulatieDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As dsConfigurare.RecapitulatieDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsConfigurare.RecapitulatieDataTable = New dsConfigurare.RecapitulatieDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsConfigurare.RecapitulatieDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsConfigurare) As Integer
            Return Me.Adapter.Update(dataSet, "Recapitulatie")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_codDeviz As Long, ByVal Original_codRecapitulatie As Global.System.Nullable(Of Long), ByVal Original_TotalIndiciGreutateMaterial_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_3 As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_codDeviz,Long)
            If (Original_codRecapitulatie.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_codRecapitulatie.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciGreutateMaterial_0.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_TotalIndiciGreutateMaterial_0.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciGreutateMaterial_1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_TotalIndiciGreutateMaterial_1.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciGreutateMaterial_2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_TotalIndiciGreutateMaterial_2.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciGreutateMaterial_3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_TotalIndiciGreutateMaterial_3.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciManopera_0.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_TotalIndiciManopera_0.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciManopera_1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_TotalIndiciManopera_1.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciManopera_2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_TotalIndiciManopera_2.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciManopera_3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_TotalIndiciManopera_3.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciMaterial_0.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_TotalIndiciMaterial_0.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciMaterial_1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_TotalIndiciMaterial_1.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciMaterial_2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_TotalIndiciMaterial_2.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciMaterial_3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_TotalIndiciMaterial_3.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciOreManopera_0.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_TotalIndiciOreManopera_0.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciOreManopera_1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_TotalIndiciOreManopera_1.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciOreManopera_2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_TotalIndiciOreManopera_2.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciOreManopera_3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_TotalIndiciOreManopera_3.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciTransport_0.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_TotalIndiciTransport_0.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciTransport_1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_TotalIndiciTransport_1.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciTransport_2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(Original_TotalIndiciTransport_2.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciTransport_3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(Original_TotalIndiciTransport_3.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciUtilaj_0.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(Original_TotalIndiciUtilaj_0.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciUtilaj_1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(Original_TotalIndiciUtilaj_1.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciUtilaj_2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(Original_TotalIndiciUtilaj_2.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciUtilaj_3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(Original_TotalIndiciUtilaj_3.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal codDeviz As Long, ByVal codRecapitulatie As Global.System.Nullable(Of Long), ByVal Denumire As String, ByVal TotalIndiciGreutateMaterial_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_3 As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(codDeviz,Long)
            If (codRecapitulatie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(codRecapitulatie.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Denumire Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Denumire,String)
            End If
            If (TotalIndiciGreutateMaterial_0.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(TotalIndiciGreutateMaterial_0.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciGreutateMaterial_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(TotalIndiciGreutateMaterial_1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciGreutateMaterial_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(TotalIndiciGreutateMaterial_2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciGreutateMaterial_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(TotalIndiciGreutateMaterial_3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciManopera_0.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(TotalIndiciManopera_0.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciManopera_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(TotalIndiciManopera_1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciManopera_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(TotalIndiciManopera_2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciManopera_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(TotalIndiciManopera_3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciMaterial_0.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(TotalIndiciMaterial_0.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciMaterial_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(TotalIndiciMaterial_1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciMaterial_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(TotalIndiciMaterial_2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciMaterial_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(TotalIndiciMaterial_3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciOreManopera_0.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(TotalIndiciOreManopera_0.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciOreManopera_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(TotalIndiciOreManopera_1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciOreManopera_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(TotalIndiciOreManopera_2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciOreManopera_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(TotalIndiciOreManopera_3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciTransport_0.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(TotalIndiciTransport_0.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciTransport_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(TotalIndiciTransport_1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciTransport_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(TotalIndiciTransport_2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciTransport_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(TotalIndiciTransport_3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciUtilaj_0.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(TotalIndiciUtilaj_0.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciUtilaj_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(TotalIndiciUtilaj_1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciUtilaj_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(TotalIndiciUtilaj_2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciUtilaj_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(TotalIndiciUtilaj_3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal codDeviz As Long, ByVal codRecapitulatie As Global.System.Nullable(Of Long), ByVal Denumire As String, ByVal TotalIndiciGreutateMaterial_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_3 As Global.System.Nullable(Of Double), ByVal Original_codDeviz As Long, ByVal Original_codRecapitulatie As Global.System.Nullable(Of Long), ByVal Original_TotalIndiciGreutateMaterial_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_3 As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(codDeviz,Long)
            If (codRecapitulatie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(codRecapitulatie.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Denumire Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Denumire,String)
            End If
            If (TotalIndiciGreutateMaterial_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(TotalIndiciGreutateMaterial_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciGreutateMaterial_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(TotalIndiciGreutateMaterial_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciGreutateMaterial_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(TotalIndiciGreutateMaterial_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciGreutateMaterial_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(TotalIndiciGreutateMaterial_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciManopera_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(TotalIndiciManopera_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciManopera_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(TotalIndiciManopera_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciManopera_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(TotalIndiciManopera_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciManopera_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(TotalIndiciManopera_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciMaterial_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(TotalIndiciMaterial_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciMaterial_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(TotalIndiciMaterial_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciMaterial_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(TotalIndiciMaterial_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciMaterial_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(TotalIndiciMaterial_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciOreManopera_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(TotalIndiciOreManopera_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciOreManopera_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(TotalIndiciOreManopera_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciOreManopera_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(TotalIndiciOreManopera_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciOreManopera_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(TotalIndiciOreManopera_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciTransport_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(TotalIndiciTransport_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciTransport_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(TotalIndiciTransport_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciTransport_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(TotalIndiciTransport_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciTransport_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(TotalIndiciTransport_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciUtilaj_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(TotalIndiciUtilaj_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciUtilaj_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(TotalIndiciUtilaj_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciUtilaj_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(TotalIndiciUtilaj_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (TotalIndiciUtilaj_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(TotalIndiciUtilaj_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_codDeviz,Long)
            If (Original_codRecapitulatie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_codRecapitulatie.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciGreutateMaterial_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_TotalIndiciGreutateMaterial_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciGreutateMaterial_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_TotalIndiciGreutateMaterial_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciGreutateMaterial_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_TotalIndiciGreutateMaterial_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciGreutateMaterial_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_TotalIndiciGreutateMaterial_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciManopera_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_TotalIndiciManopera_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciManopera_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_TotalIndiciManopera_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciManopera_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Original_TotalIndiciManopera_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciManopera_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Original_TotalIndiciManopera_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciMaterial_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Original_TotalIndiciMaterial_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciMaterial_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Original_TotalIndiciMaterial_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciMaterial_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_TotalIndiciMaterial_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciMaterial_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Original_TotalIndiciMaterial_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciOreManopera_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Original_TotalIndiciOreManopera_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciOreManopera_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Original_TotalIndiciOreManopera_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciOreManopera_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Original_TotalIndiciOreManopera_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciOreManopera_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Original_TotalIndiciOreManopera_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciTransport_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Original_TotalIndiciTransport_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciTransport_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Original_TotalIndiciTransport_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciTransport_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Original_TotalIndiciTransport_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciTransport_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Original_TotalIndiciTransport_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciUtilaj_0.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(Original_TotalIndiciUtilaj_0.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciUtilaj_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Original_TotalIndiciUtilaj_1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciUtilaj_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Original_TotalIndiciUtilaj_2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Original_TotalIndiciUtilaj_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Original_TotalIndiciUtilaj_3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal codRecapitulatie As Global.System.Nullable(Of Long), ByVal Denumire As String, ByVal TotalIndiciGreutateMaterial_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciGreutateMaterial_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciManopera_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciMaterial_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciOreManopera_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciTransport_3 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_0 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_1 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_2 As Global.System.Nullable(Of Double), ByVal TotalIndiciUtilaj_3 As Global.System.Nullable(Of Double), ByVal Original_codDeviz As Long, ByVal Original_codRecapitulatie As Global.System.Nullable(Of Long), ByVal Original_TotalIndiciGreutateMaterial_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciGreutateMaterial_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciManopera_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciMaterial_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciOreManopera_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciTransport_3 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_0 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_1 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_2 As Global.System.Nullable(Of Double), ByVal Original_TotalIndiciUtilaj_3 As Global.System.Nullable(Of Double)) As Integer
            Return Me.Update(Original_codDeviz, codRecapitulatie, Denumire, TotalIndiciGreutateMaterial_0, TotalIndiciGreutateMaterial_1, TotalIndiciGreutateMaterial_2, TotalIndiciGreutateMaterial_3, TotalIndiciManopera_0, TotalIndiciManopera_1, TotalIndiciManopera_2, TotalIndiciManopera_3, TotalIndiciMaterial_0, TotalIndiciMaterial_1, TotalIndiciMaterial_2, TotalIndiciMaterial_3, TotalIndiciOreManopera_0, TotalIndiciOreManopera_1, TotalIndiciOreManopera_2, TotalIndiciOreManopera_3, TotalIndiciTransport_0, TotalIndiciTransport_1, TotalIndiciTransport_2, TotalIndiciTransport_3, TotalIndiciUtilaj_0, TotalIndiciUtilaj_1, TotalIndiciUtilaj_2, TotalIndiciUtilaj_3, Original_codDeviz, Original_codRecapitulatie, Original_TotalIndiciGreutateMaterial_0, Original_TotalIndiciGreutateMaterial_1, Original_TotalIndiciGreutateMaterial_2, Original_TotalIndiciGreutateMaterial_3, Original_TotalIndiciManopera_0, Original_TotalIndiciManopera_1, Original_TotalIndiciManopera_2, Original_TotalIndiciManopera_3, Original_TotalIndiciMaterial_0, Original_TotalIndiciMaterial_1, Original_TotalIndiciMaterial_2, Original_TotalIndiciMaterial_3, Original_TotalIndiciOreManopera_0, Original_TotalIndiciOreManopera_1, Original_TotalIndiciOreManopera_2, Original_TotalIndiciOreManopera_3, Original_TotalIndiciTransport_0, Original_TotalIndiciTransport_1, Original_TotalIndiciTransport_2, Original_TotalIndiciTransport_3, Original_TotalIndiciUtilaj_0, Original_TotalIndiciUtilaj_1, Original_TotalIndiciUtilaj_2, Original_TotalIndiciUtilaj_3)
        End Function
    End Class
    
End Namespace
