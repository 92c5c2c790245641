Option Strict Off
Option Explicit On

Namespace pmDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ActivitateTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public ReadOnly Property sqlsSelect() As String
            Get
                Return "SELECT        idActivitate, idSalvare, indexInParent, simbolActivitate, codWindoc, denu" & _
                        "mire, dataInceput, dataSfarsit, durata, procentIncheiat, codObiect, critica, [no" & _
                        "te], nrechipe, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         numeric1, numeric2, nu" & _
                        "meric3, numeric4, numeric5, text1, text2, text3, text4, text5, data1, data2, dat" & _
                        "a3, data4, data5, durataOre, procentRenuntat, procentAdaugat, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  " & _
                        "       constrangere, TipCalcul, nrMuncitori, nrOreMan, indice, cantitate, um, DataF" & _
                        "ixa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            Activitate"
            End Get
        End Property

        Public ReadOnly Property sqlsSelect(ByVal idSalvare As String) As String
            Get
                Return sqlsSelect & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (idSalvare = " & idSalvare & ")"
            End Get
        End Property

        Private ReadOnly Property sqlsInsert(ByVal cantitate As Double) As String
            Get
                Return "INSERT INTO Activitate" & _
                        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         (idActivitate, idSalvare, indexInParent, simb" & _
                        "olActivitate, codWindoc, denumire, dataInceput, dataSfarsit, durata, procentInch" & _
                        "eiat, codObiect, critica, [note], nrechipe, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         numeric1" & _
                        ", numeric2, numeric3, numeric4, numeric5, text1, text2, text3, text4, text5, dat" & _
                        "a1, data2, data3, data4, data5, durataOre, procentRenuntat, procentAdaugat, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  " & _
                        "       constrangere, TipCalcul, nrMuncitori, nrOreMan, indice, cantitate, um, DataFi" & _
                        "xa)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
                        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
                        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
                        ", ?, ?, ?, ?, ?, ?, ?, " & ActivitateTableAdapter.VirgulaInPunct(cantitate) & ", ?, ?)"
            End Get
        End Property

        Private ReadOnly Property sqlsUpdate(ByVal cantitate As Double) As String
            Get
                Return "UPDATE       Activitate" & _
                        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                indexInParent = ?, simbolActivitate = ?, codWindoc" & _
                        " = ?, denumire = ?, dataInceput = ?, dataSfarsit = ?, durata = ?, procentIncheia" & _
                        "t = ?, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         codObiect = ?, critica = ?, [note] = ?, nrechip" & _
                        "e = ?, numeric1 = ?, numeric2 = ?, numeric3 = ?, numeric4 = ?, numeric5 = ?, te" & _
                        "xt1 = ?, text2 = ?, text3 = ?, text4 = ?, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         text5 = ?, data1 = ?, data2 =" & _
                        " ?, data3 = ?, data4 = ?, data5 = ?, durataOre = ?, procentRenuntat = ?, procent" & _
                        "Adaugat = ?, constrangere = ?, TipCalcul = ?, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         " & _
                        "nrMuncitori = ?, nrOreMan = ?, indice = ?, cantitate = " & ActivitateTableAdapter.VirgulaInPunct(cantitate) & ", um = ?, DataFixa = ?" & _
                        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (idActivitate = ?) AND (idSalvare = ?)"
            End Get
        End Property

        Public Shared Function VirgulaInPunct(ByVal dec As Double) As String
            Dim impartit As Double
            Dim intreg As String
            Dim semn As String = ""

            intreg = Fix(Math.Abs(dec))
            impartit = Math.Abs(dec) - Fix(Math.Abs(dec))
            If dec < 0 Then semn = "-"
            If impartit <> 0 Then
                Return semn & Math.Abs(dec).ToString("0.############################", Global.System.Globalization.CultureInfo.InvariantCulture)
            Else
                Return semn & intreg
            End If
        End Function


        Private ReadOnly Property sqlsDelete() As String
            Get
                Return "DELETE FROM Activitate" & _
                        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (idActivitate = ?) AND (idSalvare = ?)"
            End Get
        End Property

      
        Public Sub Salvare(ByRef tabel As pmDataSet.ActivitateDataTable)

            Dim StandardParameters As New List(Of String)
            StandardParameters.Add("timp1") : StandardParameters.Add("timp2")
            StandardParameters.Add("s1") : StandardParameters.Add("s2")
            StandardParameters.Add("incheiata") : StandardParameters.Add("afisata")
            StandardParameters.Add("cantitate")


            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = Connection

            cmd.Connection.Open()
            Try
                Dim row As pmDataSet.ActivitateRow
                For Each row In tabel.Rows
                    Select Case row.RowState
                        Case System.Data.DataRowState.Added, System.Data.DataRowState.Deleted, System.Data.DataRowState.Modified

                            cmd.Parameters.Clear()

                            Select Case row.RowState
                                Case System.Data.DataRowState.Added
                                    cmd.CommandText = sqlsInsert(row.cantitate)
                                    Dim coloana As DataColumn
                                    For Each coloana In tabel.Columns
                                        If Not StandardParameters.Contains(coloana.ColumnName) Then cmd.Parameters.AddWithValue("@" & coloana.ColumnName, row.Item(coloana.ColumnName))
                                    Next

                                Case System.Data.DataRowState.Modified
                                    cmd.CommandText = sqlsUpdate(row.cantitate)
                                    Dim coloana As DataColumn
                                    For Each coloana In tabel.Columns
                                        Select Case coloana.ColumnName
                                            Case "idActivitate"

                                            Case "idSalvare"

                                            Case Else
                                                If Not StandardParameters.Contains(coloana.ColumnName) Then cmd.Parameters.AddWithValue("@" & coloana.ColumnName, row.Item(coloana.ColumnName))
                                        End Select
                                    Next
                                    cmd.Parameters.AddWithValue("@idActivitate", row("idActivitate"))
                                    cmd.Parameters.AddWithValue("@idSalvare", row("idSalvare"))

                                Case System.Data.DataRowState.Deleted
                                    cmd.CommandText = sqlsDelete
                                    cmd.Parameters.AddWithValue("@idActivitate", row("idActivitate", System.Data.DataRowVersion.Original))
                                    cmd.Parameters.AddWithValue("@idSalvare", row("idSalvare", System.Data.DataRowVersion.Original))
                            End Select

                            cmd.ExecuteNonQuery()

                    End Select
                Next
            Finally
                cmd.Connection.Close()
            End Try

        End Sub

        Private WithEvents _adapter As System.Data.OleDb.OleDbDataAdapter
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private ReadOnly Property Adapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

       
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Connection() As System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As System.Data.OleDb.OleDbConnection)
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
                        CType(Me.CommandCollection(i), Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private _connection As System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
    End Class

End Namespace
