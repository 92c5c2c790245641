' Computes the coefficients k1 to k4 and the shares a1 to a4 for one pairing of a Decont and a
' Deviz. The working overload reads three price pairs (S0/S, E0/E, C0/C) from the Decont and
' Link_Decont_Deviz rows. If the pair is linked, it runs utilCalculDecontDeviz twice: the Ofertare
' pass fills M0, mo, VoE, VoT and T0, and the Decontare pass fills Msp. Every derived property is
' recomputed from the public fields on each read. The overload that takes a connection string
' wraps the work in its own transaction and always rolls it back.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class RezultatActualizareK

    ''' <summary>
    ''' Runs on the caller's connection and transaction, so all reads and recalculations take part
    ''' in that transaction and the caller decides whether to commit.
    ''' </summary>
    Public Shared Function claculFactoriK(ByVal codDecont As Long, ByVal codDeviz As Long, ByVal tipRecapitulatie As GarneTo.Utilitare.utilCalculDecontDeviz.tipRecapitulatie, ByVal ProcentTVA As Decimal, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByVal monedaCalculare As String, ByVal curs As Decimal, ByVal CuReCalculareAnterioare As Boolean) As RezultatActualizareK

        Dim rezultat As New RezultatActualizareK

        Dim dc As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim dt As DataTable
        Dim sql As String

        Dim dr As DataRow

        ' S0, E0 and C0 come from the link row, and S, E and C come from the Decont row itself.
        sql = _
           "   SELECT " & vbCrLf & _
           "      LDD.SalariuMediu  AS S0, " & vbCrLf & _
           "        D.SalariuMediu  AS  S, " & vbCrLf & _
           "      LDD.PretEnergie   AS E0, " & vbCrLf & _
           "        D.PretEnergie   AS  E, " & vbCrLf & _
           "      LDD.PretCarburant AS C0, " & vbCrLf & _
           "        D.PretCarburant AS  C  " & vbCrLf & _
           "   FROM  Decont AS D INNER JOIN " & vbCrLf & _
           "      Link_Decont_Deviz AS LDD ON D.codDecont = LDD.codDecont " & vbCrLf & _
           "   WHERE (LDD.codDeviz = " & codDeviz & ") AND (D.codDecont = " & codDecont & ")"

        cmd = New SqlCommand("", cnn, tran)
        ' The command timeout reuses the connection's timeout value.
        cmd.CommandTimeout = cnn.ConnectionTimeout
        dc = New SqlDataAdapter(cmd)
        dt = New DataTable

        dc.SelectCommand.CommandText = sql
        dc.Fill(dt)

        ' Select with no filter returns every row. If several rows match, the last one wins; if
        ' none match, the six price fields keep their default of 1.
        For Each dr In dt.Select

            rezultat.S0 = Optim.getDecimalValue(dr("S0"), 1)
            ' A zero read is turned into 1, here and for the five fields below, so later divisions
            ' by these fields never divide by zero.
            If rezultat.S0 = 0 Then rezultat.S0 = 1

            rezultat.S = Optim.getDecimalValue(dr("S"), 1)
            If rezultat.S = 0 Then rezultat.S = 1

            rezultat.E0 = Optim.getDecimalValue(dr("E0"), 1)
            If rezultat.E0 = 0 Then rezultat.E0 = 1

            rezultat.E = Optim.getDecimalValue(dr("E"), 1)
            If rezultat.E = 0 Then rezultat.E = 1

            rezultat.C0 = Optim.getDecimalValue(dr("C0"), 1)
            If rezultat.C0 = 0 Then rezultat.C0 = 1

            rezultat.C = Optim.getDecimalValue(dr("C"), 1)
            If rezultat.C = 0 Then rezultat.C = 1

        Next

        ' Totals are computed only when the pair is linked. Otherwise M0, mo, VoE, VoT, T0 and Msp
        ' keep their default of 1.
        sql = "SELECT COUNT(codDecont) FROM Link_Decont_Deviz WHERE codDecont=" & codDecont & " AND codDeviz=" & codDeviz
        If utilDB.executeScalar(sql, cnn, tran) > 0 Then
            ' M0, mo, VoE, VoT and T0 are read after the Ofertare recalculation. Each is the sum
            ' of the Realizat and TotalAdaugat quantity kinds.
            GarneTo.Utilitare.utilCalculDecontDeviz.CalculareDeconturi(cnn, tran, _
                codDecont.ToString(), _
                utilCalculDecontDeviz.tipPreturiCalculDecont.Ofertare, True)
            Dim dv As clsPreturiResurse = utilCalculDecontDeviz.getValoareTotalaDecont(cnn, tran, codDecont, codDeviz, _
                utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat, True, tipRecapitulatie, _
                ProcentTVA, monedaCalculare, curs)
            rezultat.M0 = dv.Material
            rezultat.mo = dv.Manopera
            rezultat.VoE = dv.UtilajElectric
            rezultat.VoT = dv.UtilajTermic
            rezultat.T0 = dv.Transport

            dv = utilCalculDecontDeviz.getValoareTotalaDecont(cnn, tran, codDecont, codDeviz, _
                utilCalculDecontDeviz.tipCantitateCalculDecont.TotalAdaugat, True, tipRecapitulatie, _
                ProcentTVA, monedaCalculare, curs)

            rezultat.M0 = rezultat.M0 + dv.Material
            rezultat.mo = rezultat.mo + dv.Manopera
            rezultat.VoE = rezultat.VoE + dv.UtilajElectric
            rezultat.VoT = rezultat.VoT + dv.UtilajTermic
            rezultat.T0 = rezultat.T0 + dv.Transport

            ' The Decontare pass comes second. It supplies only Msp, the material value that k1
            ' compares against the Ofertare-priced M0.
            GarneTo.Utilitare.utilCalculDecontDeviz.CalculareDeconturi(cnn, tran, _
            codDecont.ToString(), _
            utilCalculDecontDeviz.tipPreturiCalculDecont.Decontare, True)
            dv = utilCalculDecontDeviz.getValoareTotalaDecont(cnn, tran, codDecont, codDeviz, _
                utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat, True, tipRecapitulatie, _
                ProcentTVA, monedaCalculare, curs)
            rezultat.Msp = dv.Material

            dv = utilCalculDecontDeviz.getValoareTotalaDecont(cnn, tran, codDecont, codDeviz, _
                utilCalculDecontDeviz.tipCantitateCalculDecont.TotalAdaugat, True, tipRecapitulatie, _
                ProcentTVA, monedaCalculare, curs)

            rezultat.Msp = rezultat.Msp + dv.Material
        End If

        ' A zero Total0 discards everything read, including the prices. The returned instance then
        ' has every field at 1, so Total0 is 1+1+(1+1)+1 = 5 and a1 = 0.2.
        If rezultat.Total0 = 0 Then
            rezultat = New RezultatActualizareK
        End If

        Return rezultat
    End Function

    ''' <summary>
    ''' Opens a dedicated connection and transaction for one computation.
    ''' </summary>
    Public Shared Function claculFactoriK(ByVal codDecont As Long, ByVal codDeviz As Long, ByVal tipRecapitulatie As GarneTo.Utilitare.utilCalculDecontDeviz.tipRecapitulatie, ByVal ProcentTVA As Decimal, ByVal DataBaseConnectionString As String, ByVal monedaCalculare As String, ByVal curs As Decimal, ByVal CuReCalculareAnterioare As Boolean) As RezultatActualizareK
        Dim cnn As SqlClient.SqlConnection
        Dim rezultat As New RezultatActualizareK
        cnn = New SqlClient.SqlConnection(DataBaseConnectionString)
        cnn.Open()

        Dim tran As SqlTransaction = cnn.BeginTransaction

        Try
            rezultat = claculFactoriK(codDecont, codDeviz, tipRecapitulatie, ProcentTVA, cnn, tran, monedaCalculare, curs, CuReCalculareAnterioare)
        Finally
            ' The rollback runs even on success, so anything the recalculation routines wrote
            ' inside the transaction is undone. Only the in-memory result is kept.
            tran.Rollback()
            cnn.Close()
        End Try

        Return rezultat
    End Function

    ''' <summary>
    ''' M0, mo, U0 and T0 add up to Total0, so when Total0 is not zero the shares a1 to a4 sum to 1.
    ''' </summary>
    Public ReadOnly Property Total0() As Decimal
        Get
            Return M0 + mo + U0 + T0
        End Get
    End Property

    Public ReadOnly Property U0() As Decimal
        Get
            Return VoE + VoT
        End Get
    End Property

    Public ReadOnly Property U1() As Decimal
        Get
            Dim rez As Decimal = 0

            If U0 <> 0 Then
                ' U1 is the average of C0 and E0 weighted by the VoT and VoE values. For example,
                ' VoT=70, VoE=30, C0=5 and E0=2 give (350+60)/100 = 4.1. U2 below applies the same
                ' weights to C and E.
                rez = (VoT * C0 + VoE * E0) / U0
            End If

            Return rez
        End Get
    End Property

    Public ReadOnly Property U2() As Decimal
        Get
            Dim rez As Decimal = 0

            If U0 <> 0 Then
                rez = (VoT * C + VoE * E) / U0
            End If

            Return rez
        End Get
    End Property

    ''' <summary>
    ''' a1 to a4 return 0 instead of dividing when Total0 is zero.
    ''' </summary>
    Public ReadOnly Property a1() As Decimal
        Get
            Dim rez As Decimal = 0

            If Total0 <> 0 Then
                rez = M0 / Total0
            End If

            Return rez
        End Get
    End Property

    Public ReadOnly Property a2() As Decimal
        Get
            Dim rez As Decimal = 0

            If Total0 <> 0 Then
                rez = mo / Total0
            End If

            Return rez
        End Get
    End Property

    Public ReadOnly Property a3() As Decimal
        Get
            Dim rez As Decimal = 0

            If Total0 <> 0 Then
                rez = U0 / Total0
            End If

            Return rez
        End Get
    End Property

    Public ReadOnly Property a4() As Decimal
        Get
            Dim rez As Decimal = 0

            If Total0 <> 0 Then
                rez = T0 / Total0
            End If

            Return rez
        End Get
    End Property

    ''' <summary>
    ''' k1 is Msp over M0. For example, Msp=120 and M0=100 give 1.2, and a zero M0 gives 0.
    ''' </summary>
    Public ReadOnly Property k1() As Decimal
        Get
            Dim rez As Decimal = 0

            If M0 <> 0 Then
                rez = Msp / M0
            End If

            Return rez
        End Get
    End Property

    Public ReadOnly Property k2() As Decimal
        Get
            Dim rez As Decimal = 0

            If S0 <> 0 Then
                rez = S / S0
            End If

            Return rez
        End Get
    End Property

    ''' <summary>
    ''' k3 mixes 80% of U2/U1 with 20% of S/S0. Each term is skipped when its divisor is zero, so
    ''' the result can drop to 0.2·S/S0 or to 0.
    ''' </summary>
    Public ReadOnly Property k3() As Decimal
        Get
            Dim rez As Decimal = 0

            If U1 <> 0 Then
                rez += 0.8D * U2 / U1
            End If

            If S0 <> 0 Then
                rez += 0.2D * S / S0
            End If

            Return rez
        End Get
    End Property

    ''' <summary>
    ''' k4 takes the same 80/20 mix with C/C0 in place of U2/U1. For example, C/C0=1.2 and S/S0=1.1
    ''' give 0.96+0.22 = 1.18.
    ''' </summary>
    Public ReadOnly Property k4() As Decimal
        Get
            Dim rez As Decimal = 0

            If C0 <> 0 Then
                rez += 0.8D * C / C0
            End If

            If S0 <> 0 Then
                rez += 0.2D * S / S0
            End If

            Return rez
        End Get
    End Property

    ''' <summary>
    ''' The public fields start at 1, so every ratio stays defined on an instance that was never
    ''' filled from the database.
    ''' </summary>
    Public S0 As Decimal = 1
    Public S As Decimal = 1

    Public C0 As Decimal = 1
    Public C As Decimal = 1

    Public E0 As Decimal = 1
    Public E As Decimal = 1

    Public M0 As Decimal = 1
    Public mo As Decimal = 1
    Public VoE As Decimal = 1
    Public VoT As Decimal = 1
    Public T0 As Decimal = 1
    Public Msp As Decimal = 1

End Class
