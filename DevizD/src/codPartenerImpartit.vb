''' <summary>
''' Partner codes that stand for no supplier of their own. An equipment row whose codPartener is
''' echipa_proiectare is left to the design team, so the equipment reports (utilsRapoarte) print
''' no supplier for it.
''' </summary>
Public Enum codPartenerImpartit As Long
    echipa_proiectare = -1
End Enum
