''' <summary>
''' The acceptance of a bill of exchange as EFF_ACCEPT stores it and the portfolio grids and
''' FormEffet read it back: 0 not accepted, 1 accepted, 2 promissory note, 3 waiting.
''' </summary>
Public Enum enumAcceptation
    REFUSER = 0
    ACCEPTE = 1
    BILLET = 2
    ENCOURS = 3
End Enum
