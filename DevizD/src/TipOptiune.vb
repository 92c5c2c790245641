''' <summary>
''' The kind of a report option, as stored in TipOptiune / TipOptiuneRelationat and tested by
''' number in frmOptiuniRaportareNew: 0 and 1 share the numeric box, 2 the text box, 3 the
''' Da/Nu check box, 4 the path box, 7 the closing text and 9 the text with an image.
''' </summary>
Public Enum TipOptiune As Integer
    optiune_tip_optiune_colectie = 0
    optiune_tip_valoare = 1
    optiune_tip_text = 2
    optiune_tip_check = 3
    optiune_tip_data = 4
    optiune_tip_editare_incheiere = 7
    optiune_text_imagine = 9
End Enum
