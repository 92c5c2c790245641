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
    Public Class Link_GrupResursa_ResursaTableAdapter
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
            tableMapping.DataSetTable = "Link_GrupResursa_Resursa"
            tableMapping.ColumnMappings.Add("Cantitate", "Cantitate")
            tableMapping.ColumnMappings.Add("CantitateBeneficiar", "CantitateBeneficiar")
            tableMapping.ColumnMappings.Add("codDeviz", "codDeviz")
            tableMapping.ColumnMappings.Add("codGrupResursa", "codGrupResursa")
            tableMapping.ColumnMappings.Add("codLista", "codLista")
            tableMapping.ColumnMappings.Add("codResursa", "codResursa")
            tableMapping.ColumnMappings.Add("DenumireLista", "DenumireLista")
            tableMapping.ColumnMappings.Add("DistantaParcursa", "DistantaParcursa")
            tableMapping.ColumnMappings.Add("FiltruResurse", "FiltruResurse")
            tableMapping.ColumnMappings.Add("FiltruUM", "FiltruUM")
            tableMapping.ColumnMappings.Add("FormulaCantitateNC", "FormulaCantitateNC")
            tableMapping.ColumnMappings.Add("IndexManopera", "IndexManopera")
            tableMapping.ColumnMappings.Add("IndexMaterial", "IndexMaterial")
            tableMapping.ColumnMappings.Add("IndexTransport", "IndexTransport")
            tableMapping.ColumnMappings.Add("IndexUtilaj", "IndexUtilaj")
            tableMapping.ColumnMappings.Add("PozitieImplicit", "PozitieImplicit")
            tableMapping.ColumnMappings.Add("PozitieInArticol", "PozitieInArticol")
            tableMapping.ColumnMappings.Add("PozitieInDeviz", "PozitieInDeviz")
            tableMapping.ColumnMappings.Add("SporManopera", "SporManopera")
            tableMapping.ColumnMappings.Add("SporMaterial", "SporMaterial")
            tableMapping.ColumnMappings.Add("SporTransport", "SporTransport")
            tableMapping.ColumnMappings.Add("SporUtilaj", "SporUtilaj")
            tableMapping.ColumnMappings.Add("Sursa", "Sursa")
            tableMapping.ColumnMappings.Add("TipBeneficiar", "TipBeneficiar")
            tableMapping.ColumnMappings.Add("UMLista", "UMLista")
            tableMapping.ColumnMappings.Add("InaltimeLinie", "InaltimeLinie")
            tableMapping.ColumnMappings.Add("InaltimeLinieSirCalcul", "InaltimeLinieSirCalcul")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Link_GrupResursa_Resursa] WHERE (((@IsNull_Cantitate = 1 AND [Cantit"& _ 
                "ate] IS NULL) OR ([Cantitate] = @Original_Cantitate)) AND ((@IsNull_CantitateBen"& _ 
                "eficiar = 1 AND [CantitateBeneficiar] IS NULL) OR ([CantitateBeneficiar] = @Orig"& _ 
                "inal_CantitateBeneficiar)) AND ([codDeviz] = @Original_codDeviz) AND ([codGrupRe"& _ 
                "sursa] = @Original_codGrupResursa) AND ((@IsNull_codLista = 1 AND [codLista] IS "& _ 
                "NULL) OR ([codLista] = @Original_codLista)) AND ([codResursa] = @Original_codRes"& _ 
                "ursa) AND ((@IsNull_DistantaParcursa = 1 AND [DistantaParcursa] IS NULL) OR ([Di"& _ 
                "stantaParcursa] = @Original_DistantaParcursa)) AND ((@IsNull_IndexManopera = 1 A"& _ 
                "ND [IndexManopera] IS NULL) OR ([IndexManopera] = @Original_IndexManopera)) AND "& _ 
                "((@IsNull_IndexMaterial = 1 AND [IndexMaterial] IS NULL) OR ([IndexMaterial] = @"& _ 
                "Original_IndexMaterial)) AND ((@IsNull_IndexTransport = 1 AND [IndexTransport] I"& _ 
                "S NULL) OR ([IndexTransport] = @Original_IndexTransport)) AND ((@IsNull_IndexUti"& _ 
                "laj = 1 AND [IndexUtilaj] IS NULL) OR ([IndexUtilaj] = @Original_IndexUtilaj)) A"& _ 
                "ND ((@IsNull_PozitieImplicit = 1 AND [PozitieImplicit] IS NULL) OR ([PozitieImpl"& _ 
                "icit] = @Original_PozitieImplicit)) AND ([PozitieInArticol] = @Original_PozitieI"& _ 
                "nArticol) AND ([PozitieInDeviz] = @Original_PozitieInDeviz) AND ((@IsNull_SporMa"& _ 
                "nopera = 1 AND [SporManopera] IS NULL) OR ([SporManopera] = @Original_SporManope"& _ 
                "ra)) AND ((@IsNull_SporMaterial = 1 AND [SporMaterial] IS NULL) OR ([SporMateria"& _ 
                "l] = @Original_SporMaterial)) AND ((@IsNull_SporTransport = 1 AND [SporTransport"& _ 
                "] IS NULL) OR ([SporTransport] = @Original_SporTransport)) AND ((@IsNull_SporUti"& _ 
                "laj = 1 AND [SporUtilaj] IS NULL) OR ([SporUtilaj] = @Original_SporUtilaj)) AND "& _ 
                "((@IsNull_TipBeneficiar = 1 AND [TipBeneficiar] IS NULL) OR ([TipBeneficiar] = @"& _ 
                "Original_TipBeneficiar)) AND ([InaltimeLinie] = @Original_InaltimeLinie) AND ([I"& _ 
                "naltimeLinieSirCalcul] = @Original_InaltimeLinieSirCalcul))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Cantitate", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cantitate", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cantitate", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cantitate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CantitateBeneficiar", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CantitateBeneficiar", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CantitateBeneficiar", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CantitateBeneficiar", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codDeviz", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codGrupResursa", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codGrupResursa", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_codLista", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codLista", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codLista", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codLista", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codResursa", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codResursa", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_DistantaParcursa", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DistantaParcursa", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DistantaParcursa", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DistantaParcursa", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IndexManopera", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexManopera", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IndexManopera", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexManopera", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IndexMaterial", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexMaterial", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IndexMaterial", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexMaterial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IndexTransport", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexTransport", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IndexTransport", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexTransport", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IndexUtilaj", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexUtilaj", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IndexUtilaj", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexUtilaj", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PozitieImplicit", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieImplicit", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PozitieImplicit", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieImplicit", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PozitieInArticol", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieInArticol", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PozitieInDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieInDeviz", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SporManopera", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporManopera", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SporManopera", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporManopera", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SporMaterial", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporMaterial", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SporMaterial", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporMaterial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SporTransport", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporTransport", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SporTransport", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporTransport", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SporUtilaj", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporUtilaj", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SporUtilaj", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporUtilaj", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TipBeneficiar", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipBeneficiar", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TipBeneficiar", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipBeneficiar", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_InaltimeLinie", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "InaltimeLinie", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_InaltimeLinieSirCalcul", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "InaltimeLinieSirCalcul", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Link_GrupResursa_Resursa] ([Cantitate], [CantitateBeneficiar], [codD"& _ 
                "eviz], [codGrupResursa], [codLista], [codResursa], [DenumireLista], [DistantaPar"& _ 
                "cursa], [FiltruResurse], [FiltruUM], [FormulaCantitateNC], [IndexManopera], [Ind"& _ 
                "exMaterial], [IndexTransport], [IndexUtilaj], [PozitieImplicit], [PozitieInArtic"& _ 
                "ol], [PozitieInDeviz], [SporManopera], [SporMaterial], [SporTransport], [SporUti"& _ 
                "laj], [Sursa], [TipBeneficiar], [UMLista], [InaltimeLinie], [InaltimeLinieSirCal"& _ 
                "cul]) VALUES (@Cantitate, @CantitateBeneficiar, @codDeviz, @codGrupResursa, @cod"& _ 
                "Lista, @codResursa, @DenumireLista, @DistantaParcursa, @FiltruResurse, @FiltruUM"& _ 
                ", @FormulaCantitateNC, @IndexManopera, @IndexMaterial, @IndexTransport, @IndexUt"& _ 
                "ilaj, @PozitieImplicit, @PozitieInArticol, @PozitieInDeviz, @SporManopera, @Spor"& _ 
                "Material, @SporTransport, @SporUtilaj, @Sursa, @TipBeneficiar, @UMLista, @Inaltim"& _ 
                "eLinie, @InaltimeLinieSirCalcul);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Cantitate, Cantitate"& _ 
                "Beneficiar, codDeviz, codGrupResursa, codLista, codResursa, DenumireLista, Dista"& _ 
                "ntaParcursa, FiltruResurse, FiltruUM, FormulaCantitateNC, IndexManopera, IndexMa"& _ 
                "terial, IndexTransport, IndexUtilaj, PozitieImplicit, PozitieInArticol, PozitieIn"& _ 
                "Deviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, TipBeneficia"& _ 
                "r, UMLista, InaltimeLinie, InaltimeLinieSirCalcul FROM Link_GrupResursa_Resursa "& _ 
                "WHERE (PozitieInArticol = @PozitieInArticol) AND (PozitieInDeviz = @PozitieInDev"& _ 
                "iz) AND (codDeviz = @codDeviz) AND (codGrupResursa = @codGrupResursa) AND (codRe"& _ 
                "sursa = @codResursa)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cantitate", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cantitate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CantitateBeneficiar", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CantitateBeneficiar", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codDeviz", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codGrupResursa", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codGrupResursa", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codLista", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codLista", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codResursa", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codResursa", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DenumireLista", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DenumireLista", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DistantaParcursa", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DistantaParcursa", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FiltruResurse", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FiltruResurse", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FiltruUM", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FiltruUM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FormulaCantitateNC", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FormulaCantitateNC", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IndexManopera", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexManopera", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IndexMaterial", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexMaterial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IndexTransport", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexTransport", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IndexUtilaj", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexUtilaj", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PozitieImplicit", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieImplicit", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PozitieInArticol", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieInArticol", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PozitieInDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieInDeviz", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SporManopera", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporManopera", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SporMaterial", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporMaterial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SporTransport", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporTransport", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SporUtilaj", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporUtilaj", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Sursa", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Sursa", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TipBeneficiar", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipBeneficiar", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UMLista", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UMLista", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@InaltimeLinie", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "InaltimeLinie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@InaltimeLinieSirCalcul", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "InaltimeLinieSirCalcul", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Link_GrupResursa_Resursa] SET [Cantitate] = @Cantitate, [CantitateBeneficia"& _ 
                "r] = @CantitateBeneficiar, [codDeviz] = @codDeviz, [codGrupResursa] = @codGrupRe"& _ 
                "sursa, [codLista] = @codLista, [codResursa] = @codResursa, [DenumireLista] = @De"& _ 
                "numireLista, [DistantaParcursa] = @DistantaParcursa, [FiltruResurse] = @FiltruRe"& _ 
                "surse, [FiltruUM] = @FiltruUM, [FormulaCantitateNC] = @FormulaCantitateNC, [Index"& _ 
                "Manopera] = @IndexManopera, [IndexMaterial] = @IndexMaterial, [IndexTransport] = "& _ 
                "@IndexTransport, [IndexUtilaj] = @IndexUtilaj, [PozitieImplicit] = @PozitieImpli"& _ 
                "cit, [PozitieInArticol] = @PozitieInArticol, [PozitieInDeviz] = @PozitieInDeviz,"& _ 
                " [SporManopera] = @SporManopera, [SporMaterial] = @SporMaterial, [SporTransport] "& _ 
                "= @SporTransport, [SporUtilaj] = @SporUtilaj, [Sursa] = @Sursa, [TipBeneficiar] "& _ 
                "= @TipBeneficiar, [UMLista] = @UMLista, [InaltimeLinie] = @InaltimeLinie, [Inalti"& _ 
                "meLinieSirCalcul] = @InaltimeLinieSirCalcul WHERE (((@IsNull_Cantitate = 1 AND ["& _ 
                "Cantitate] IS NULL) OR ([Cantitate] = @Original_Cantitate)) AND ((@IsNull_Cantita"& _ 
                "teBeneficiar = 1 AND [CantitateBeneficiar] IS NULL) OR ([CantitateBeneficiar] = "& _ 
                "@Original_CantitateBeneficiar)) AND ([codDeviz] = @Original_codDeviz) AND ([codG"& _ 
                "rupResursa] = @Original_codGrupResursa) AND ((@IsNull_codLista = 1 AND [codLista"& _ 
                "] IS NULL) OR ([codLista] = @Original_codLista)) AND ([codResursa] = @Original_c"& _ 
                "odResursa) AND ((@IsNull_DistantaParcursa = 1 AND [DistantaParcursa] IS NULL) OR"& _ 
                " ([DistantaParcursa] = @Original_DistantaParcursa)) AND ((@IsNull_IndexManopera "& _ 
                "= 1 AND [IndexManopera] IS NULL) OR ([IndexManopera] = @Original_IndexManopera))"& _ 
                " AND ((@IsNull_IndexMaterial = 1 AND [IndexMaterial] IS NULL) OR ([IndexMaterial"& _ 
                "] = @Original_IndexMaterial)) AND ((@IsNull_IndexTransport = 1 AND [IndexTranspo"& _ 
                "rt] IS NULL) OR ([IndexTransport] = @Original_IndexTransport)) AND ((@IsNull_Ind"& _ 
                "exUtilaj = 1 AND [IndexUtilaj] IS NULL) OR ([IndexUtilaj] = @Original_IndexUtila"& _ 
                "j)) AND ((@IsNull_PozitieImplicit = 1 AND [PozitieImplicit] IS NULL) OR ([Pozi"& _ 
                "tieImplicit] = @Original_PozitieImplicit)) AND ([PozitieInArticol] = @Original_P"& _ 
                "ozitieInArticol) AND ([PozitieInDeviz] = @Original_PozitieInDeviz) AND ((@IsNull"& _ 
                "_SporManopera = 1 AND [SporManopera] IS NULL) OR ([SporManopera] = @Original_Spo"& _ 
                "rManopera)) AND ((@IsNull_SporMaterial = 1 AND [SporMaterial] IS NULL) OR ([Spo"& _ 
                "rMaterial] = @Original_SporMaterial)) AND ((@IsNull_SporTransport = 1 AND [Spor"& _ 
                "Transport] IS NULL) OR ([SporTransport] = @Original_SporTransport)) AND ((@IsNul"& _ 
                "l_SporUtilaj = 1 AND [SporUtilaj] IS NULL) OR ([SporUtilaj] = @Original_SporUtil"& _ 
                "aj)) AND ((@IsNull_TipBeneficiar = 1 AND [TipBeneficiar] IS NULL) OR ([TipBenefi"& _ 
                "ciar] = @Original_TipBeneficiar)) AND ([InaltimeLinie] = @Original_InaltimeLinie"& _ 
                ") AND ([InaltimeLinieSirCalcul] = @Original_InaltimeLinieSirCalcul));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT C"& _ 
                "antitate, CantitateBeneficiar, codDeviz, codGrupResursa, codLista, codResursa, D"& _ 
                "enumireLista, DistantaParcursa, FiltruResurse, FiltruUM, FormulaCantitateNC, Inde"& _ 
                "xManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieImplicit, PozitieIn"& _ 
                "Articol, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, S"& _ 
                "ursa, TipBeneficiar, UMLista, InaltimeLinie, InaltimeLinieSirCalcul FROM Link_Gru"& _ 
                "pResursa_Resursa WHERE (PozitieInArticol = @PozitieInArticol) AND (PozitieInDeviz"& _ 
                " = @PozitieInDeviz) AND (codDeviz = @codDeviz) AND (codGrupResursa = @codGrupRes"& _ 
                "ursa) AND (codResursa = @codResursa)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cantitate", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cantitate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CantitateBeneficiar", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CantitateBeneficiar", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codDeviz", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codGrupResursa", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codGrupResursa", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codLista", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codLista", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codResursa", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codResursa", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DenumireLista", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DenumireLista", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DistantaParcursa", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DistantaParcursa", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FiltruResurse", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FiltruResurse", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FiltruUM", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FiltruUM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FormulaCantitateNC", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FormulaCantitateNC", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IndexManopera", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexManopera", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IndexMaterial", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexMaterial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IndexTransport", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexTransport", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IndexUtilaj", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexUtilaj", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PozitieImplicit", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieImplicit", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PozitieInArticol", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieInArticol", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PozitieInDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieInDeviz", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SporManopera", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporManopera", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SporMaterial", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporMaterial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SporTransport", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporTransport", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SporUtilaj", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporUtilaj", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Sursa", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Sursa", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TipBeneficiar", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipBeneficiar", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UMLista", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UMLista", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@InaltimeLinie", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "InaltimeLinie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@InaltimeLinieSirCalcul", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "InaltimeLinieSirCalcul", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Cantitate", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cantitate", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cantitate", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cantitate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CantitateBeneficiar", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CantitateBeneficiar", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CantitateBeneficiar", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CantitateBeneficiar", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codDeviz", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codGrupResursa", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codGrupResursa", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_codLista", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codLista", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codLista", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codLista", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codResursa", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codResursa", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_DistantaParcursa", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DistantaParcursa", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DistantaParcursa", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DistantaParcursa", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IndexManopera", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexManopera", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IndexManopera", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexManopera", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IndexMaterial", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexMaterial", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IndexMaterial", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexMaterial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IndexTransport", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexTransport", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IndexTransport", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexTransport", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IndexUtilaj", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexUtilaj", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IndexUtilaj", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IndexUtilaj", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PozitieImplicit", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieImplicit", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PozitieImplicit", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieImplicit", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PozitieInArticol", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieInArticol", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PozitieInDeviz", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PozitieInDeviz", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SporManopera", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporManopera", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SporManopera", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporManopera", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SporMaterial", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporMaterial", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SporMaterial", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporMaterial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SporTransport", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporTransport", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SporTransport", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporTransport", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SporUtilaj", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporUtilaj", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SporUtilaj", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SporUtilaj", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TipBeneficiar", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipBeneficiar", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TipBeneficiar", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipBeneficiar", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_InaltimeLinie", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "InaltimeLinie", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_InaltimeLinieSirCalcul", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "InaltimeLinieSirCalcul", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.GarneTo.Utilitare.My.MySettings.Default.ConexiuneDB
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        Cantitate, CantitateBeneficiar, codDeviz, codGrupResursa, codLista" & _ 
                ", codResursa, DenumireLista, DistantaParcursa, FiltruResurse, FiltruUM, " &Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         FormulaCantitateNC, IndexManopera, IndexMaterial, Inde"& _ 
                "xTransport, IndexUtilaj, PozitieImplicit, PozitieInArticol, PozitieInDeviz, Spor"& _ 
                "Manopera, " &Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         SporMaterial, SporTransport, SporUtila"& _ 
                "j, Sursa, TipBeneficiar, UMLista, InaltimeLinie, InaltimeLinieSirCalcul"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            Link_GrupResursa_Resursa"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsConfigurare.Link_GrupResursa_ResursaDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As dsConfigurare.Link_GrupResursa_ResursaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsConfigurare.Link_GrupResursa_ResursaDataTable = New dsConfigurare.Link_GrupResursa_ResursaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsConfigurare.Link_GrupResursa_ResursaDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsConfigurare) As Integer
            Return Me.Adapter.Update(dataSet, "Link_GrupResursa_Resursa")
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
        Public Overloads Overridable Function Delete(ByVal Original_Cantitate As Global.System.Nullable(Of Double), ByVal Original_CantitateBeneficiar As Global.System.Nullable(Of Double), ByVal Original_codDeviz As Long, ByVal Original_codGrupResursa As Long, ByVal Original_codLista As Global.System.Nullable(Of Long), ByVal Original_codResursa As Long, ByVal Original_DistantaParcursa As Global.System.Nullable(Of Double), ByVal Original_IndexManopera As Global.System.Nullable(Of Double), ByVal Original_IndexMaterial As Global.System.Nullable(Of Double), ByVal Original_IndexTransport As Global.System.Nullable(Of Double), ByVal Original_IndexUtilaj As Global.System.Nullable(Of Double), ByVal Original_PozitieImplicit As Global.System.Nullable(Of Long), ByVal Original_PozitieInArticol As Long, ByVal Original_PozitieInDeviz As Long, ByVal Original_SporManopera As Global.System.Nullable(Of Double), ByVal Original_SporMaterial As Global.System.Nullable(Of Double), ByVal Original_SporTransport As Global.System.Nullable(Of Double), ByVal Original_SporUtilaj As Global.System.Nullable(Of Double), ByVal Original_TipBeneficiar As Global.System.Nullable(Of Long), ByVal Original_InaltimeLinie As Long, ByVal Original_InaltimeLinieSirCalcul As Long) As Integer
            If (Original_Cantitate.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_Cantitate.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Original_CantitateBeneficiar.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_CantitateBeneficiar.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_codDeviz,Long)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_codGrupResursa,Long)
            If (Original_codLista.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_codLista.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_codResursa,Long)
            If (Original_DistantaParcursa.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_DistantaParcursa.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexManopera.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_IndexManopera.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexMaterial.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_IndexMaterial.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexTransport.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_IndexTransport.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexUtilaj.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_IndexUtilaj.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_PozitieImplicit.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_PozitieImplicit.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_PozitieInArticol,Long)
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_PozitieInDeviz,Long)
            If (Original_SporManopera.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_SporManopera.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Original_SporMaterial.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_SporMaterial.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Original_SporTransport.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_SporTransport.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Original_SporUtilaj.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_SporUtilaj.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Original_TipBeneficiar.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_TipBeneficiar.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_InaltimeLinie,Long)
            Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_InaltimeLinieSirCalcul,Long)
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
        Public Overloads Overridable Function Insert(ByVal Cantitate As Global.System.Nullable(Of Double), ByVal CantitateBeneficiar As Global.System.Nullable(Of Double), ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal codLista As Global.System.Nullable(Of Long), ByVal codResursa As Long, ByVal DenumireLista As String, ByVal DistantaParcursa As Global.System.Nullable(Of Double), ByVal FiltruResurse As String, ByVal FiltruUM As String, ByVal FormulaCantitateNC As String, ByVal IndexManopera As Global.System.Nullable(Of Double), ByVal IndexMaterial As Global.System.Nullable(Of Double), ByVal IndexTransport As Global.System.Nullable(Of Double), ByVal IndexUtilaj As Global.System.Nullable(Of Double), ByVal PozitieImplicit As Global.System.Nullable(Of Long), ByVal PozitieInArticol As Long, ByVal PozitieInDeviz As Long, ByVal SporManopera As Global.System.Nullable(Of Double), ByVal SporMaterial As Global.System.Nullable(Of Double), ByVal SporTransport As Global.System.Nullable(Of Double), ByVal SporUtilaj As Global.System.Nullable(Of Double), ByVal Sursa As String, ByVal TipBeneficiar As Global.System.Nullable(Of Long), ByVal UMLista As String, ByVal InaltimeLinie As Long, ByVal InaltimeLinieSirCalcul As Long) As Integer
            If (Cantitate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Cantitate.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (CantitateBeneficiar.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(CantitateBeneficiar.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(codDeviz,Long)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(codGrupResursa,Long)
            If (codLista.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(codLista.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(codResursa,Long)
            If (DenumireLista Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(DenumireLista,String)
            End If
            If (DistantaParcursa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(DistantaParcursa.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (FiltruResurse Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(FiltruResurse,String)
            End If
            If (FiltruUM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(FiltruUM,String)
            End If
            If (FormulaCantitateNC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(FormulaCantitateNC,String)
            End If
            If (IndexManopera.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(IndexManopera.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (IndexMaterial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(IndexMaterial.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (IndexTransport.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(IndexTransport.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (IndexUtilaj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(IndexUtilaj.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (PozitieImplicit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(PozitieImplicit.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(PozitieInArticol,Long)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(PozitieInDeviz,Long)
            If (SporManopera.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(SporManopera.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (SporMaterial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(SporMaterial.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (SporTransport.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(SporTransport.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (SporUtilaj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(SporUtilaj.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Sursa Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Sursa,String)
            End If
            If (TipBeneficiar.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(TipBeneficiar.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (UMLista Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(UMLista,String)
            End If
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(InaltimeLinie,Long)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(InaltimeLinieSirCalcul,Long)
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
        Public Overloads Overridable Function Update(ByVal Cantitate As Global.System.Nullable(Of Double), ByVal CantitateBeneficiar As Global.System.Nullable(Of Double), ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal codLista As Global.System.Nullable(Of Long), ByVal codResursa As Long, ByVal DenumireLista As String, ByVal DistantaParcursa As Global.System.Nullable(Of Double), ByVal FiltruResurse As String, ByVal FiltruUM As String, ByVal FormulaCantitateNC As String, ByVal IndexManopera As Global.System.Nullable(Of Double), ByVal IndexMaterial As Global.System.Nullable(Of Double), ByVal IndexTransport As Global.System.Nullable(Of Double), ByVal IndexUtilaj As Global.System.Nullable(Of Double), ByVal PozitieImplicit As Global.System.Nullable(Of Long), ByVal PozitieInArticol As Long, ByVal PozitieInDeviz As Long, ByVal SporManopera As Global.System.Nullable(Of Double), ByVal SporMaterial As Global.System.Nullable(Of Double), ByVal SporTransport As Global.System.Nullable(Of Double), ByVal SporUtilaj As Global.System.Nullable(Of Double), ByVal Sursa As String, ByVal TipBeneficiar As Global.System.Nullable(Of Long), ByVal UMLista As String, ByVal InaltimeLinie As Long, ByVal InaltimeLinieSirCalcul As Long, ByVal Original_Cantitate As Global.System.Nullable(Of Double), ByVal Original_CantitateBeneficiar As Global.System.Nullable(Of Double), ByVal Original_codDeviz As Long, ByVal Original_codGrupResursa As Long, ByVal Original_codLista As Global.System.Nullable(Of Long), ByVal Original_codResursa As Long, ByVal Original_DistantaParcursa As Global.System.Nullable(Of Double), ByVal Original_IndexManopera As Global.System.Nullable(Of Double), ByVal Original_IndexMaterial As Global.System.Nullable(Of Double), ByVal Original_IndexTransport As Global.System.Nullable(Of Double), ByVal Original_IndexUtilaj As Global.System.Nullable(Of Double), ByVal Original_PozitieImplicit As Global.System.Nullable(Of Long), ByVal Original_PozitieInArticol As Long, ByVal Original_PozitieInDeviz As Long, ByVal Original_SporManopera As Global.System.Nullable(Of Double), ByVal Original_SporMaterial As Global.System.Nullable(Of Double), ByVal Original_SporTransport As Global.System.Nullable(Of Double), ByVal Original_SporUtilaj As Global.System.Nullable(Of Double), ByVal Original_TipBeneficiar As Global.System.Nullable(Of Long), ByVal Original_InaltimeLinie As Long, ByVal Original_InaltimeLinieSirCalcul As Long) As Integer
            If (Cantitate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Cantitate.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (CantitateBeneficiar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(CantitateBeneficiar.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(codDeviz,Long)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(codGrupResursa,Long)
            If (codLista.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(codLista.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(codResursa,Long)
            If (DenumireLista Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(DenumireLista,String)
            End If
            If (DistantaParcursa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(DistantaParcursa.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (FiltruResurse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(FiltruResurse,String)
            End If
            If (FiltruUM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(FiltruUM,String)
            End If
            If (FormulaCantitateNC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(FormulaCantitateNC,String)
            End If
            If (IndexManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(IndexManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (IndexMaterial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(IndexMaterial.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (IndexTransport.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(IndexTransport.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (IndexUtilaj.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(IndexUtilaj.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (PozitieImplicit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(PozitieImplicit.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(PozitieInArticol,Long)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(PozitieInDeviz,Long)
            If (SporManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(SporManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (SporMaterial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(SporMaterial.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (SporTransport.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(SporTransport.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (SporUtilaj.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(SporUtilaj.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Sursa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Sursa,String)
            End If
            If (TipBeneficiar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(TipBeneficiar.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (UMLista Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(UMLista,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(InaltimeLinie,Long)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(InaltimeLinieSirCalcul,Long)
            If (Original_Cantitate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_Cantitate.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Original_CantitateBeneficiar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_CantitateBeneficiar.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_codDeviz,Long)
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_codGrupResursa,Long)
            If (Original_codLista.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_codLista.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_codResursa,Long)
            If (Original_DistantaParcursa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_DistantaParcursa.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_IndexManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexMaterial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_IndexMaterial.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexTransport.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Original_IndexTransport.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexUtilaj.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Original_IndexUtilaj.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Original_PozitieImplicit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Original_PozitieImplicit.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_PozitieInArticol,Long)
            Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Original_PozitieInDeviz,Long)
            If (Original_SporManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_SporManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Original_SporMaterial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Original_SporMaterial.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Original_SporTransport.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Original_SporTransport.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Original_SporUtilaj.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Original_SporUtilaj.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Original_TipBeneficiar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Original_TipBeneficiar.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_InaltimeLinie,Long)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Original_InaltimeLinieSirCalcul,Long)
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
        Public Overloads Overridable Function Update(ByVal Cantitate As Global.System.Nullable(Of Double), ByVal CantitateBeneficiar As Global.System.Nullable(Of Double), ByVal codLista As Global.System.Nullable(Of Long), ByVal DenumireLista As String, ByVal DistantaParcursa As Global.System.Nullable(Of Double), ByVal FiltruResurse As String, ByVal FiltruUM As String, ByVal FormulaCantitateNC As String, ByVal IndexManopera As Global.System.Nullable(Of Double), ByVal IndexMaterial As Global.System.Nullable(Of Double), ByVal IndexTransport As Global.System.Nullable(Of Double), ByVal IndexUtilaj As Global.System.Nullable(Of Double), ByVal PozitieImplicit As Global.System.Nullable(Of Long), ByVal SporManopera As Global.System.Nullable(Of Double), ByVal SporMaterial As Global.System.Nullable(Of Double), ByVal SporTransport As Global.System.Nullable(Of Double), ByVal SporUtilaj As Global.System.Nullable(Of Double), ByVal Sursa As String, ByVal TipBeneficiar As Global.System.Nullable(Of Long), ByVal UMLista As String, ByVal InaltimeLinie As Long, ByVal InaltimeLinieSirCalcul As Long, ByVal Original_Cantitate As Global.System.Nullable(Of Double), ByVal Original_CantitateBeneficiar As Global.System.Nullable(Of Double), ByVal Original_codDeviz As Long, ByVal Original_codGrupResursa As Long, ByVal Original_codLista As Global.System.Nullable(Of Long), ByVal Original_codResursa As Long, ByVal Original_DistantaParcursa As Global.System.Nullable(Of Double), ByVal Original_IndexManopera As Global.System.Nullable(Of Double), ByVal Original_IndexMaterial As Global.System.Nullable(Of Double), ByVal Original_IndexTransport As Global.System.Nullable(Of Double), ByVal Original_IndexUtilaj As Global.System.Nullable(Of Double), ByVal Original_PozitieImplicit As Global.System.Nullable(Of Long), ByVal Original_PozitieInArticol As Long, ByVal Original_PozitieInDeviz As Long, ByVal Original_SporManopera As Global.System.Nullable(Of Double), ByVal Original_SporMaterial As Global.System.Nullable(Of Double), ByVal Original_SporTransport As Global.System.Nullable(Of Double), ByVal Original_SporUtilaj As Global.System.Nullable(Of Double), ByVal Original_TipBeneficiar As Global.System.Nullable(Of Long), ByVal Original_InaltimeLinie As Long, ByVal Original_InaltimeLinieSirCalcul As Long) As Integer
            Return Me.Update(Cantitate, CantitateBeneficiar, Original_codDeviz, Original_codGrupResursa, codLista, Original_codResursa, DenumireLista, DistantaParcursa, FiltruResurse, FiltruUM, FormulaCantitateNC, IndexManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieImplicit, Original_PozitieInArticol, Original_PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, TipBeneficiar, UMLista, InaltimeLinie, InaltimeLinieSirCalcul, Original_Cantitate, Original_CantitateBeneficiar, Original_codDeviz, Original_codGrupResursa, Original_codLista, Original_codResursa, Original_DistantaParcursa, Original_IndexManopera, Original_IndexMaterial, Original_IndexTransport, Original_IndexUtilaj, Original_PozitieImplicit, Original_PozitieInArticol, Original_PozitieInDeviz, Original_SporManopera, Original_SporMaterial, Original_SporTransport, Original_SporUtilaj, Original_TipBeneficiar, Original_InaltimeLinie, Original_InaltimeLinieSirCalcul)
        End Function
    End Class
    
End Namespace
