''' <summary>
''' Collection types (Structura.TipColectie, as enum_tipuriColectii numbers them) that get a
''' visibility row for file 12 at investment level (100): the collections that hold investments
''' with file 13 at that level (offers and investment templates) and contracts.
''' </summary>
Public Enum Coloane As Long
    Manopera = enum_tipuriColectii.oferte
    Echipamente = enum_tipuriColectii.contracte
    TransportAchizitii = enum_tipuriColectii.sabloanepredefiniteinvestitii
End Enum
