' Nests a public enumeration in the form; members take values zero through seven in declaration
' order.
Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

    Public Enum tabDeschidereExtern
        ''' <summary>
        ''' Value zero, so an unassigned variable of this enum type holds this member.
        ''' </summary>
        _neschimbat
        Modificare
        Furnizori_de_materiale
        Oferte_reprezentative
        Preturi_de_referinta
        Articole_de_provenienta
        Fraht
        Pret_Calculat
    End Enum
End Class
