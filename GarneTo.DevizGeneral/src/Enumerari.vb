''' <summary>
''' The kind of a general-estimate field, stored as an integer in CampuriDG.Tip and
''' CampuriDGStructura.Tip: functie is computed from a formula over other fields and parameters,
''' editabil holds a value or a formula over chapters that the user types, bool is a yes/no tick
''' stored as "Da"/"Nu".
''' </summary>
Public Enum enum_TipCampDG
    functie = 0
    editabil = 1
    bool = 2
End Enum

''' <summary>
''' What a general-estimate window works on: a template (codes of SablonDevizGeneral and
''' StructuraSablonDevizGeneral), the general estimate of an investment (codStructura of the
''' estimate node), or a new estimate to be made from a template.
''' </summary>
Public Enum moduriEditare
    Sablon
    Investitie
    addNou
End Enum
