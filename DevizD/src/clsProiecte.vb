' Keeps per-window column layouts in registry keys under "\Proiecte\<NumeDeBaza>\Coloane", where
' each subkey holds one value per column. A value is named by a three-digit position, three
' underscores and the column name, and its data is the column's visibility. The write property
' stores one such value and the read property scans a subkey for it. FilldtSetariColoaneUtilizator
' loads the user-specific subkeys into a table.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare
Imports System.Windows.Forms

Public Class clsProiecte
  Public Const PrefixSetareUtilizator As String = "SetareUtilizator_"

  Public Shared Sub FilldtSetariColoaneUtilizator(ByVal tipFereastra As enum_TipFereastraInvestitii, ByRef dtSetariUtilizator As DevizD.dsMeniuInvestitii.SetariUtilizatorDataTable)
    Dim numeCol As String
    Dim numeSetare As String
    Dim codUtilizator As Integer
    For Each regKey As FormatareControale.clsFormatareCheckBox.subKeyRegistri_DevizD In FormatareControale.clsFormatareCheckBox.GetSubKeyRegistri_DevizD(getCaleRegistriColoane(tipFereastra))
      If regKey.Nume.StartsWith(PrefixSetareUtilizator, StringComparison.OrdinalIgnoreCase) Then
        numeSetare = regKey.Nume.Substring(PrefixSetareUtilizator.Length)
        ' Everything between the prefix and the first underscore is the user code, so
        ' "SetareUtilizator_12_Pret" gives 12 and column "Pret". A name with no further
        ' underscore, or a non-numeric code, throws here.
        codUtilizator = CInt(numeSetare.Substring(0, numeSetare.IndexOf("_")))
        numeSetare = numeSetare.Substring(numeSetare.IndexOf("_") + 1)
        numeCol = numeSetare
        ' The full subkey name is kept so it can be passed back later as subCheieSetare.
        dtSetariUtilizator.AddSetariUtilizatorRow(codUtilizator, numeCol, regKey.Nume)
      End If
    Next
  End Sub

  Public Shared Function getCaleRegSetari(ByVal tipFereastra As enum_TipFereastraInvestitii) As String
    Return "\Proiecte\" & NumeDeBaza(tipFereastra)
  End Function

  Public Shared Function getCaleRegistriColoane(ByVal tipFereastra As enum_TipFereastraInvestitii) As String
    Return getCaleRegSetari(tipFereastra) & "\Coloane"
  End Function

  Public Class clsColoane
    Public pozitie As Integer
    Public nume As String
    Public vizibil As Boolean
  End Class

  Public Shared ReadOnly Property VizibilColoana(ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal subCheieSetare As String, ByVal numeColoana As String) As clsColoane
    Get
      Dim cale As String = getCaleRegistriColoane(tipFereastra) & "\" & subCheieSetare
      Dim rezultat As New clsColoane
      rezultat.nume = numeColoana
      rezultat.vizibil = False
      ' These defaults are returned when no value in the subkey matches the column.
      rezultat.pozitie = 999
      For Each obiect As FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD In FormatareControale.clsFormatareCheckBox.GetValoriRegistri_DevizD(getCaleRegistriColoane(tipFereastra) & "\" & subCheieSetare)
        ' The 6-character prefix is stripped, so the position is ignored when matching. Under
        ' Option Compare Text the match ignores case, and a later match overrides an earlier one.
        If obiect.Nume.Substring(getPrefixSetareColoana(0).Length) = numeColoana Then
          rezultat.nume = numeColoana
          rezultat.pozitie = Optim.getIntegerValue(obiect.Nume.Substring(0, 3), rezultat.pozitie)
          rezultat.vizibil = Optim.getBoolValue(obiect.Valoare, rezultat.vizibil)
        End If
      Next
      Return rezultat
    End Get
  End Property

  Public Shared WriteOnly Property VizibilColoana(ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal subCheieSetare As String, ByVal numeColoana As String, ByVal pozitie As Integer) As Boolean
    Set(ByVal value As Boolean)
      Dim cale As String = getCaleRegistriColoane(tipFereastra) & "\" & subCheieSetare
      ' For example, position 7 and column "Pret" write the value "007___Pret".
      FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(cale, getPrefixSetareColoana(pozitie) & numeColoana) = value
    End Set
  End Property

  Public Shared Function getPrefixSetareColoana(ByVal pozitie As Integer) As String
    Return Format(pozitie, "000") & "___"
  End Function


End Class
