Imports System.Windows.Forms
Imports GarneTo.utilDB

Public Class clsFiltreCautare

    '''<summary>
    ''' Functie ce arunca conditie pentru Filtrarea tabelelor 
    ''' avand ca parametri textul la care se cauta
    ''' </summary>

    Public Shared Function getConditieFiltru(ByVal NumeColCodEx As String, _
                                             ByVal numeColDenumire As String, _
                                             ByVal textString As String, _
                                             ByRef cmb As ComboBox) As String

        ' Cleaning happens before the blank check, so text that becomes empty gives "(1=1)",
        ' which means no filtering.
        textString = OptimizareStrForSql(textString.Trim, True)


        If textString.Trim <> "" Then

            Dim strCondii As String = ""
            Dim criteriuCOd As String = ""
            Dim criteriuDenumire As String = ""
            Dim tipCriteriu As Integer

            'Determinare criteriu Cod Extern
            If NumeColCodEx.Length > 0 Then
                ' The code criterion ignores the "Lista: " prefix and always uses the "%"
                ' pattern, whatever the combo selection. getCriteriuLIKE pads by character
                ' position, so a "[" stays one character until the pattern is built.
                criteriuCOd &= getCriteriuLIKE(NumeColCodEx, "", textString.Replace("Lista: ", "").Replace("[", ChrW(0)), "%").Replace(ChrW(0), "[[]")
            End If

            'Determinare criteriu Denumire
            If numeColDenumire.Length > 0 Then
                ' Without a combo, index 2 ("incep cu ... si contin ...") is used. The indexes
                ' follow the item order from FillCmbTipCriteriu. -1 (no selection) or any
                ' other index gives column = '', which matches only empty names.
                tipCriteriu = 2
                If cmb IsNot Nothing Then tipCriteriu = cmb.SelectedIndex

                Select Case tipCriteriu
                    Case 0
                        criteriuDenumire &= getCriteriuLIKE(numeColDenumire, "", textString.Replace("[", ChrW(0)), "%").Replace(ChrW(0), "[[]")
                    Case 1
                        criteriuDenumire &= clsCautare.stringLike(numeColDenumire, textString.Replace("[", "[[]"), True, True, False)
                    Case 2
                        criteriuDenumire &= clsCautare.stringLike(numeColDenumire, textString.Replace("[", "[[]"), False, True, False)
                    Case 3
                        criteriuDenumire &= clsCautare.stringLike(numeColDenumire, textString.Replace("[", "[[]"), True, False, False)
                    Case 4
                        criteriuDenumire &= numeColDenumire & " = '" & _
                            textString & "'"
                    Case Else
                        criteriuDenumire &= numeColDenumire & " = ''"
                End Select

            End If

            'Integrarea criteriului
            If criteriuDenumire.Length > 0 AndAlso criteriuCOd.Length > 0 Then
                strCondii = "((" & _
                        criteriuCOd & _
                        ") OR (" & _
                        criteriuDenumire & _
                        "))"
            ElseIf criteriuDenumire.Length > 0 Then
                strCondii = "(" & _
                          criteriuDenumire & _
                        ")"

            ElseIf criteriuCOd.Length > 0 Then
                strCondii = "(" & _
                    criteriuCOd & _
                    ")"
            Else
                strCondii = "(1=1)"
            End If

            ' Every "[" in the search text passed to LIKE became "[[]", which LIKE reads as a
            ' literal bracket; column names and the exact comparison keep theirs.
            getConditieFiltru = strCondii

        Else
            getConditieFiltru = "(1=1)"
        End If

    End Function

    '''<summary>
    ''' functie ce compleaza cmbTipCriteriu cu variantele de filtrare
    ''' </summary>

    Public Shared Sub FillCmbTipCriteriu(ByRef cmb As ComboBox)
        ' The item order must stay in step with the Select Case in getConditieFiltru, because
        ' the selected index picks the match type.
        cmb.Items.Clear()
        cmb.Items.Add("incep cu ...")
        cmb.Items.Add("contin ...")
        cmb.Items.Add("incep cu ... si contin ...")
        cmb.Items.Add("se termina cu ...")
        cmb.Items.Add("exact")

    End Sub


End Class
